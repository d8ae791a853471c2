''' <summary>
''' Keeps the trimmed text in PasswordEntered when Confirm is clicked, or an empty string on load or
''' when Stop is clicked, so callers read it after the form closes.
''' </summary>
Public Class frmPassword
    Public PasswordEntered As String

    Private Sub frmPassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PasswordEntered = ""
        txtpassword.Text = ""
    End Sub

    Private Sub btnConfirm_Click(sender As Object, e As EventArgs) Handles btnConfirm.Click
        PasswordEntered = txtpassword.Text.Trim

        Me.Close()
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        PasswordEntered = ""
        Me.Close()
    End Sub

End Class

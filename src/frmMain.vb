Public Class frmMain
    Public gbl_RoutineNumber As Integer
    Public gbl_FileName As String
    Public gbl_FilePath As String

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' frmSettings' Save writes these files to the working directory.
        If My.Computer.FileSystem.FileExists("FP_RoutineNumber.txt") Then
            gbl_RoutineNumber = My.Computer.FileSystem.ReadAllText("FP_RoutineNumber.txt")
        End If
        If My.Computer.FileSystem.FileExists("FP_PBX_FileName.txt") Then
            gbl_FileName = My.Computer.FileSystem.ReadAllText("FP_PBX_FileName.txt")
        End If
        If My.Computer.FileSystem.FileExists("FP_PBX_FilePath.txt") Then
            gbl_FilePath = My.Computer.FileSystem.ReadAllText("FP_PBX_FilePath.txt")
        End If
    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        ' Ok has no DialogResult, so the entered text tells whether to go on.
        frmPassword.ShowDialog()

        If frmPassword.PasswordEntered <> "" Then
            frmSettings.ShowDialog()
        End If
    End Sub

End Class

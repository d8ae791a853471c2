''' <summary>
''' Lets the user pick a processing routine, a PBX file name and a folder, starting from frmMain's
''' gbl_RoutineNumber, gbl_FileName and gbl_FilePath. Save writes each value to its own ASCII text
''' file in the current working directory and copies it back into those frmMain globals. Clear
''' closes the form without saving. ItemWithValue pairs a display string with a value string.
''' </summary>
Public Class frmSettings
    Dim appclosed As Boolean = False

    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboRoutines.Items.Clear()
        cboRoutines.Items.Add("0 - None")
        cboRoutines.Items.Add("1 - Asterisk Process Array (Dial Events)")
        cboRoutines.Items.Add("2 - 3CX (Call Events)")
        cboRoutines.Items.Add("3 - CISCO Field Extraction")
        cboRoutines.Items.Add("4 - General File Process Duplicate Checks")
        cboRoutines.Items.Add("5 - Aegis CM8")
        cboRoutines.Items.Add("6 - Audio Codes")


        ' Routine numbers 0 to 6 select the list item with the same index, and any other number
        ' falls back to "0 - None".
        Select Case frmMain.gbl_RoutineNumber
            Case 0
                cboRoutines.SelectedIndex = 0
            Case 1
                cboRoutines.SelectedIndex = 1
            Case 2
                cboRoutines.SelectedIndex = 2
            Case 3
                cboRoutines.SelectedIndex = 3
            Case 4
                cboRoutines.SelectedIndex = 4
            Case 5
                cboRoutines.SelectedIndex = 5
            Case 6
                cboRoutines.SelectedIndex = 6
            Case Else
                cboRoutines.SelectedIndex = 0
        End Select

        txtFileName.Text = frmMain.gbl_FileName
        txtFilePath.Text = frmMain.gbl_FilePath

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim RoutineID As String = ""

        RoutineID = cboRoutines.SelectedItem
        ' Keeps the text before the first hyphen. For "3 - CISCO Field Extraction" IndexOf returns
        ' 2, so Mid takes 1 character from position 1, giving "3".
        RoutineID = Mid(RoutineID, 1, RoutineID.IndexOf("-") - 1).Trim

        ' The relative path resolves against the process's current directory, and False overwrites
        ' any earlier file.
        My.Computer.FileSystem.WriteAllText("FP_RoutineNumber.txt", RoutineID, False, System.Text.Encoding.ASCII)

        ' Adds a trailing backslash so the saved path can have a file name appended directly.
        If txtFilePath.Text.EndsWith("\") = False Then
            txtFilePath.Text = txtFilePath.Text & "\"
        End If

        My.Computer.FileSystem.WriteAllText("FP_PBX_FileName.txt", txtFileName.Text.Trim, False, System.Text.Encoding.ASCII)
        My.Computer.FileSystem.WriteAllText("FP_PBX_FilePath.txt", txtFilePath.Text.Trim, False, System.Text.Encoding.ASCII)

        frmMain.gbl_FilePath = txtFilePath.Text.Trim
        frmMain.gbl_FileName = txtFileName.Text.Trim
        ' The routine number is stored from the extracted string, not from the list index.
        frmMain.gbl_RoutineNumber = RoutineID

        appclosed = True

        Me.Close()

    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        appclosed = True
        Me.Close()
    End Sub

    Private Sub btnFindFile_Click(sender As Object, e As EventArgs) Handles btnFindFile.Click
        If txtFilePath.Text <> "" Then
            OpenFileDialog1.InitialDirectory = txtFilePath.Text
        End If

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' LastIndexOf is zero-based and Mid is one-based, so adding 2 starts just after the
            ' last backslash. For "C:\a\log.txt" LastIndexOf gives 4 and Mid starts at 6, giving
            ' "log.txt". The folder box is left unchanged.
            txtFileName.Text = Mid(OpenFileDialog1.FileName, OpenFileDialog1.FileName.LastIndexOf("\") + 2)
        End If

    End Sub

    Private Sub btnFindFolder_Click(sender As Object, e As EventArgs) Handles btnFindFolder.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            txtFilePath.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub


End Class


Public Class ItemWithValue
    Private sDisplay As String
    Public Property Display As String
        Get
            Return sDisplay
        End Get
        Set(value As String)
            sDisplay = value
        End Set
    End Property
    Private sValue As String
    Public Property Value As String
        Get
            Return sValue
        End Get
        Set(value As String)
            sValue = value
        End Set
    End Property

    Public Sub New()

    End Sub

    Public Sub New(ByVal sDisplay As String, ByVal sValue As String)
        Display = sDisplay
        Value = sValue
    End Sub

    ''' <summary>
    ''' List controls show this text, so each entry displays Display while Value stays with it.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Display
    End Function
End Class

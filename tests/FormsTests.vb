' Drives the real forms through their default instances, as the program does, in a
' working directory of its own. Tests of one class run one at a time.
Public Class FormsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own empty temporary
    ''' folder.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' Captured when the instance is built, before New changes it, so Dispose can put it back.
    ''' </summary>
    Private ReadOnly StartFolder As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(Folder)
        ' frmMain_Load and frmSettings' Save use bare file names, so making Folder current keeps
        ' every settings file inside it.
        Environment.CurrentDirectory = Folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Assigning Nothing to a default instance disposes that form, so the next test's access
        ' builds a fresh one with no leftover globals or text.
        MyProject.Forms.frmSettings = Nothing
        MyProject.Forms.frmPassword = Nothing
        MyProject.Forms.frmMain = Nothing
        ' Restored before the delete so Folder is no longer the working directory when it is
        ' removed.
        Environment.CurrentDirectory = StartFolder
        Directory.Delete(Folder, True)
    End Sub

    ' Runs act while a timer hands each modal form to answer; whatever is still open after 5 s is closed.
    Private Shared Sub Answering(answer As Action(Of Form), act As Action)
        ' Counts 100 ms ticks, so more than 50 means roughly 5000 ms have passed.
        Dim ticks = 0
        ' A WinForms timer ticks on the UI thread's message loop, which ShowDialog keeps pumping,
        ' so Tick still runs while act is blocked inside a modal dialog.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ticks += 1
                    ' ToList snapshots the forms because answering or closing one changes
                    ' Application.OpenForms during the loop; forms opened with Show are not Modal
                    ' and are left alone.
                    For Each shown In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                        If ticks > 50 Then shown.Close() Else answer(shown)
                    Next
                End Sub
            timer.Start()
            ' Returns only after the dialog act opened has closed; leaving Using then disposes and
            ' stops the timer.
            act()
        End Using
    End Sub

    ''' <summary>
    ''' Values go into frmMain's default instance before frmSettings is first shown, which is when
    ''' the tests expect them to appear in its controls.
    ''' </summary>
    Private Shared Function OpenSettings(routine As Integer, filePath As String, fileName As String) As frmSettings
        MyProject.Forms.frmMain.gbl_RoutineNumber = routine
        MyProject.Forms.frmMain.gbl_FilePath = filePath
        MyProject.Forms.frmMain.gbl_FileName = fileName
        MyProject.Forms.frmSettings.Show()
        Return MyProject.Forms.frmSettings
    End Function

    <Fact>
    Public Sub MainLoadReadsSavedSettings()
        File.WriteAllText("FP_RoutineNumber.txt", "3")
        File.WriteAllText("FP_PBX_FileName.txt", "calls.txt")
        File.WriteAllText("FP_PBX_FilePath.txt", "C:\cdr\")

        ' Show raises Load, which reads the three files; the text "3" becomes the Integer 3 by
        ' implicit conversion.
        MyProject.Forms.frmMain.Show()

        Assert.Equal(3, MyProject.Forms.frmMain.gbl_RoutineNumber)
        Assert.Equal("calls.txt", MyProject.Forms.frmMain.gbl_FileName)
        Assert.Equal("C:\cdr\", MyProject.Forms.frmMain.gbl_FilePath)
    End Sub

    <Fact>
    Public Sub SettingsButtonOpensSettingsOnlyAfterPassword()
        Dim settingsShown = False
        Dim cancel = False
        ' The main window is shown first, because PerformClick does nothing on a button that
        ' cannot be selected.
        MyProject.Forms.frmMain.Show()
        Dim answer =
            Sub(shown As Form)
                Dim prompt = TryCast(shown, frmPassword)
                If prompt IsNot Nothing Then
                    ' Non-empty text makes Ok leave a non-empty PasswordEntered, while the same
                    ' text under Stop shows that cancelling discards it.
                    prompt.txtpassword.Text = "secret"
                    If cancel Then prompt.btnStop.PerformClick() Else prompt.btnConfirm.PerformClick()
                End If
                Dim settings = TryCast(shown, frmSettings)
                If settings IsNot Nothing Then
                    settingsShown = True
                    ' Closing settings lets ShowDialog return, so act finishes before the 5 s
                    ' limit.
                    settings.btnClear.PerformClick()
                End If
            End Sub

        Answering(answer, Sub() MyProject.Forms.frmMain.btnSettings.PerformClick())
        Assert.True(settingsShown)

        settingsShown = False
        ' The lambda captures this local, so the same answer delegate now takes the Stop branch.
        cancel = True
        Answering(answer, Sub() MyProject.Forms.frmMain.btnSettings.PerformClick())
        Assert.False(settingsShown)
    End Sub

    <Fact>
    Public Sub PasswordOkGivesTrimmedTextAndCancelGivesEmpty()
        Dim prompt = MyProject.Forms.frmPassword
        Answering(Sub(shown)
                      ' Spaces on both sides show that Ok trims, giving "secret".
                      prompt.txtpassword.Text = "  secret  "
                      prompt.btnConfirm.PerformClick()
                  End Sub, Sub() prompt.ShowDialog())
        Assert.Equal("secret", prompt.PasswordEntered)

        Answering(Sub(shown)
                      prompt.txtpassword.Text = "secret"
                      prompt.btnStop.PerformClick()
                  End Sub, Sub() prompt.ShowDialog())
        Assert.Equal("", prompt.PasswordEntered)
    End Sub

    <Fact>
    Public Sub SettingsShowsMainWindowValues()
        Dim settings = OpenSettings(3, "C:\cdr\", "calls.txt")

        Assert.Equal("3 - CISCO Field Extraction", settings.cboRoutines.SelectedItem)
        Assert.Equal("C:\cdr\", settings.txtFilePath.Text)
        Assert.Equal("calls.txt", settings.txtFileName.Text)
    End Sub

    <Fact>
    Public Sub SettingsFallsBackToNoneOutsideZeroToSix()
        ' Routine 9 lies outside 0 to 6, so the combo falls back to its first item.
        Assert.Equal("0 - None", OpenSettings(9, "", "").cboRoutines.SelectedItem)
    End Sub

    <Fact>
    Public Sub SaveWritesFilesUpdatesMainWindowAndCloses()
        Dim settings = OpenSettings(0, "", "")
        settings.cboRoutines.SelectedIndex = 3
        settings.txtFilePath.Text = "C:\cdr"
        ' " calls.txt " should be saved trimmed, and "C:\cdr" should gain a trailing backslash to
        ' become "C:\cdr\".
        settings.txtFileName.Text = " calls.txt "

        settings.btnSave.PerformClick()

        Assert.Equal("3", File.ReadAllText("FP_RoutineNumber.txt"))
        Assert.Equal("C:\cdr\", File.ReadAllText("FP_PBX_FilePath.txt"))
        Assert.Equal("calls.txt", File.ReadAllText("FP_PBX_FileName.txt"))
        ' Save updates frmMain's globals directly as well as writing the files.
        Assert.Equal(3, MyProject.Forms.frmMain.gbl_RoutineNumber)
        Assert.Equal("C:\cdr\", MyProject.Forms.frmMain.gbl_FilePath)
        Assert.Equal("calls.txt", MyProject.Forms.frmMain.gbl_FileName)
        Assert.False(settings.Visible)
    End Sub

    <Fact>
    Public Sub SaveAddsNoSecondBackslash()
        ' "C:\cdr\" already ends in a backslash and must stay as it is, not become "C:\cdr\\".
        Dim settings = OpenSettings(0, "C:\cdr\", "")

        settings.btnSave.PerformClick()

        Assert.Equal("C:\cdr\", File.ReadAllText("FP_PBX_FilePath.txt"))
    End Sub

    <Fact>
    Public Sub ClearClosesWithoutWriting()
        Dim settings = OpenSettings(2, "C:\cdr\", "calls.txt")
        settings.cboRoutines.SelectedIndex = 5
        settings.txtFilePath.Text = "D:\other"

        settings.btnClear.PerformClick()

        ' No files at all in Folder means none of the three settings files was written.
        Assert.Empty(Directory.GetFiles(Folder))
        Assert.Equal(2, MyProject.Forms.frmMain.gbl_RoutineNumber)
        Assert.Equal("C:\cdr\", MyProject.Forms.frmMain.gbl_FilePath)
        Assert.False(settings.Visible)
    End Sub

    <Fact>
    Public Sub FolderButtonPutsChosenFolderInFilePathOnlyOnOk()
        Dim settings = OpenSettings(0, "C:\cdr\", "")
        settings.FolderBrowserDialog1.SelectedPath = Folder

        ' Closing the dialog is not OK, so the file path text keeps its earlier value.
        Answering(Sub(shown) shown.Close(), Sub() settings.btnFindFolder.PerformClick())
        Assert.Equal("C:\cdr\", settings.txtFilePath.Text)

        ' Setting DialogResult on a modal form closes it with that result.
        Answering(Sub(shown) shown.DialogResult = DialogResult.OK, Sub() settings.btnFindFolder.PerformClick())
        Assert.Equal(Folder, settings.txtFilePath.Text)
    End Sub

    <Fact>
    Public Sub FileButtonStartsInFilePathAndTakesTextAfterLastBackslashOnlyOnOk()
        Dim settings = OpenSettings(0, Folder, "calls.txt")
        ' Relative to Folder, because Folder is the working directory.
        Directory.CreateDirectory("cdr")
        File.WriteAllText("cdr\report.txt", "")
        settings.OpenFileDialog1.FileName = "cdr\report.txt"

        Answering(Sub(shown) shown.Close(), Sub() settings.btnFindFile.PerformClick())
        ' InitialDirectory is taken from the file path text even when the dialog is cancelled.
        Assert.Equal(Folder, settings.OpenFileDialog1.InitialDirectory)
        Assert.Equal("calls.txt", settings.txtFileName.Text)

        ' Pressing the dialog's Open button accepts the preset "cdr\report.txt".
        Answering(Sub(shown) shown.Controls.OfType(Of Button)().First(Function(b) b.Text.Contains("Open")).PerformClick(),
                  Sub() settings.btnFindFile.PerformClick())
        ' Only the text after the last backslash is kept, so the full path ending "cdr\report.txt"
        ' gives "report.txt".
        Assert.Equal("report.txt", settings.txtFileName.Text)
    End Sub

End Class

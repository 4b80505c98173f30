''' <summary>
''' The Config tab's button opens frmConfig. The made-up Mednafen layout is
''' root/bin/x64/mednafen.exe beside the folders root/cd, root/pce and root/conf.
''' </summary>
Public Class ConfigDialogTests
    Inherits WindowTests

    <Test>
    Public Sub ChangeSavesThePathsDerivedFromTheBinaryAndTheWindowShowsThem()
        Dim executable = MakeLayout("cd", "pce", "conf")
        Dim root = Folder & Path.DirectorySeparatorChar
        Assert.AreEqual({root & "cd/", root & "pce/", root & "conf/", "True"}, Configure(executable))
        Dim saved = {executable, root & "cd/", root & "pce/", root & "conf/"}
        Assert.AreEqual(saved, {Settings.MednaExecPath, Settings.CDPath, Settings.HuPath, Settings.MednaConfPath})
        Assert.AreEqual(saved, {Window.tbMednaExec.Text, Window.tbCDPath.Text, Window.tbHuPath.Text, Window.tbMednaConf.Text})
    End Sub

    <Test>
    Public Sub AMissingFolderKeepsChangeDisabledAndSavesNothing()
        Dim executable = MakeLayout("cd", "pce")
        Assert.AreEqual("False", Configure(executable)(3))
        Assert.IsEmpty(Settings.MednaExecPath)
        Assert.IsEmpty(Window.tbMednaExec.Text)
    End Sub

    Private Function MakeLayout(ParamArray folders As String()) As String
        For Each name In folders
            Directory.CreateDirectory(Path.Combine(Folder, name))
        Next
        Return MakeFile("bin/x64/mednafen.exe")
    End Function

    ''' <summary>
    ''' Opens the dialog from the main window, picks the binary, presses Change (then Cancel if
    ''' Change did not close it) and returns the three folders it showed and whether Change was
    ''' enabled.
    ''' </summary>
    Private Function Configure(executable As String) As String()
        Dim shown As String() = Nothing
        StartWindow()
        Using New Dialogs(Sub(dialog)
                              Dim config = DirectCast(dialog, frmConfig)
                              config.btnBrowseMednaExec.PerformClick()
                              shown = {config.txtCDPath.Text, config.txtHuPath.Text, config.txtMednaConfPath.Text, config.btnChange.Enabled.ToString()}
                              config.btnChange.PerformClick()
                              If config.DialogResult = DialogResult.None Then config.btnCancel.PerformClick()
                          End Sub, Dialogs.OpenFile(executable))
            Window.TabControl1.SelectedTab = Window.tabConfig
            Window.btnConfig.PerformClick()
        End Using
        Return shown
    End Function
End Class

''' <summary>
''' Drives the main window through the base class's StartWindow, presses its buttons, and checks the
''' text boxes, stored settings and dialog captions that result. Browse makes a real file in the
''' test's folder and answers the open-file dialog with its path through Dialogs. RunLog points
''' Mednafen's box at a shell script that logs its arguments. Each test starts from the base class's
''' reset settings, so a test that wants the disclaimer or first-run help stores and saves those
''' values before StartWindow.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTests

    <Test>
    Public Sub StartShowsStoredPathsThenDisclaimerAndFirstRunHelp()
        ' These are saved before StartWindow because the window's Load reads them; none of these
        ' paths has to exist.
        Settings.MednaExecPath = "/usr/games/mednafen"
        Settings.MednaConfPath = "/root/.mednafen/mednafen.cfg"
        Settings.HuPath = "/games/a.pce"
        Settings.CDPath = "/games/b.cue"
        Settings.HideDisclaimer = False
        Settings.FirstRun = True
        Settings.Save()

        ' Load opens the disclaimer first, then the help, and Dialogs presses OK on each.
        Assert.AreEqual({"Disclaimer", "How to setup and use this program"}, StartWindow())
        Assert.AreEqual({"/usr/games/mednafen", "/root/.mednafen/mednafen.cfg", "/games/a.pce", "/games/b.cue"},
                        {Window.tbMednaExec.Text, Window.tbMednaConf.Text, Window.tbHuPath.Text, Window.tbCDPath.Text})

        ' The first start left FirstRun False; with the disclaimer hidden too, the next start is quiet.
        Window.Close()
        Settings.HideDisclaimer = True
        Settings.Save()
        Assert.IsEmpty(StartWindow())
    End Sub

    <Test>
    Public Sub BrowseForMednafenStoresTheFileAndItsFolder()
        StartWindow()
        Window.TabControl1.SelectedTab = Window.tabConfig
        ' With "bin/mednafen.exe", MednaDir is expected to be the test folder's bin subfolder.
        Dim executable = Browse(Window.btnBrowseMednaExec, "bin/mednafen.exe")
        Assert.AreEqual({executable, executable, Path.GetDirectoryName(executable)},
                        {Window.tbMednaExec.Text, Settings.MednaExecPath, Settings.MednaDir})
    End Sub

    <Test>
    Public Sub BrowseForHuCardStoresTheRomAndItsFolder()
        StartWindow()
        Dim rom = Browse(Window.btnHuBrowse, "roms/game.pce")
        Assert.AreEqual({rom, rom, Path.GetDirectoryName(rom)}, {Window.tbHuPath.Text, Settings.HuPath, Settings.LastHuDir})
    End Sub

    <Test>
    Public Sub BrowseForCDStoresTheImageAndItsFolder()
        StartWindow()
        Dim image = Browse(Window.btnCDBrowse, "cd/game.cue")
        Assert.AreEqual({image, image, Path.GetDirectoryName(image)}, {Window.tbCDPath.Text, Settings.CDPath, Settings.LastCDDir})
    End Sub

    <Test>
    Public Sub HuCardRunStartsMednafenWithTheRomOnlyWhenBothBoxesAreFilled()
        Dim rom = MakeFile("roms/my game.pce")
        StartWindow()
        ' A single line means only the third press, with both boxes filled, started the script.
        ' One bracket pair shows the path with its space arrived as one argument.
        Assert.AreEqual({"[" & rom & "]"}, RunLog(Window.btnHuRUN, Window.tbHuPath, rom))
    End Sub

    <Test>
    Public Sub CDRunStartsMednafenWithLoadCDOnlyWhenBothBoxesAreFilled()
        Dim image = MakeFile("cd/my game.cue")
        StartWindow()
        ' The CD button is expected to put "-loadcd" and "pce" before the image path, each as its
        ' own argument.
        Assert.AreEqual({"[-loadcd][pce][" & image & "]"}, RunLog(Window.btnCDRUN, Window.tbCDPath, image))
    End Sub

    <Test>
    Public Sub HideDisclaimerBoxIsKeptAfterTheWindowCloses()
        Settings.HideDisclaimer = False
        Settings.Save()
        Assert.AreEqual({"Disclaimer"}, StartWindow())
        Window.chkHideDisclaimer.Checked = True
        Assert.IsTrue(Settings.HideDisclaimer)

        Window.Close()
        ' Reload rereads the saved values, so this shows that ticking the box saved the setting
        ' rather than only changing it in memory.
        Settings.Reload()
        Assert.IsTrue(Settings.HideDisclaimer)
        Assert.IsEmpty(StartWindow())
    End Sub

    <Test>
    Public Sub HowToSetUpShowsTheSetupSteps()
        StartWindow()
        Window.TabControl1.SelectedTab = Window.tabConfig
        Using shown As New Dialogs()
            Window.btnHelpMePlease.PerformClick()
            Assert.AreEqual({"How to setup and use this program"}, shown.Captions)
        End Using
    End Sub

    <Test>
    Public Sub ClearSettingsBringsBackTheDefaults()
        Settings.MednaExecPath = "/usr/games/mednafen"
        Settings.LastCDDir = "/games"
        Settings.Save()
        StartWindow()
        Window.chkHideDisclaimer.Checked = False
        Window.TabControl1.SelectedTab = Window.tabDebug
        Window.btnClrSettings.PerformClick()
        ' The base class had saved HideDisclaimer True and FirstRun False, so False and True here
        ' show that the defaults came back.
        Assert.AreEqual({"", "", False, True}, {Settings.MednaExecPath, Settings.LastCDDir, Settings.HideDisclaimer, Settings.FirstRun})
    End Sub

    ''' <summary>Picks a new file of the test's folder with a Browse button; returns its path.</summary>
    Private Function Browse(browseButton As Button, name As String) As String
        Dim chosen = MakeFile(name)
        ' Disposing the Dialogs stops its timer once the button's dialog has been answered.
        Using New Dialogs(Dialogs.OpenFile(chosen))
            browseButton.PerformClick()
        End Using
        Return chosen
    End Function

    ''' <summary>
    ''' Presses RUN with the game's box empty, then with Mednafen's box empty, then with both
    ''' filled. Mednafen is a recording script: its log has a line for each start, holding its
    ''' arguments in brackets.
    ''' </summary>
    Private Function RunLog(run As Button, gameBox As TextBox, game As String) As String()
        Dim recorder = MakeFile("recorder.sh")
        ' printf writes each argument as [arg], and echo then ends that start's line. "$0.log"
        ' puts the log beside the script.
        File.WriteAllText(recorder, "#!/bin/sh" & vbLf & "printf '[%s]' ""$@"" >> ""$0.log""" & vbLf & "echo >> ""$0.log""" & vbLf)
        ' The script must be executable before the window can start it.
        Process.Start("chmod", "+x """ & recorder & """").WaitForExit()

        ' The first two presses each leave one box empty and are expected to start nothing.
        Window.tbMednaExec.Text = recorder
        gameBox.Text = ""
        run.PerformClick()
        Window.tbMednaExec.Text = ""
        gameBox.Text = game
        run.PerformClick()
        Window.tbMednaExec.Text = recorder
        run.PerformClick()

        Dim log = recorder & ".log"
        Dim waited = Stopwatch.StartNew()
        ' Waits up to ten seconds for the started script to write its log. If it never does,
        ' ReadAllLines below throws.
        Do Until File.Exists(log) OrElse waited.Elapsed.TotalSeconds > 10
            Threading.Thread.Sleep(100)
        Loop
        ' Time enough for a start from an empty box to have written too.
        Threading.Thread.Sleep(1000)
        Return File.ReadAllLines(log)
    End Function
End Class

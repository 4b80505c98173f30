' Lets the user pick a Mednafen executable, a configuration file, a HuCARD ROM and a CD image
' through file dialogs. Each choice is kept in My.Settings, together with the folder it came from,
' and the executable can then be started with the chosen game. The text boxes are the working
' copy: the RUN buttons read only the boxes, while settings fill the boxes on load and after the
' Config dialog closes with OK. Settings are reloaded when the form loads and written out only
' when it closes, so a session's changes persist through FormClosing.
Imports System.IO
Public Class frmMednaFEnd
    Private Sub btnBrowseMednaExec_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowseMednaExec.Click
        ' Open File Dialog for Mednafen Executable
        Dim OpenFileDialog As New OpenFileDialog()
        With OpenFileDialog
            .Title = "Find Mednafen Executable"
            ' The dialog opens in the folder of the last chosen executable. RestoreDirectory puts
            ' the process's current directory back after the dialog closes.
            .InitialDirectory = My.Settings.MednaDir
            .Filter = "Executables (*.exe)|*.exe"
            .FileName = "mednafen.exe"
            .RestoreDirectory = True
        End With
        If (OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            tbMednaExec.Text = OpenFileDialog.FileName
            My.Settings.MednaExecPath = OpenFileDialog.FileName
            ' The executable's folder is stored separately so that both the executable and
            ' configuration dialogs start there next time.
            My.Settings.MednaDir = Path.GetDirectoryName(OpenFileDialog.FileName)
        End If
        '--------------------------------------------

    End Sub

    Private Sub btnBrowseMednaConf_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowseMednaConf.Click
    ' Open File Dialog for Mednafen Config File CURRENTLY NOT USED
        Dim OpenFileDialog As New OpenFileDialog()
        With OpenFileDialog
            .Title = "Find Mednafen Configuration File"
            .InitialDirectory = My.Settings.MednaDir
            .Filter = "Configurations (*.cfg)|*.cfg"
            .RestoreDirectory = True
        End With
        If (OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            tbMednaConf.Text = OpenFileDialog.FileName
            My.Settings.MednaConfPath = OpenFileDialog.FileName
        End If
        '--------------------------------------------
    End Sub

    Private Sub btnMednaConfEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnMednaConfEdit.Click
        ' A name ending in ".cfg", in any case, opens with the program associated with that file type.
        If tbMednaConf.Text.EndsWith(".cfg", StringComparison.OrdinalIgnoreCase) Then
            System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo(tbMednaConf.Text))
        End If
    End Sub

   
    Private Sub btnHuBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnHuBrowse.Click
    ' Open File Dialog for HuCARD Rom
        Dim OpenFileDialog As New OpenFileDialog()
        With OpenFileDialog
            .Title = "Find HuCARD ROM"
            .InitialDirectory = My.Settings.LastHuDir
            .Filter = "HuCARD ROM (*.pce)|*.pce|All Files (*.*)|*.*"
            .RestoreDirectory = True
        End With
        If (OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            tbHuPath.Text = OpenFileDialog.FileName
            My.Settings.HuPath = OpenFileDialog.FileName
            ' The ROM's folder becomes LastHuDir, so the next ROM browse opens beside the last
            ' pick.
            My.Settings.LastHuDir = Path.GetDirectoryName(OpenFileDialog.FileName)
        End If
        '--------------------------------------------
    End Sub

    Private Sub btnHuRUN_Click(sender As System.Object, e As System.EventArgs) Handles btnHuRUN.Click
        ' Both boxes must be non-empty; otherwise the click does nothing. The text is not checked
        ' for an existing file, so a stale path reaches Process.Start as typed.
        If tbHuPath.Text <> "" And tbMednaExec.Text <> "" Then
            ' The ROM path is wrapped in literal quotes so that a path with spaces stays one
            ' argument. For example, the text my game.pce is passed as "my game.pce".
            System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo(tbMednaExec.Text, """" & tbHuPath.Text & """"))
        End If
    End Sub

    Private Sub btnCDBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnCDBrowse.Click
        ' Open File Dialog for CD Image iso, cue or chd
        Dim OpenFileDialog As New OpenFileDialog()
        With OpenFileDialog
            .Title = "Find CD Image"
            .InitialDirectory = My.Settings.LastCDDir
            .Filter = "CUE File (*.cue)|*.cue|All Files (*.*)|*.*"
            .RestoreDirectory = True
        End With
        If (OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            tbCDPath.Text = OpenFileDialog.FileName
            My.Settings.CDPath = OpenFileDialog.FileName
            My.Settings.LastCDDir = Path.GetDirectoryName(OpenFileDialog.FileName)
        End If
        '--------------------------------------------
    End Sub

    Private Sub btnCDRUN_Click(sender As System.Object, e As System.EventArgs) Handles btnCDRUN.Click
        ' Same guard as the HuCARD run: nothing happens unless both the image path and the
        ' executable path are filled in.
        If tbCDPath.Text <> "" And tbMednaExec.Text <> "" Then
            ' The tokens -loadcd pce come before the quoted image path. A path such as my disc.cue
            ' therefore yields the arguments -loadcd pce "my disc.cue".
            System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo(tbMednaExec.Text, "-loadcd pce """ & tbCDPath.Text & """"))
        End If
    End Sub

    Private Sub frmMednaFEnd_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Reload discards any in-memory setting values and rereads the stored ones before the
        ' boxes are filled from them.
        My.Settings.Reload()
        tbCDPath.Text = My.Settings.CDPath             'Set control values according to saved settings
        tbHuPath.Text = My.Settings.HuPath
        tbMednaConf.Text = My.Settings.MednaConfPath
        tbMednaExec.Text = My.Settings.MednaExecPath
        ' Setting Checked here raises CheckedChanged, which writes the same value back into
        ' HideDisclaimer.
        chkHideDisclaimer.Checked = My.Settings.HideDisclaimer
        If My.Settings.HideDisclaimer = False Then          'Show warning message if it hasn't been hidden from the user
            Dim Dresults As DialogResult
            Dresults = MessageBox.Show("WARNING: This is a small program quickly thrown together as a community service. It was written in VisualBasic because it is quick and easy. I am not usually a VisualBasic programmer. There may be bugs. By using this program, you do so at your own risk and agree not to hold anyone but yourself responsible for any harm or misfortune that may befall you and yours. You have been warned! Enjoy!", "Disclaimer", MessageBoxButtons.OKCancel)
            ' Cancel ends the program at once through End. Because FormClosing does not run, no
            ' settings from this launch are saved, including FirstRun.
            If Dresults = DialogResult.Cancel Then
                End
            End If
        End If
        ' FirstRun is cleared only in memory; it becomes permanent when FormClosing saves. The
        ' help box therefore shows again after any launch that exits without closing the form
        ' normally.
        If My.Settings.FirstRun = True Then
            helpMePlease()
            My.Settings.FirstRun = False
        End If
    End Sub


    Private Sub frmMednaFEnd_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' This is the only place settings are written, so every path, folder and flag set during
        ' the session is persisted here.
        My.Settings.Save()  ' Save settings upon form close
    End Sub

    Private Sub btnClrSettings_Click(sender As System.Object, e As System.EventArgs) Handles btnClrSettings.Click
        ' Reset returns the stored settings to their defaults. The text boxes are not refreshed,
        ' so they and the RUN buttons keep the old paths until the next load.
        My.Settings.Reset()     ' Reset settings to defaults from settings.settings
    End Sub

    Private Sub chkHideDisclaimer_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkHideDisclaimer.CheckedChanged
        My.Settings.HideDisclaimer = chkHideDisclaimer.Checked
    End Sub

    Private Sub helpMePlease()
        MessageBox.Show("1. Open the Config tab" + Environment.NewLine + "2. Point to your mednafen installation" + Environment.NewLine + "3. Open the Load Game tab" + Environment.NewLine + "4. Select the game you want to run" + Environment.NewLine + "5. PUSH RUN BUTTON!", "How to setup and use this program", MessageBoxButtons.OK)
    End Sub

    Private Sub btnConfig_Click(sender As System.Object, e As System.EventArgs) Handles btnConfig.Click
        ' frmConfig saves the four paths itself; the boxes then show them, so RUN uses them at once.
        Using config As New frmConfig()
            ' The boxes are refilled only on OK; after Cancel they keep whatever they showed
            ' before.
            If config.ShowDialog() = Windows.Forms.DialogResult.OK Then
                tbCDPath.Text = My.Settings.CDPath
                tbHuPath.Text = My.Settings.HuPath
                tbMednaConf.Text = My.Settings.MednaConfPath
                tbMednaExec.Text = My.Settings.MednaExecPath
            End If
        End Using
    End Sub

    Private Sub btnHelpMePlease_Click(sender As System.Object, e As System.EventArgs) Handles btnHelpMePlease.Click
        helpMePlease()
    End Sub
End Class

' Lets the user choose the mednafen executable and its CD, HuCard and conf folders, checks that
' they exist, and stores them in the application settings. Picking the executable derives all
' three folders from the directory two levels above it, while each folder button replaces just one
' of them. Every pick calls CheckStockConfig, which copies all four paths from currentConfig into
' the text boxes and enables btnChange only when every path exists. btnChange validates again
' before saving.
Imports System.IO

Public Class frmConfig

    Private Structure MednaConfig
        Dim mednaExecPath As String
        Dim mednaCDPath As String
        Dim mednaHuPath As String
        Dim mednaConfPath As String
    End Structure

    ''' <summary>
    ''' Holds the pending paths shared by all handlers; settings are written only from here, and
    ''' only after validation passes.
    ''' </summary>
    Dim currentConfig As MednaConfig

    Private Sub btnBrowseMednaExec_Click(sender As Object, e As EventArgs) Handles btnBrowseMednaExec.Click
        Dim filePath As String = FilePickPath("Select the mednafen binary")
        If filePath <> "" Then
            currentConfig.mednaExecPath = filePath
            txtMednaExec.Text = currentConfig.mednaExecPath
            ' The CD, HuCard and conf folders sit two levels above the binary's folder: for
            ' C:\emu\bin\x64\mednafen.exe, C:\emu\bin\x64\..\..\cd\ normalises to C:\emu\cd\.
            currentConfig.mednaCDPath = GetFullPath(Path.GetDirectoryName(currentConfig.mednaExecPath) & "\..\..\cd\")
            currentConfig.mednaHuPath = GetFullPath(Path.GetDirectoryName(currentConfig.mednaExecPath) & "\..\..\pce\")
            currentConfig.mednaConfPath = GetFullPath(Path.GetDirectoryName(currentConfig.mednaExecPath) & "\..\..\conf\")
            ' Refreshes all four text boxes, so the derived folders appear too, and updates
            ' whether btnChange is enabled.
            CheckStockConfig()
        End If
    End Sub

    Private Function GetFullPath(folderPath As String) As String
        Return Path.GetFullPath(folderPath)
    End Function


    Private Sub btnBrowseHuPath_Click(sender As Object, e As EventArgs) Handles btnBrowseHuPath.Click
        Dim folderPath As String = SelectPath()
        If folderPath <> "" Then
            currentConfig.mednaHuPath = folderPath
            txtHuPath.Text = currentConfig.mednaHuPath
            CheckStockConfig()
        End If
    End Sub

    Private Sub btnBrowseCDPath_Click(sender As Object, e As EventArgs) Handles btnBrowseCDPath.Click
        Dim folderPath As String = SelectPath()
        If folderPath <> "" Then
            currentConfig.mednaCDPath = folderPath
            txtCDPath.Text = currentConfig.mednaCDPath
            CheckStockConfig()
        End If
    End Sub

    Private Sub btnBrowseMednaConf_Click(sender As Object, e As EventArgs) Handles btnBrowseMednaConf.Click
        Dim folderPath As String = SelectPath()
        If folderPath <> "" Then
            currentConfig.mednaConfPath = folderPath
            txtMednaConfPath.Text = currentConfig.mednaConfPath
            CheckStockConfig()
        End If
    End Sub


    Private Function FilePickPath(ByVal title As String) As String
        Dim fileDialog As New OpenFileDialog
        fileDialog.CheckFileExists = True
        fileDialog.CheckPathExists = True
        fileDialog.Title = title
        ' The dialog result is not checked; on cancel FileName stays empty, so the caller gets ""
        ' and changes nothing.
        fileDialog.ShowDialog()

        If fileDialog.FileName <> "" Then
            Return fileDialog.FileName
        End If
        Return ""

    End Function


    Private Function SelectPath() As String
        Dim folderDialog As New FolderBrowserDialog
        ' As with the file picker, cancelling leaves SelectedPath empty, and callers then skip the
        ' update.
        folderDialog.ShowDialog()
        If folderDialog.SelectedPath <> "" Then
            Return folderDialog.SelectedPath
        End If
        Return ""
    End Function

    Private Sub btnChange_Click(sender As Object, e As EventArgs) Handles btnChange.Click
        ' Checks again at save time, because a folder may have been removed since the last pick.
        If CheckStockConfig() Then
            My.Settings.MednaExecPath = currentConfig.mednaExecPath
            My.Settings.MednaConfPath = currentConfig.mednaConfPath
            My.Settings.HuPath = currentConfig.mednaHuPath
            My.Settings.CDPath = currentConfig.mednaCDPath
            My.Settings.Save()
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Function CheckStockConfig() As Boolean
        Dim msg As String = ""
        txtCDPath.Text = currentConfig.mednaCDPath
        txtHuPath.Text = currentConfig.mednaHuPath
        txtMednaConfPath.Text = currentConfig.mednaConfPath
        txtMednaExec.Text = currentConfig.mednaExecPath

        ' msg gains one line for each missing path, so an empty msg means all four exist; a
        ' Nothing path counts as missing.
        If Not Directory.Exists(currentConfig.mednaCDPath) Then
            msg &= "Mednafen CD folder is not found" & vbCrLf
        End If

        If Not Directory.Exists(currentConfig.mednaHuPath) Then
            msg &= "Mednafen HU folder is not found" & vbCrLf
        End If

        If Not Directory.Exists(currentConfig.mednaConfPath) Then
            msg &= "Mednafen conf folder is not found" & vbCrLf
        End If

        If Not File.Exists(currentConfig.mednaExecPath) Then
            msg &= "Mednafen file path is not found" & vbCrLf
        End If
        ' Disabling btnChange here keeps an invalid configuration from being saved until a later
        ' pick makes it valid.
        If msg = "" Then
            Me.btnChange.Enabled = True
            Return True
        Else
            Me.btnChange.Enabled = False
            Return False
        End If


    End Function

    ''' <summary>
    ''' Leaves the settings untouched, so any pending changes in currentConfig are dropped.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMednaFEnd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMednaFEnd))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabMain = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnCDRUN = New System.Windows.Forms.Button()
        Me.btnCDBrowse = New System.Windows.Forms.Button()
        Me.tbCDPath = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnHuRUN = New System.Windows.Forms.Button()
        Me.btnHuBrowse = New System.Windows.Forms.Button()
        Me.tbHuPath = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tabConfig = New System.Windows.Forms.TabPage()
        Me.btnHelpMePlease = New System.Windows.Forms.Button()
        Me.btnConfig = New System.Windows.Forms.Button()
        Me.chkHideDisclaimer = New System.Windows.Forms.CheckBox()
        Me.btnMednaConfEdit = New System.Windows.Forms.Button()
        Me.btnBrowseMednaConf = New System.Windows.Forms.Button()
        Me.tbMednaConf = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnBrowseMednaExec = New System.Windows.Forms.Button()
        Me.tbMednaExec = New System.Windows.Forms.TextBox()
        Me.tabHelp = New System.Windows.Forms.TabPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.tabAbout = New System.Windows.Forms.TabPage()
        Me.tabDebug = New System.Windows.Forms.TabPage()
        Me.btnClrSettings = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabConfig.SuspendLayout()
        Me.tabHelp.SuspendLayout()
        Me.tabAbout.SuspendLayout()
        Me.tabDebug.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabMain)
        Me.TabControl1.Controls.Add(Me.tabConfig)
        Me.TabControl1.Controls.Add(Me.tabHelp)
        Me.TabControl1.Controls.Add(Me.tabAbout)
        Me.TabControl1.Controls.Add(Me.tabDebug)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(600, 193)
        Me.TabControl1.TabIndex = 1
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.GroupBox2)
        Me.tabMain.Controls.Add(Me.GroupBox1)
        Me.tabMain.Location = New System.Drawing.Point(4, 22)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMain.Size = New System.Drawing.Size(592, 167)
        Me.tabMain.TabIndex = 0
        Me.tabMain.Text = "Load Game"
        Me.tabMain.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCDRUN)
        Me.GroupBox2.Controls.Add(Me.btnCDBrowse)
        Me.GroupBox2.Controls.Add(Me.tbCDPath)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 76)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(580, 64)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CD"
        '
        'btnCDRUN
        '
        Me.btnCDRUN.Location = New System.Drawing.Point(499, 11)
        Me.btnCDRUN.Name = "btnCDRUN"
        Me.btnCDRUN.Size = New System.Drawing.Size(75, 23)
        Me.btnCDRUN.TabIndex = 15
        Me.btnCDRUN.Text = "RUN"
        Me.btnCDRUN.UseVisualStyleBackColor = True
        '
        'btnCDBrowse
        '
        Me.btnCDBrowse.Location = New System.Drawing.Point(418, 11)
        Me.btnCDBrowse.Name = "btnCDBrowse"
        Me.btnCDBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnCDBrowse.TabIndex = 14
        Me.btnCDBrowse.Text = "Browse"
        Me.btnCDBrowse.UseVisualStyleBackColor = True
        '
        'tbCDPath
        '
        Me.tbCDPath.Location = New System.Drawing.Point(44, 13)
        Me.tbCDPath.Name = "tbCDPath"
        Me.tbCDPath.Size = New System.Drawing.Size(368, 20)
        Me.tbCDPath.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Path:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnHuRUN)
        Me.GroupBox1.Controls.Add(Me.btnHuBrowse)
        Me.GroupBox1.Controls.Add(Me.tbHuPath)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(580, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "HuCARD"
        '
        'btnHuRUN
        '
        Me.btnHuRUN.Location = New System.Drawing.Point(499, 11)
        Me.btnHuRUN.Name = "btnHuRUN"
        Me.btnHuRUN.Size = New System.Drawing.Size(75, 23)
        Me.btnHuRUN.TabIndex = 11
        Me.btnHuRUN.Text = "RUN"
        Me.btnHuRUN.UseVisualStyleBackColor = True
        '
        'btnHuBrowse
        '
        Me.btnHuBrowse.Location = New System.Drawing.Point(418, 11)
        Me.btnHuBrowse.Name = "btnHuBrowse"
        Me.btnHuBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnHuBrowse.TabIndex = 10
        Me.btnHuBrowse.Text = "Browse"
        Me.btnHuBrowse.UseVisualStyleBackColor = True
        '
        'tbHuPath
        '
        Me.tbHuPath.Location = New System.Drawing.Point(44, 13)
        Me.tbHuPath.Name = "tbHuPath"
        Me.tbHuPath.Size = New System.Drawing.Size(368, 20)
        Me.tbHuPath.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Path:"
        '
        'tabConfig
        '
        Me.tabConfig.Controls.Add(Me.btnHelpMePlease)
        Me.tabConfig.Controls.Add(Me.btnConfig)
        Me.tabConfig.Controls.Add(Me.chkHideDisclaimer)
        Me.tabConfig.Controls.Add(Me.btnMednaConfEdit)
        Me.tabConfig.Controls.Add(Me.btnBrowseMednaConf)
        Me.tabConfig.Controls.Add(Me.tbMednaConf)
        Me.tabConfig.Controls.Add(Me.Label2)
        Me.tabConfig.Controls.Add(Me.Label1)
        Me.tabConfig.Controls.Add(Me.btnBrowseMednaExec)
        Me.tabConfig.Controls.Add(Me.tbMednaExec)
        Me.tabConfig.Location = New System.Drawing.Point(4, 22)
        Me.tabConfig.Name = "tabConfig"
        Me.tabConfig.Padding = New System.Windows.Forms.Padding(3)
        Me.tabConfig.Size = New System.Drawing.Size(592, 167)
        Me.tabConfig.TabIndex = 1
        Me.tabConfig.Text = "Config"
        Me.tabConfig.UseVisualStyleBackColor = True
        '
        'btnHelpMePlease
        '
        Me.btnHelpMePlease.Location = New System.Drawing.Point(330, 140)
        Me.btnHelpMePlease.Name = "btnHelpMePlease"
        Me.btnHelpMePlease.Size = New System.Drawing.Size(256, 23)
        Me.btnHelpMePlease.TabIndex = 9
        Me.btnHelpMePlease.Text = "How to setup and use this program"
        Me.btnHelpMePlease.UseVisualStyleBackColor = True
        '
        'btnConfig
        '
        Me.btnConfig.Location = New System.Drawing.Point(163, 75)
        Me.btnConfig.Name = "btnConfig"
        Me.btnConfig.Size = New System.Drawing.Size(256, 23)
        Me.btnConfig.TabIndex = 10
        Me.btnConfig.Text = "MednaFE Configuration"
        Me.btnConfig.UseVisualStyleBackColor = True
        '
        'chkHideDisclaimer
        '
        Me.chkHideDisclaimer.AutoSize = True
        Me.chkHideDisclaimer.Location = New System.Drawing.Point(9, 144)
        Me.chkHideDisclaimer.Name = "chkHideDisclaimer"
        Me.chkHideDisclaimer.Size = New System.Drawing.Size(214, 17)
        Me.chkHideDisclaimer.TabIndex = 8
        Me.chkHideDisclaimer.Text = "Do not show disclaimer on program start"
        Me.chkHideDisclaimer.UseVisualStyleBackColor = True
        '
        'btnMednaConfEdit
        '
        Me.btnMednaConfEdit.Location = New System.Drawing.Point(514, 32)
        Me.btnMednaConfEdit.Name = "btnMednaConfEdit"
        Me.btnMednaConfEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnMednaConfEdit.TabIndex = 7
        Me.btnMednaConfEdit.Text = "EDIT"
        Me.btnMednaConfEdit.UseVisualStyleBackColor = True
        Me.btnMednaConfEdit.Visible = False
        '
        'btnBrowseMednaConf
        '
        Me.btnBrowseMednaConf.Location = New System.Drawing.Point(433, 32)
        Me.btnBrowseMednaConf.Name = "btnBrowseMednaConf"
        Me.btnBrowseMednaConf.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseMednaConf.TabIndex = 6
        Me.btnBrowseMednaConf.Text = "Browse"
        Me.btnBrowseMednaConf.UseVisualStyleBackColor = True
        Me.btnBrowseMednaConf.Visible = False
        '
        'tbMednaConf
        '
        Me.tbMednaConf.Location = New System.Drawing.Point(163, 34)
        Me.tbMednaConf.Name = "tbMednaConf"
        Me.tbMednaConf.Size = New System.Drawing.Size(264, 20)
        Me.tbMednaConf.TabIndex = 5
        Me.tbMednaConf.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Path to Mednafen Config. File:"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Path to Mednafen Executable:"
        '
        'btnBrowseMednaExec
        '
        Me.btnBrowseMednaExec.Location = New System.Drawing.Point(514, 6)
        Me.btnBrowseMednaExec.Name = "btnBrowseMednaExec"
        Me.btnBrowseMednaExec.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseMednaExec.TabIndex = 2
        Me.btnBrowseMednaExec.Text = "Browse"
        Me.btnBrowseMednaExec.UseVisualStyleBackColor = True
        '
        'tbMednaExec
        '
        Me.tbMednaExec.Location = New System.Drawing.Point(163, 8)
        Me.tbMednaExec.Name = "tbMednaExec"
        Me.tbMednaExec.Size = New System.Drawing.Size(345, 20)
        Me.tbMednaExec.TabIndex = 1
        '
        'tabHelp
        '
        Me.tabHelp.Controls.Add(Me.TextBox1)
        Me.tabHelp.Location = New System.Drawing.Point(4, 22)
        Me.tabHelp.Name = "tabHelp"
        Me.tabHelp.Size = New System.Drawing.Size(592, 167)
        Me.tabHelp.TabIndex = 4
        Me.tabHelp.Text = "Mednafen Help"
        Me.tabHelp.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(586, 161)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        Me.TextBox1.WordWrap = False
        '
        'tabAbout
        '
        Me.tabAbout.Controls.Add(Me.Label5)
        Me.tabAbout.Location = New System.Drawing.Point(4, 22)
        Me.tabAbout.Name = "tabAbout"
        Me.tabAbout.Size = New System.Drawing.Size(592, 167)
        Me.tabAbout.TabIndex = 2
        Me.tabAbout.Text = "About"
        Me.tabAbout.UseVisualStyleBackColor = True
        '
        'tabDebug
        '
        Me.tabDebug.Controls.Add(Me.btnClrSettings)
        Me.tabDebug.Location = New System.Drawing.Point(4, 22)
        Me.tabDebug.Name = "tabDebug"
        Me.tabDebug.Size = New System.Drawing.Size(592, 167)
        Me.tabDebug.TabIndex = 3
        Me.tabDebug.Text = "Debug"
        Me.tabDebug.UseVisualStyleBackColor = True
        '
        'btnClrSettings
        '
        Me.btnClrSettings.Location = New System.Drawing.Point(3, 3)
        Me.btnClrSettings.Name = "btnClrSettings"
        Me.btnClrSettings.Size = New System.Drawing.Size(128, 23)
        Me.btnClrSettings.TabIndex = 0
        Me.btnClrSettings.Text = "Clear Settings"
        Me.btnClrSettings.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(236, 26)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Why are you reading this? " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You should be playing more PC Engine games !!!"
        '
        'frmMednaFEnd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 217)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMednaFEnd"
        Me.Text = "Mednafen Front End for PC Engine Emulation Usage"
        Me.TabControl1.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabConfig.ResumeLayout(False)
        Me.tabConfig.PerformLayout()
        Me.tabHelp.ResumeLayout(False)
        Me.tabHelp.PerformLayout()
        Me.tabAbout.ResumeLayout(False)
        Me.tabAbout.PerformLayout()
        Me.tabDebug.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabMain As System.Windows.Forms.TabPage
    Friend WithEvents tabConfig As System.Windows.Forms.TabPage
    Friend WithEvents btnBrowseMednaExec As System.Windows.Forms.Button
    Friend WithEvents tbMednaExec As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseMednaConf As System.Windows.Forms.Button
    Friend WithEvents tbMednaConf As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnMednaConfEdit As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCDRUN As System.Windows.Forms.Button
    Friend WithEvents btnCDBrowse As System.Windows.Forms.Button
    Friend WithEvents tbCDPath As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnHuRUN As System.Windows.Forms.Button
    Friend WithEvents btnHuBrowse As System.Windows.Forms.Button
    Friend WithEvents tbHuPath As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tabAbout As System.Windows.Forms.TabPage
    Friend WithEvents tabDebug As System.Windows.Forms.TabPage
    Friend WithEvents btnClrSettings As System.Windows.Forms.Button
    Friend WithEvents tabHelp As System.Windows.Forms.TabPage
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents chkHideDisclaimer As System.Windows.Forms.CheckBox
    Friend WithEvents btnHelpMePlease As System.Windows.Forms.Button
    Friend WithEvents btnConfig As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class

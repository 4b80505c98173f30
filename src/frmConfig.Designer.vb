<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnBrowseMednaExec = New System.Windows.Forms.Button()
        Me.txtMednaExec = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtHuPath = New System.Windows.Forms.TextBox()
        Me.btnBrowseHuPath = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMednaConfPath = New System.Windows.Forms.TextBox()
        Me.btnBrowseMednaConf = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCDPath = New System.Windows.Forms.TextBox()
        Me.btnBrowseCDPath = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mednafen exe"
        '
        'btnBrowseMednaExec
        '
        Me.btnBrowseMednaExec.Location = New System.Drawing.Point(380, 34)
        Me.btnBrowseMednaExec.Name = "btnBrowseMednaExec"
        Me.btnBrowseMednaExec.Size = New System.Drawing.Size(49, 23)
        Me.btnBrowseMednaExec.TabIndex = 1
        Me.btnBrowseMednaExec.Text = "Browse"
        Me.btnBrowseMednaExec.UseVisualStyleBackColor = True
        '
        'txtMednaExec
        '
        Me.txtMednaExec.Location = New System.Drawing.Point(98, 36)
        Me.txtMednaExec.Name = "txtMednaExec"
        Me.txtMednaExec.ReadOnly = True
        Me.txtMednaExec.Size = New System.Drawing.Size(259, 20)
        Me.txtMednaExec.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(78, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "HU"
        '
        'txtHuPath
        '
        Me.txtHuPath.Location = New System.Drawing.Point(98, 79)
        Me.txtHuPath.Name = "txtHuPath"
        Me.txtHuPath.ReadOnly = True
        Me.txtHuPath.Size = New System.Drawing.Size(259, 20)
        Me.txtHuPath.TabIndex = 2
        '
        'btnBrowseHuPath
        '
        Me.btnBrowseHuPath.Location = New System.Drawing.Point(380, 77)
        Me.btnBrowseHuPath.Name = "btnBrowseHuPath"
        Me.btnBrowseHuPath.Size = New System.Drawing.Size(49, 23)
        Me.btnBrowseHuPath.TabIndex = 1
        Me.btnBrowseHuPath.Text = "Browse"
        Me.btnBrowseHuPath.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Conf folder"
        '
        'txtMednaConfPath
        '
        Me.txtMednaConfPath.Location = New System.Drawing.Point(98, 112)
        Me.txtMednaConfPath.Name = "txtMednaConfPath"
        Me.txtMednaConfPath.ReadOnly = True
        Me.txtMednaConfPath.Size = New System.Drawing.Size(259, 20)
        Me.txtMednaConfPath.TabIndex = 2
        '
        'btnBrowseMednaConf
        '
        Me.btnBrowseMednaConf.Location = New System.Drawing.Point(380, 110)
        Me.btnBrowseMednaConf.Name = "btnBrowseMednaConf"
        Me.btnBrowseMednaConf.Size = New System.Drawing.Size(49, 23)
        Me.btnBrowseMednaConf.TabIndex = 1
        Me.btnBrowseMednaConf.Text = "Browse"
        Me.btnBrowseMednaConf.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(78, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "CD"
        '
        'txtCDPath
        '
        Me.txtCDPath.Location = New System.Drawing.Point(98, 143)
        Me.txtCDPath.Name = "txtCDPath"
        Me.txtCDPath.ReadOnly = True
        Me.txtCDPath.Size = New System.Drawing.Size(259, 20)
        Me.txtCDPath.TabIndex = 2
        '
        'btnBrowseCDPath
        '
        Me.btnBrowseCDPath.Location = New System.Drawing.Point(380, 141)
        Me.btnBrowseCDPath.Name = "btnBrowseCDPath"
        Me.btnBrowseCDPath.Size = New System.Drawing.Size(49, 23)
        Me.btnBrowseCDPath.TabIndex = 1
        Me.btnBrowseCDPath.Text = "Browse"
        Me.btnBrowseCDPath.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(354, 306)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnChange
        '
        Me.btnChange.Location = New System.Drawing.Point(273, 306)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(75, 23)
        Me.btnChange.TabIndex = 3
        Me.btnChange.Text = "Change"
        Me.btnChange.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(25, 189)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(404, 111)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.Text = "The tool will check common path based on where you have installed Mednafen. NOTE " &
    "the CD path value. A fresh installation of Mednafen v0.8.2 will usually point you" &
    "r cdpath correctly already."
        '
        'frmConfig
        '
        Me.AcceptButton = Me.btnChange
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 341)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtCDPath)
        Me.Controls.Add(Me.txtMednaConfPath)
        Me.Controls.Add(Me.txtHuPath)
        Me.Controls.Add(Me.txtMednaExec)
        Me.Controls.Add(Me.btnBrowseCDPath)
        Me.Controls.Add(Me.btnBrowseMednaConf)
        Me.Controls.Add(Me.btnBrowseHuPath)
        Me.Controls.Add(Me.btnBrowseMednaExec)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Global.MednaFEndPCE.My.Resources.Resources.MednaFEndLogo
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MednaFE Configuration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnBrowseMednaExec As System.Windows.Forms.Button
    Friend WithEvents txtMednaExec As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtHuPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseHuPath As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMednaConfPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseMednaConf As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCDPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseCDPath As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
End Class

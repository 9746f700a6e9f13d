<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDBINFO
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblFileName = New System.Windows.Forms.Label
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.lblFilePath = New System.Windows.Forms.Label
        Me.txtFilePath = New System.Windows.Forms.TextBox
        Me.lblVersion = New System.Windows.Forms.Label
        Me.txtVersion = New System.Windows.Forms.TextBox
        Me.lblHint = New System.Windows.Forms.Label
        Me.txtHint = New System.Windows.Forms.TextBox
        Me.chkAskPassword = New System.Windows.Forms.CheckBox
        Me.chkHidePrivate = New System.Windows.Forms.CheckBox
        Me.chkEvrJnalPassChk = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblFileName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFileName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFilePath, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFilePath, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblVersion, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtVersion, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblHint, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHint, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(416, 112)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblFileName
        '
        Me.lblFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.TabIndex = 1
        Me.lblFileName.Text = "File Name :"
        '
        'txtFileName
        '
        Me.txtFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(300, 21)
        Me.txtFileName.TabIndex = 2
        '
        'lblFilePath
        '
        Me.lblFilePath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFilePath.AutoSize = True
        Me.lblFilePath.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.TabIndex = 3
        Me.lblFilePath.Text = "Folder :"
        '
        'txtFilePath
        '
        Me.txtFilePath.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFilePath.BackColor = System.Drawing.SystemColors.Window
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.ReadOnly = True
        Me.txtFilePath.Size = New System.Drawing.Size(300, 21)
        Me.txtFilePath.TabIndex = 4
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.TabIndex = 5
        Me.lblVersion.Text = "Data Version :"
        '
        'txtVersion
        '
        Me.txtVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVersion.BackColor = System.Drawing.SystemColors.Window
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.ReadOnly = True
        Me.txtVersion.Size = New System.Drawing.Size(300, 21)
        Me.txtVersion.TabIndex = 6
        '
        'lblHint
        '
        Me.lblHint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHint.AutoSize = True
        Me.lblHint.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblHint.Name = "lblHint"
        Me.lblHint.TabIndex = 7
        Me.lblHint.Text = "Password Hint :"
        '
        'txtHint
        '
        Me.txtHint.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHint.BackColor = System.Drawing.SystemColors.Window
        Me.txtHint.Name = "txtHint"
        Me.txtHint.ReadOnly = True
        Me.txtHint.Size = New System.Drawing.Size(300, 21)
        Me.txtHint.TabIndex = 8
        '
        'chkAskPassword
        '
        Me.chkAskPassword.AutoSize = True
        Me.chkAskPassword.Enabled = False
        Me.chkAskPassword.Location = New System.Drawing.Point(18, 134)
        Me.chkAskPassword.Name = "chkAskPassword"
        Me.chkAskPassword.Size = New System.Drawing.Size(400, 16)
        Me.chkAskPassword.TabIndex = 9
        Me.chkAskPassword.Text = "Ask for the password when the data file is opened"
        Me.chkAskPassword.UseVisualStyleBackColor = True
        '
        'chkHidePrivate
        '
        Me.chkHidePrivate.AutoSize = True
        Me.chkHidePrivate.Enabled = False
        Me.chkHidePrivate.Location = New System.Drawing.Point(18, 158)
        Me.chkHidePrivate.Name = "chkHidePrivate"
        Me.chkHidePrivate.Size = New System.Drawing.Size(400, 16)
        Me.chkHidePrivate.TabIndex = 10
        Me.chkHidePrivate.Text = "Hide private items when the data file is opened"
        Me.chkHidePrivate.UseVisualStyleBackColor = True
        '
        'chkEvrJnalPassChk
        '
        Me.chkEvrJnalPassChk.AutoSize = True
        Me.chkEvrJnalPassChk.Enabled = False
        Me.chkEvrJnalPassChk.Location = New System.Drawing.Point(18, 182)
        Me.chkEvrJnalPassChk.Name = "chkEvrJnalPassChk"
        Me.chkEvrJnalPassChk.Size = New System.Drawing.Size(400, 16)
        Me.chkEvrJnalPassChk.TabIndex = 11
        Me.chkEvrJnalPassChk.Text = "Ask for the password each time the journal is opened"
        Me.chkEvrJnalPassChk.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(353, 218)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "OK"
        '
        'frmDBINFO
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(440, 256)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.chkEvrJnalPassChk)
        Me.Controls.Add(Me.chkHidePrivate)
        Me.Controls.Add(Me.chkAskPassword)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDBINFO"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Data File Information"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblFilePath As System.Windows.Forms.Label
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents txtVersion As System.Windows.Forms.TextBox
    Friend WithEvents lblHint As System.Windows.Forms.Label
    Friend WithEvents txtHint As System.Windows.Forms.TextBox
    Friend WithEvents chkAskPassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkHidePrivate As System.Windows.Forms.CheckBox
    Friend WithEvents chkEvrJnalPassChk As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class

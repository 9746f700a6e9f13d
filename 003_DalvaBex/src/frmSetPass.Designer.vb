<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetPass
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
        Me.lblOld = New System.Windows.Forms.Label
        Me.txtOldPass = New System.Windows.Forms.TextBox
        Me.lblNew = New System.Windows.Forms.Label
        Me.txtNewPass = New System.Windows.Forms.TextBox
        Me.lblConfirm = New System.Windows.Forms.Label
        Me.txtCfmPass = New System.Windows.Forms.TextBox
        Me.lblHint = New System.Windows.Forms.Label
        Me.txtHintPass = New System.Windows.Forms.TextBox
        Me.chkAskPassword = New System.Windows.Forms.CheckBox
        Me.chkHidePrivate = New System.Windows.Forms.CheckBox
        Me.chkEvrJnalPassChk = New System.Windows.Forms.CheckBox
        Me.lblDesc = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblOld, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtOldPass, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNew, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNewPass, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblConfirm, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCfmPass, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblHint, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHintPass, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(27, 23)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(357, 120)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblOld
        '
        Me.lblOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOld.AutoSize = True
        Me.lblOld.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblOld.Name = "lblOld"
        Me.lblOld.TabIndex = 1
        Me.lblOld.Text = "Old Password :"
        '
        'txtOldPass
        '
        Me.txtOldPass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOldPass.Name = "txtOldPass"
        Me.txtOldPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPass.Size = New System.Drawing.Size(227, 21)
        Me.txtOldPass.TabIndex = 2
        Me.txtOldPass.UseSystemPasswordChar = True
        '
        'lblNew
        '
        Me.lblNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNew.AutoSize = True
        Me.lblNew.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.TabIndex = 3
        Me.lblNew.Text = "New Password :"
        '
        'txtNewPass
        '
        Me.txtNewPass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewPass.Name = "txtNewPass"
        Me.txtNewPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPass.Size = New System.Drawing.Size(227, 21)
        Me.txtNewPass.TabIndex = 4
        Me.txtNewPass.UseSystemPasswordChar = True
        '
        'lblConfirm
        '
        Me.lblConfirm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblConfirm.AutoSize = True
        Me.lblConfirm.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblConfirm.Name = "lblConfirm"
        Me.lblConfirm.TabIndex = 5
        Me.lblConfirm.Text = "Confirm Password :"
        '
        'txtCfmPass
        '
        Me.txtCfmPass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCfmPass.Name = "txtCfmPass"
        Me.txtCfmPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCfmPass.Size = New System.Drawing.Size(227, 21)
        Me.txtCfmPass.TabIndex = 6
        Me.txtCfmPass.UseSystemPasswordChar = True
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
        'txtHintPass
        '
        Me.txtHintPass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHintPass.Name = "txtHintPass"
        Me.txtHintPass.Size = New System.Drawing.Size(227, 21)
        Me.txtHintPass.TabIndex = 8
        '
        'chkAskPassword
        '
        Me.chkAskPassword.AutoSize = True
        Me.chkAskPassword.Location = New System.Drawing.Point(30, 153)
        Me.chkAskPassword.Name = "chkAskPassword"
        Me.chkAskPassword.Size = New System.Drawing.Size(350, 16)
        Me.chkAskPassword.TabIndex = 9
        Me.chkAskPassword.Text = "Ask for the password when the data file is opened"
        Me.chkAskPassword.UseVisualStyleBackColor = True
        '
        'chkHidePrivate
        '
        Me.chkHidePrivate.AutoSize = True
        Me.chkHidePrivate.Location = New System.Drawing.Point(30, 177)
        Me.chkHidePrivate.Name = "chkHidePrivate"
        Me.chkHidePrivate.Size = New System.Drawing.Size(350, 16)
        Me.chkHidePrivate.TabIndex = 10
        Me.chkHidePrivate.Text = "Hide private items when the data file is opened"
        Me.chkHidePrivate.UseVisualStyleBackColor = True
        '
        'chkEvrJnalPassChk
        '
        Me.chkEvrJnalPassChk.AutoSize = True
        Me.chkEvrJnalPassChk.Location = New System.Drawing.Point(30, 201)
        Me.chkEvrJnalPassChk.Name = "chkEvrJnalPassChk"
        Me.chkEvrJnalPassChk.Size = New System.Drawing.Size(350, 16)
        Me.chkEvrJnalPassChk.TabIndex = 11
        Me.chkEvrJnalPassChk.Text = "Ask for the password each time the journal is opened"
        Me.chkEvrJnalPassChk.UseVisualStyleBackColor = True
        '
        'lblDesc
        '
        Me.lblDesc.Location = New System.Drawing.Point(27, 231)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(357, 48)
        Me.lblDesc.TabIndex = 12
        Me.lblDesc.Text = "Could not access the database if you missing the Password. So, don't forget the pa" & _
            "ssword."
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(228, 287)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(309, 287)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        '
        'frmSetPass
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(411, 325)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.chkEvrJnalPassChk)
        Me.Controls.Add(Me.chkHidePrivate)
        Me.Controls.Add(Me.chkAskPassword)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetPass"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Password"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblOld As System.Windows.Forms.Label
    Friend WithEvents txtOldPass As System.Windows.Forms.TextBox
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents txtNewPass As System.Windows.Forms.TextBox
    Friend WithEvents lblConfirm As System.Windows.Forms.Label
    Friend WithEvents txtCfmPass As System.Windows.Forms.TextBox
    Friend WithEvents lblHint As System.Windows.Forms.Label
    Friend WithEvents txtHintPass As System.Windows.Forms.TextBox
    Friend WithEvents chkAskPassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkHidePrivate As System.Windows.Forms.CheckBox
    Friend WithEvents chkEvrJnalPassChk As System.Windows.Forms.CheckBox
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class

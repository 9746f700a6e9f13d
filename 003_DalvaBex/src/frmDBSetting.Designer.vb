<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDBSetting
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.rdoCreate = New System.Windows.Forms.RadioButton
        Me.rdoOpen = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnl1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnlSetPass = New System.Windows.Forms.Panel
        Me.lblDesc = New System.Windows.Forms.Label
        Me.lblSetPass = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblNew = New System.Windows.Forms.Label
        Me.txtNewPass = New System.Windows.Forms.TextBox
        Me.txtCfmPass = New System.Windows.Forms.TextBox
        Me.lblConfirm = New System.Windows.Forms.Label
        Me.lblHint = New System.Windows.Forms.Label
        Me.txtHintPass = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlSetPass.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "There is no database availabe."
        '
        'rdoCreate
        '
        Me.rdoCreate.AutoSize = True
        Me.rdoCreate.Location = New System.Drawing.Point(38, 20)
        Me.rdoCreate.Name = "rdoCreate"
        Me.rdoCreate.Size = New System.Drawing.Size(147, 16)
        Me.rdoCreate.TabIndex = 1
        Me.rdoCreate.TabStop = True
        Me.rdoCreate.Text = "Create New Database"
        Me.rdoCreate.UseVisualStyleBackColor = True
        '
        'rdoOpen
        '
        Me.rdoOpen.AutoSize = True
        Me.rdoOpen.Location = New System.Drawing.Point(38, 47)
        Me.rdoOpen.Name = "rdoOpen"
        Me.rdoOpen.Size = New System.Drawing.Size(162, 16)
        Me.rdoOpen.TabIndex = 2
        Me.rdoOpen.TabStop = True
        Me.rdoOpen.Text = "Import existing database"
        Me.rdoOpen.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(357, 295)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(92, 25)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = ">"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(461, 64)
        Me.Panel1.TabIndex = 4
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(94, 25)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(106, 18)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "DalvaBex "
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.DalvaBex.My.Resources.Resources.DalvaBex
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(25, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 41)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'pnl1
        '
        Me.pnl1.Controls.Add(Me.GroupBox1)
        Me.pnl1.Controls.Add(Me.Label3)
        Me.pnl1.Controls.Add(Me.Label1)
        Me.pnl1.Location = New System.Drawing.Point(0, 70)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(461, 220)
        Me.pnl1.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoCreate)
        Me.GroupBox1.Controls.Add(Me.rdoOpen)
        Me.GroupBox1.Location = New System.Drawing.Point(33, 98)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(385, 80)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(416, 42)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Label3"
        '
        'pnlSetPass
        '
        Me.pnlSetPass.Controls.Add(Me.lblDesc)
        Me.pnlSetPass.Controls.Add(Me.lblSetPass)
        Me.pnlSetPass.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlSetPass.Location = New System.Drawing.Point(0, 304)
        Me.pnlSetPass.Name = "pnlSetPass"
        Me.pnlSetPass.Size = New System.Drawing.Size(461, 220)
        Me.pnlSetPass.TabIndex = 9
        '
        'lblDesc
        '
        Me.lblDesc.Location = New System.Drawing.Point(43, 130)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(359, 71)
        Me.lblDesc.TabIndex = 23
        Me.lblDesc.Text = "Could not access the database if you missing the Password. So, don't forget the pa" & _
            "ssword."
        '
        'lblSetPass
        '
        Me.lblSetPass.AutoSize = True
        Me.lblSetPass.Location = New System.Drawing.Point(43, 12)
        Me.lblSetPass.Name = "lblSetPass"
        Me.lblSetPass.Size = New System.Drawing.Size(84, 12)
        Me.lblSetPass.TabIndex = 22
        Me.lblSetPass.Text = "Set Password"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblNew, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNewPass, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCfmPass, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblConfirm, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblHint, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHintPass, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(45, 32)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(357, 95)
        Me.TableLayoutPanel1.TabIndex = 21
        '
        'lblNew
        '
        Me.lblNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNew.AutoSize = True
        Me.lblNew.Location = New System.Drawing.Point(21, 6)
        Me.lblNew.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.Size = New System.Drawing.Size(100, 12)
        Me.lblNew.TabIndex = 2
        Me.lblNew.Text = "New Password :"
        '
        'txtNewPass
        '
        Me.txtNewPass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewPass.Location = New System.Drawing.Point(127, 3)
        Me.txtNewPass.Name = "txtNewPass"
        Me.txtNewPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPass.Size = New System.Drawing.Size(227, 21)
        Me.txtNewPass.TabIndex = 4
        Me.txtNewPass.UseSystemPasswordChar = True
        '
        'txtCfmPass
        '
        Me.txtCfmPass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCfmPass.Location = New System.Drawing.Point(127, 33)
        Me.txtCfmPass.Name = "txtCfmPass"
        Me.txtCfmPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCfmPass.Size = New System.Drawing.Size(227, 21)
        Me.txtCfmPass.TabIndex = 5
        Me.txtCfmPass.UseSystemPasswordChar = True
        '
        'lblConfirm
        '
        Me.lblConfirm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblConfirm.AutoSize = True
        Me.lblConfirm.Location = New System.Drawing.Point(3, 36)
        Me.lblConfirm.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblConfirm.Name = "lblConfirm"
        Me.lblConfirm.Size = New System.Drawing.Size(118, 12)
        Me.lblConfirm.TabIndex = 3
        Me.lblConfirm.Text = "Confirm Password :"
        '
        'lblHint
        '
        Me.lblHint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHint.AutoSize = True
        Me.lblHint.Location = New System.Drawing.Point(26, 66)
        Me.lblHint.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblHint.Name = "lblHint"
        Me.lblHint.Size = New System.Drawing.Size(95, 12)
        Me.lblHint.TabIndex = 18
        Me.lblHint.Text = "Password Hint :"
        '
        'txtHintPass
        '
        Me.txtHintPass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHintPass.Location = New System.Drawing.Point(127, 63)
        Me.txtHintPass.Name = "txtHintPass"
        Me.txtHintPass.Size = New System.Drawing.Size(227, 21)
        Me.txtHintPass.TabIndex = 19
        '
        'frmDBSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(461, 332)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pnlSetPass)
        Me.Controls.Add(Me.pnl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDBSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Database Setting"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl1.ResumeLayout(False)
        Me.pnl1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlSetPass.ResumeLayout(False)
        Me.pnlSetPass.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdoCreate As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOpen As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pnl1 As System.Windows.Forms.Panel
    Friend WithEvents pnlSetPass As System.Windows.Forms.Panel
    Friend WithEvents lblSetPass As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents txtNewPass As System.Windows.Forms.TextBox
    Friend WithEvents txtCfmPass As System.Windows.Forms.TextBox
    Friend WithEvents lblConfirm As System.Windows.Forms.Label
    Friend WithEvents lblHint As System.Windows.Forms.Label
    Friend WithEvents txtHintPass As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDesc As System.Windows.Forms.Label
End Class

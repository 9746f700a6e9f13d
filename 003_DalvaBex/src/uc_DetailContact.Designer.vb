<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_DetailContact
    Inherits System.Windows.Forms.UserControl

    'Control은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.TabContact = New System.Windows.Forms.TabPage
        Me.txtDetail = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblCategoryTxt = New System.Windows.Forms.Label
        Me.lblCompanyTxt = New System.Windows.Forms.Label
        Me.lblTitleTxt = New System.Windows.Forms.Label
        Me.lblNameTxt = New System.Windows.Forms.Label
        Me.lblCategory = New System.Windows.Forms.Label
        Me.lblCompany = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbPhoto = New System.Windows.Forms.PictureBox
        Me.lblSNameTxt = New System.Windows.Forms.Label
        Me.TabMemo = New System.Windows.Forms.TabPage
        Me.pnMoveButton = New System.Windows.Forms.Panel
        Me.lblLock = New System.Windows.Forms.Label
        Me.Uc_RichTextbox1 = New DalvaBex.uc_RichTextbox
        Me.tbMain.SuspendLayout()
        Me.TabContact.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pbPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMemo.SuspendLayout()
        Me.pnMoveButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.TabContact)
        Me.tbMain.Controls.Add(Me.TabMemo)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.ItemSize = New System.Drawing.Size(40, 19)
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(322, 346)
        Me.tbMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tbMain.TabIndex = 3
        '
        'TabContact
        '
        Me.TabContact.BackColor = System.Drawing.Color.White
        Me.TabContact.Controls.Add(Me.txtDetail)
        Me.TabContact.Controls.Add(Me.Label1)
        Me.TabContact.Controls.Add(Me.TableLayoutPanel1)
        Me.TabContact.Controls.Add(Me.lblSNameTxt)
        Me.TabContact.Location = New System.Drawing.Point(4, 23)
        Me.TabContact.Name = "TabContact"
        Me.TabContact.Size = New System.Drawing.Size(314, 319)
        Me.TabContact.TabIndex = 0
        Me.TabContact.UseVisualStyleBackColor = True
        '
        'txtDetail
        '
        Me.txtDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDetail.BackColor = System.Drawing.Color.White
        Me.txtDetail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDetail.Location = New System.Drawing.Point(0, 145)
        Me.txtDetail.Multiline = True
        Me.txtDetail.Name = "txtDetail"
        Me.txtDetail.ReadOnly = True
        Me.txtDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDetail.Size = New System.Drawing.Size(309, 171)
        Me.txtDetail.TabIndex = 62
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 1)
        Me.Label1.TabIndex = 7
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCategoryTxt, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCompanyTxt, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitleTxt, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNameTxt, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCategory, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCompany, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitle, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 27)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(309, 111)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'lblCategoryTxt
        '
        Me.lblCategoryTxt.AutoSize = True
        Me.lblCategoryTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCategoryTxt.Location = New System.Drawing.Point(77, 66)
        Me.lblCategoryTxt.Name = "lblCategoryTxt"
        Me.lblCategoryTxt.Size = New System.Drawing.Size(119, 22)
        Me.lblCategoryTxt.TabIndex = 59
        Me.lblCategoryTxt.Text = "Shown Name :"
        Me.lblCategoryTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCompanyTxt
        '
        Me.lblCompanyTxt.AutoSize = True
        Me.lblCompanyTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCompanyTxt.Location = New System.Drawing.Point(77, 44)
        Me.lblCompanyTxt.Name = "lblCompanyTxt"
        Me.lblCompanyTxt.Size = New System.Drawing.Size(119, 22)
        Me.lblCompanyTxt.TabIndex = 58
        Me.lblCompanyTxt.Text = "Shown Name :"
        Me.lblCompanyTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitleTxt
        '
        Me.lblTitleTxt.AutoSize = True
        Me.lblTitleTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitleTxt.Location = New System.Drawing.Point(77, 22)
        Me.lblTitleTxt.Name = "lblTitleTxt"
        Me.lblTitleTxt.Size = New System.Drawing.Size(119, 22)
        Me.lblTitleTxt.TabIndex = 57
        Me.lblTitleTxt.Text = "Shown Name :"
        Me.lblTitleTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNameTxt
        '
        Me.lblNameTxt.AutoSize = True
        Me.lblNameTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNameTxt.Location = New System.Drawing.Point(77, 0)
        Me.lblNameTxt.Name = "lblNameTxt"
        Me.lblNameTxt.Size = New System.Drawing.Size(119, 22)
        Me.lblNameTxt.TabIndex = 56
        Me.lblNameTxt.Text = "Shown Name :"
        Me.lblNameTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCategory
        '
        Me.lblCategory.AutoSize = True
        Me.lblCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCategory.Location = New System.Drawing.Point(3, 66)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(68, 22)
        Me.lblCategory.TabIndex = 54
        Me.lblCategory.Text = "Category :"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCompany.Location = New System.Drawing.Point(3, 44)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(68, 22)
        Me.lblCompany.TabIndex = 53
        Me.lblCompany.Text = "Company :"
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Location = New System.Drawing.Point(3, 22)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(68, 22)
        Me.lblTitle.TabIndex = 52
        Me.lblTitle.Text = "Title :"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Location = New System.Drawing.Point(3, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(68, 22)
        Me.lblName.TabIndex = 51
        Me.lblName.Text = "Name :"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.pbPhoto)
        Me.Panel1.Location = New System.Drawing.Point(202, 3)
        Me.Panel1.Name = "Panel1"
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel1, 5)
        Me.Panel1.Size = New System.Drawing.Size(104, 104)
        Me.Panel1.TabIndex = 49
        '
        'pbPhoto
        '
        Me.pbPhoto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pbPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbPhoto.ErrorImage = Nothing
        Me.pbPhoto.Location = New System.Drawing.Point(2, 2)
        Me.pbPhoto.Name = "pbPhoto"
        Me.pbPhoto.Size = New System.Drawing.Size(100, 100)
        Me.pbPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPhoto.TabIndex = 31
        Me.pbPhoto.TabStop = False
        '
        'lblSNameTxt
        '
        Me.lblSNameTxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSNameTxt.Location = New System.Drawing.Point(5, 6)
        Me.lblSNameTxt.Name = "lblSNameTxt"
        Me.lblSNameTxt.Size = New System.Drawing.Size(306, 19)
        Me.lblSNameTxt.TabIndex = 55
        Me.lblSNameTxt.Text = "Shown Name :"
        Me.lblSNameTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabMemo
        '
        Me.TabMemo.BackColor = System.Drawing.Color.White
        Me.TabMemo.Controls.Add(Me.Uc_RichTextbox1)
        Me.TabMemo.Location = New System.Drawing.Point(4, 23)
        Me.TabMemo.Name = "TabMemo"
        Me.TabMemo.Size = New System.Drawing.Size(314, 319)
        Me.TabMemo.TabIndex = 1
        Me.TabMemo.UseVisualStyleBackColor = True
        '
        'pnMoveButton
        '
        Me.pnMoveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnMoveButton.Controls.Add(Me.lblLock)
        Me.pnMoveButton.Location = New System.Drawing.Point(260, 0)
        Me.pnMoveButton.Name = "pnMoveButton"
        Me.pnMoveButton.Size = New System.Drawing.Size(62, 21)
        Me.pnMoveButton.TabIndex = 83
        '
        'lblLock
        '
        Me.lblLock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLock.Location = New System.Drawing.Point(35, 2)
        Me.lblLock.Name = "lblLock"
        Me.lblLock.Size = New System.Drawing.Size(18, 18)
        Me.lblLock.TabIndex = 60
        Me.lblLock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Uc_RichTextbox1
        '
        Me.Uc_RichTextbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_RichTextbox1.Editable = False
        Me.Uc_RichTextbox1.Location = New System.Drawing.Point(0, 0)
        Me.Uc_RichTextbox1.Name = "Uc_RichTextbox1"
        Me.Uc_RichTextbox1.RTF_String = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset1" & _
            "29 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fi-150\li150\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Uc_RichTextbox1.Size = New System.Drawing.Size(314, 319)
        Me.Uc_RichTextbox1.TabIndex = 0
        Me.Uc_RichTextbox1.TEXT_String = ""
        '
        'uc_DetailContact
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnMoveButton)
        Me.Controls.Add(Me.tbMain)
        Me.Name = "uc_DetailContact"
        Me.Size = New System.Drawing.Size(322, 346)
        Me.tbMain.ResumeLayout(False)
        Me.TabContact.ResumeLayout(False)
        Me.TabContact.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMemo.ResumeLayout(False)
        Me.pnMoveButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents TabContact As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCategoryTxt As System.Windows.Forms.Label
    Friend WithEvents lblCompanyTxt As System.Windows.Forms.Label
    Friend WithEvents lblTitleTxt As System.Windows.Forms.Label
    Friend WithEvents lblNameTxt As System.Windows.Forms.Label
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblSNameTxt As System.Windows.Forms.Label
    Friend WithEvents TabMemo As System.Windows.Forms.TabPage
    Friend WithEvents pnMoveButton As System.Windows.Forms.Panel
    Friend WithEvents lblLock As System.Windows.Forms.Label
    Friend WithEvents txtDetail As System.Windows.Forms.TextBox
    Friend WithEvents Uc_RichTextbox1 As DalvaBex.uc_RichTextbox
End Class

Partial Class frmPopContact
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopContact))
        Me.lblCat = New System.Windows.Forms.Label
        Me.Memo = New System.Windows.Forms.TabPage
        Me.Uc_RichTextbox1 = New DalvaBex.uc_RichTextbox
        Me.lblNote = New System.Windows.Forms.Label
        Me.chkPrivate = New System.Windows.Forms.CheckBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblName = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.General = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.cmbCat = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbPhoto = New System.Windows.Forms.PictureBox
        Me.dtpCreate = New System.Windows.Forms.DateTimePicker
        Me.grpAddress = New System.Windows.Forms.GroupBox
        Me.tbAddress = New System.Windows.Forms.TabControl
        Me.Home = New System.Windows.Forms.TabPage
        Me.txtHomeAdd = New System.Windows.Forms.TextBox
        Me.Company = New System.Windows.Forms.TabPage
        Me.txtCompanyAdd = New System.Windows.Forms.TextBox
        Me.Other = New System.Windows.Forms.TabPage
        Me.txtOtherAdd = New System.Windows.Forms.TextBox
        Me.grpAnn = New System.Windows.Forms.GroupBox
        Me.CDateTextbox4 = New DalvaBex.cDateTextbox
        Me.CDateTextbox3 = New DalvaBex.cDateTextbox
        Me.CDateTextbox2 = New DalvaBex.cDateTextbox
        Me.CDateTextbox1 = New DalvaBex.cDateTextbox
        Me.chkAnn4 = New System.Windows.Forms.CheckBox
        Me.chkAnn3 = New System.Windows.Forms.CheckBox
        Me.chkAnn2 = New System.Windows.Forms.CheckBox
        Me.chkAnn1 = New System.Windows.Forms.CheckBox
        Me.chkAnn4_Cal = New System.Windows.Forms.CheckBox
        Me.chkAnn3_Cal = New System.Windows.Forms.CheckBox
        Me.chkAnn2_Cal = New System.Windows.Forms.CheckBox
        Me.chkAnn1_Cal = New System.Windows.Forms.CheckBox
        Me.chkAnn4_Lun = New System.Windows.Forms.CheckBox
        Me.chkAnn3_Lun = New System.Windows.Forms.CheckBox
        Me.chkAnn2_Lun = New System.Windows.Forms.CheckBox
        Me.chkAnn1_Lun = New System.Windows.Forms.CheckBox
        Me.txtAnn4 = New System.Windows.Forms.TextBox
        Me.txtAnn3 = New System.Windows.Forms.TextBox
        Me.txtAnn1 = New System.Windows.Forms.TextBox
        Me.txtAnn2 = New System.Windows.Forms.TextBox
        Me.grpContInfo = New System.Windows.Forms.GroupBox
        Me.lvCallTitle = New System.Windows.Forms.ListView
        Me.lblDrp2 = New System.Windows.Forms.Label
        Me.lblDrp3 = New System.Windows.Forms.Label
        Me.lblDrp4 = New System.Windows.Forms.Label
        Me.lblDrp5 = New System.Windows.Forms.Label
        Me.lblDrp6 = New System.Windows.Forms.Label
        Me.lblDrp7 = New System.Windows.Forms.Label
        Me.lblDrp8 = New System.Windows.Forms.Label
        Me.lblDrp9 = New System.Windows.Forms.Label
        Me.lblDrp1 = New System.Windows.Forms.Label
        Me.btnCall9 = New System.Windows.Forms.Button
        Me.btnCall8 = New System.Windows.Forms.Button
        Me.btnCall7 = New System.Windows.Forms.Button
        Me.btnCall6 = New System.Windows.Forms.Button
        Me.btnCall5 = New System.Windows.Forms.Button
        Me.btnCall4 = New System.Windows.Forms.Button
        Me.btnCall3 = New System.Windows.Forms.Button
        Me.btnCall2 = New System.Windows.Forms.Button
        Me.txtCall9_No = New System.Windows.Forms.TextBox
        Me.lblCall9_Title = New System.Windows.Forms.Label
        Me.txtCall8_No = New System.Windows.Forms.TextBox
        Me.lblCall8_Title = New System.Windows.Forms.Label
        Me.txtCall7_No = New System.Windows.Forms.TextBox
        Me.lblCall7_Title = New System.Windows.Forms.Label
        Me.btnCall1 = New System.Windows.Forms.Button
        Me.txtCall6_No = New System.Windows.Forms.TextBox
        Me.lblCall5_Title = New System.Windows.Forms.Label
        Me.txtCall4_No = New System.Windows.Forms.TextBox
        Me.txtCall5_No = New System.Windows.Forms.TextBox
        Me.lblCall4_Title = New System.Windows.Forms.Label
        Me.lblCall6_Title = New System.Windows.Forms.Label
        Me.txtCall3_No = New System.Windows.Forms.TextBox
        Me.lblCall2_Title = New System.Windows.Forms.Label
        Me.txtCall1_No = New System.Windows.Forms.TextBox
        Me.txtCall2_No = New System.Windows.Forms.TextBox
        Me.lblCall1_Title = New System.Windows.Forms.Label
        Me.lblCall3_Title = New System.Windows.Forms.Label
        Me.grpName = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmbShowName = New System.Windows.Forms.ComboBox
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.lblPosition = New System.Windows.Forms.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtPosition = New System.Windows.Forms.TextBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.txtName1 = New System.Windows.Forms.TextBox
        Me.txtName2 = New System.Windows.Forms.TextBox
        Me.lblShowName = New System.Windows.Forms.Label
        Me.lblCompany = New System.Windows.Forms.Label
        Me.btnDeletePic = New System.Windows.Forms.Button
        Me.btnAddPic = New System.Windows.Forms.Button
        Me.lblConHeader = New System.Windows.Forms.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Memo.SuspendLayout()
        Me.tbMain.SuspendLayout()
        Me.General.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pbPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAddress.SuspendLayout()
        Me.tbAddress.SuspendLayout()
        Me.Home.SuspendLayout()
        Me.Company.SuspendLayout()
        Me.Other.SuspendLayout()
        Me.grpAnn.SuspendLayout()
        Me.grpContInfo.SuspendLayout()
        Me.grpName.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(49, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(64, 26)
        Me.lblCat.TabIndex = 0
        Me.lblCat.Text = "Category :"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Memo
        '
        Me.Memo.Controls.Add(Me.Uc_RichTextbox1)
        Me.Memo.Controls.Add(Me.lblNote)
        Me.Memo.Location = New System.Drawing.Point(4, 22)
        Me.Memo.Name = "Memo"
        Me.Memo.Padding = New System.Windows.Forms.Padding(3)
        Me.Memo.Size = New System.Drawing.Size(621, 466)
        Me.Memo.TabIndex = 3
        Me.Memo.Text = "Memo"
        Me.Memo.UseVisualStyleBackColor = True
        '
        'Uc_RichTextbox1
        '
        Me.Uc_RichTextbox1.Editable = True
        Me.Uc_RichTextbox1.Location = New System.Drawing.Point(3, 27)
        Me.Uc_RichTextbox1.Name = "Uc_RichTextbox1"
        Me.Uc_RichTextbox1.RTF_String = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharse" & _
            "t129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fi-150\li150\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Uc_RichTextbox1.Size = New System.Drawing.Size(615, 437)
        Me.Uc_RichTextbox1.TabIndex = 23
        Me.Uc_RichTextbox1.TEXT_String = ""
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNote.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNote.Location = New System.Drawing.Point(3, 3)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(615, 22)
        Me.lblNote.TabIndex = 22
        Me.lblNote.Text = "Memo"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkPrivate
        '
        Me.chkPrivate.AutoSize = True
        Me.chkPrivate.Location = New System.Drawing.Point(647, 468)
        Me.chkPrivate.Name = "chkPrivate"
        Me.chkPrivate.Size = New System.Drawing.Size(62, 16)
        Me.chkPrivate.TabIndex = 6
        Me.chkPrivate.Text = "Private"
        Me.chkPrivate.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.Location = New System.Drawing.Point(647, 102)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 30)
        Me.btnDelete.TabIndex = 9
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.Location = New System.Drawing.Point(647, 66)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblName
        '
        Me.lblName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(35, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(47, 26)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name :"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(647, 31)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 30)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.General)
        Me.tbMain.Controls.Add(Me.Memo)
        Me.tbMain.Location = New System.Drawing.Point(12, 5)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(629, 492)
        Me.tbMain.TabIndex = 0
        Me.tbMain.TabStop = False
        '
        'General
        '
        Me.General.Controls.Add(Me.TableLayoutPanel5)
        Me.General.Controls.Add(Me.Panel1)
        Me.General.Controls.Add(Me.dtpCreate)
        Me.General.Controls.Add(Me.grpAddress)
        Me.General.Controls.Add(Me.grpAnn)
        Me.General.Controls.Add(Me.grpContInfo)
        Me.General.Controls.Add(Me.grpName)
        Me.General.Controls.Add(Me.btnDeletePic)
        Me.General.Controls.Add(Me.btnAddPic)
        Me.General.Controls.Add(Me.lblConHeader)
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(621, 466)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel5.Controls.Add(Me.lblCat, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cmbCat, 1, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(213, 27)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(268, 26)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'cmbCat
        '
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(119, 3)
        Me.cmbCat.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(149, 20)
        Me.cmbCat.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pbPhoto)
        Me.Panel1.Location = New System.Drawing.Point(492, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(124, 124)
        Me.Panel1.TabIndex = 46
        '
        'pbPhoto
        '
        Me.pbPhoto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pbPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbPhoto.ErrorImage = Nothing
        Me.pbPhoto.Location = New System.Drawing.Point(2, 2)
        Me.pbPhoto.Name = "pbPhoto"
        Me.pbPhoto.Size = New System.Drawing.Size(120, 120)
        Me.pbPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPhoto.TabIndex = 31
        Me.pbPhoto.TabStop = False
        '
        'dtpCreate
        '
        Me.dtpCreate.CustomFormat = "yyyy-MM-dd dddd"
        Me.dtpCreate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCreate.Location = New System.Drawing.Point(493, 3)
        Me.dtpCreate.Name = "dtpCreate"
        Me.dtpCreate.Size = New System.Drawing.Size(122, 21)
        Me.dtpCreate.TabIndex = 45
        Me.dtpCreate.TabStop = False
        Me.dtpCreate.Value = New Date(2009, 2, 19, 0, 0, 0, 0)
        Me.dtpCreate.Visible = False
        '
        'grpAddress
        '
        Me.grpAddress.Controls.Add(Me.tbAddress)
        Me.grpAddress.Location = New System.Drawing.Point(12, 183)
        Me.grpAddress.Name = "grpAddress"
        Me.grpAddress.Size = New System.Drawing.Size(311, 129)
        Me.grpAddress.TabIndex = 3
        Me.grpAddress.TabStop = False
        Me.grpAddress.Text = "Address"
        '
        'tbAddress
        '
        Me.tbAddress.Controls.Add(Me.Home)
        Me.tbAddress.Controls.Add(Me.Company)
        Me.tbAddress.Controls.Add(Me.Other)
        Me.tbAddress.Location = New System.Drawing.Point(6, 21)
        Me.tbAddress.Name = "tbAddress"
        Me.tbAddress.SelectedIndex = 0
        Me.tbAddress.Size = New System.Drawing.Size(298, 97)
        Me.tbAddress.TabIndex = 0
        '
        'Home
        '
        Me.Home.Controls.Add(Me.txtHomeAdd)
        Me.Home.Location = New System.Drawing.Point(4, 22)
        Me.Home.Name = "Home"
        Me.Home.Padding = New System.Windows.Forms.Padding(3)
        Me.Home.Size = New System.Drawing.Size(290, 71)
        Me.Home.TabIndex = 0
        Me.Home.Text = "Home"
        Me.Home.UseVisualStyleBackColor = True
        '
        'txtHomeAdd
        '
        Me.txtHomeAdd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHomeAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHomeAdd.Location = New System.Drawing.Point(3, 3)
        Me.txtHomeAdd.MaxLength = 255
        Me.txtHomeAdd.Multiline = True
        Me.txtHomeAdd.Name = "txtHomeAdd"
        Me.txtHomeAdd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHomeAdd.Size = New System.Drawing.Size(284, 65)
        Me.txtHomeAdd.TabIndex = 0
        '
        'Company
        '
        Me.Company.Controls.Add(Me.txtCompanyAdd)
        Me.Company.Location = New System.Drawing.Point(4, 22)
        Me.Company.Name = "Company"
        Me.Company.Padding = New System.Windows.Forms.Padding(3)
        Me.Company.Size = New System.Drawing.Size(290, 71)
        Me.Company.TabIndex = 1
        Me.Company.Text = "Company"
        Me.Company.UseVisualStyleBackColor = True
        '
        'txtCompanyAdd
        '
        Me.txtCompanyAdd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCompanyAdd.Location = New System.Drawing.Point(3, 3)
        Me.txtCompanyAdd.MaxLength = 255
        Me.txtCompanyAdd.Multiline = True
        Me.txtCompanyAdd.Name = "txtCompanyAdd"
        Me.txtCompanyAdd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCompanyAdd.Size = New System.Drawing.Size(284, 65)
        Me.txtCompanyAdd.TabIndex = 1
        '
        'Other
        '
        Me.Other.Controls.Add(Me.txtOtherAdd)
        Me.Other.Location = New System.Drawing.Point(4, 22)
        Me.Other.Name = "Other"
        Me.Other.Size = New System.Drawing.Size(290, 71)
        Me.Other.TabIndex = 2
        Me.Other.Text = "Other"
        Me.Other.UseVisualStyleBackColor = True
        '
        'txtOtherAdd
        '
        Me.txtOtherAdd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOtherAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOtherAdd.Location = New System.Drawing.Point(0, 0)
        Me.txtOtherAdd.MaxLength = 255
        Me.txtOtherAdd.Multiline = True
        Me.txtOtherAdd.Name = "txtOtherAdd"
        Me.txtOtherAdd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOtherAdd.Size = New System.Drawing.Size(290, 71)
        Me.txtOtherAdd.TabIndex = 1
        '
        'grpAnn
        '
        Me.grpAnn.Controls.Add(Me.CDateTextbox4)
        Me.grpAnn.Controls.Add(Me.CDateTextbox3)
        Me.grpAnn.Controls.Add(Me.CDateTextbox2)
        Me.grpAnn.Controls.Add(Me.CDateTextbox1)
        Me.grpAnn.Controls.Add(Me.chkAnn4)
        Me.grpAnn.Controls.Add(Me.chkAnn3)
        Me.grpAnn.Controls.Add(Me.chkAnn2)
        Me.grpAnn.Controls.Add(Me.chkAnn1)
        Me.grpAnn.Controls.Add(Me.chkAnn4_Cal)
        Me.grpAnn.Controls.Add(Me.chkAnn3_Cal)
        Me.grpAnn.Controls.Add(Me.chkAnn2_Cal)
        Me.grpAnn.Controls.Add(Me.chkAnn1_Cal)
        Me.grpAnn.Controls.Add(Me.chkAnn4_Lun)
        Me.grpAnn.Controls.Add(Me.chkAnn3_Lun)
        Me.grpAnn.Controls.Add(Me.chkAnn2_Lun)
        Me.grpAnn.Controls.Add(Me.chkAnn1_Lun)
        Me.grpAnn.Controls.Add(Me.txtAnn4)
        Me.grpAnn.Controls.Add(Me.txtAnn3)
        Me.grpAnn.Controls.Add(Me.txtAnn1)
        Me.grpAnn.Controls.Add(Me.txtAnn2)
        Me.grpAnn.Location = New System.Drawing.Point(12, 318)
        Me.grpAnn.Name = "grpAnn"
        Me.grpAnn.Size = New System.Drawing.Size(311, 138)
        Me.grpAnn.TabIndex = 4
        Me.grpAnn.TabStop = False
        Me.grpAnn.Text = "Anniversary"
        '
        'CDateTextbox4
        '
        Me.CDateTextbox4.DateString = ""
        Me.CDateTextbox4.Location = New System.Drawing.Point(116, 107)
        Me.CDateTextbox4.Mask = "0000-00-00"
        Me.CDateTextbox4.Name = "CDateTextbox4"
        Me.CDateTextbox4.Size = New System.Drawing.Size(84, 21)
        Me.CDateTextbox4.TabIndex = 17
        Me.CDateTextbox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CDateTextbox4.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.CDateTextbox4.Visible = False
        '
        'CDateTextbox3
        '
        Me.CDateTextbox3.DateString = ""
        Me.CDateTextbox3.Location = New System.Drawing.Point(116, 81)
        Me.CDateTextbox3.Mask = "0000-00-00"
        Me.CDateTextbox3.Name = "CDateTextbox3"
        Me.CDateTextbox3.Size = New System.Drawing.Size(84, 21)
        Me.CDateTextbox3.TabIndex = 12
        Me.CDateTextbox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CDateTextbox3.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.CDateTextbox3.Visible = False
        '
        'CDateTextbox2
        '
        Me.CDateTextbox2.DateString = ""
        Me.CDateTextbox2.Location = New System.Drawing.Point(116, 51)
        Me.CDateTextbox2.Mask = "0000-00-00"
        Me.CDateTextbox2.Name = "CDateTextbox2"
        Me.CDateTextbox2.Size = New System.Drawing.Size(84, 21)
        Me.CDateTextbox2.TabIndex = 7
        Me.CDateTextbox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CDateTextbox2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.CDateTextbox2.Visible = False
        '
        'CDateTextbox1
        '
        Me.CDateTextbox1.DateString = ""
        Me.CDateTextbox1.Location = New System.Drawing.Point(116, 22)
        Me.CDateTextbox1.Mask = "0000-00-00"
        Me.CDateTextbox1.Name = "CDateTextbox1"
        Me.CDateTextbox1.Size = New System.Drawing.Size(84, 21)
        Me.CDateTextbox1.TabIndex = 2
        Me.CDateTextbox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CDateTextbox1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.CDateTextbox1.Visible = False
        '
        'chkAnn4
        '
        Me.chkAnn4.AutoSize = True
        Me.chkAnn4.Location = New System.Drawing.Point(13, 112)
        Me.chkAnn4.Name = "chkAnn4"
        Me.chkAnn4.Size = New System.Drawing.Size(15, 14)
        Me.chkAnn4.TabIndex = 15
        Me.chkAnn4.UseVisualStyleBackColor = True
        '
        'chkAnn3
        '
        Me.chkAnn3.AutoSize = True
        Me.chkAnn3.Location = New System.Drawing.Point(13, 84)
        Me.chkAnn3.Name = "chkAnn3"
        Me.chkAnn3.Size = New System.Drawing.Size(15, 14)
        Me.chkAnn3.TabIndex = 10
        Me.chkAnn3.UseVisualStyleBackColor = True
        '
        'chkAnn2
        '
        Me.chkAnn2.AutoSize = True
        Me.chkAnn2.Location = New System.Drawing.Point(13, 56)
        Me.chkAnn2.Name = "chkAnn2"
        Me.chkAnn2.Size = New System.Drawing.Size(15, 14)
        Me.chkAnn2.TabIndex = 5
        Me.chkAnn2.UseVisualStyleBackColor = True
        '
        'chkAnn1
        '
        Me.chkAnn1.AutoSize = True
        Me.chkAnn1.Location = New System.Drawing.Point(13, 28)
        Me.chkAnn1.Name = "chkAnn1"
        Me.chkAnn1.Size = New System.Drawing.Size(15, 14)
        Me.chkAnn1.TabIndex = 0
        Me.chkAnn1.UseVisualStyleBackColor = True
        '
        'chkAnn4_Cal
        '
        Me.chkAnn4_Cal.Location = New System.Drawing.Point(263, 104)
        Me.chkAnn4_Cal.Name = "chkAnn4_Cal"
        Me.chkAnn4_Cal.Size = New System.Drawing.Size(37, 26)
        Me.chkAnn4_Cal.TabIndex = 19
        Me.chkAnn4_Cal.UseVisualStyleBackColor = True
        Me.chkAnn4_Cal.Visible = False
        '
        'chkAnn3_Cal
        '
        Me.chkAnn3_Cal.Location = New System.Drawing.Point(263, 76)
        Me.chkAnn3_Cal.Name = "chkAnn3_Cal"
        Me.chkAnn3_Cal.Size = New System.Drawing.Size(37, 26)
        Me.chkAnn3_Cal.TabIndex = 14
        Me.chkAnn3_Cal.UseVisualStyleBackColor = True
        Me.chkAnn3_Cal.Visible = False
        '
        'chkAnn2_Cal
        '
        Me.chkAnn2_Cal.Location = New System.Drawing.Point(263, 50)
        Me.chkAnn2_Cal.Name = "chkAnn2_Cal"
        Me.chkAnn2_Cal.Size = New System.Drawing.Size(37, 26)
        Me.chkAnn2_Cal.TabIndex = 9
        Me.chkAnn2_Cal.UseVisualStyleBackColor = True
        Me.chkAnn2_Cal.Visible = False
        '
        'chkAnn1_Cal
        '
        Me.chkAnn1_Cal.Location = New System.Drawing.Point(263, 22)
        Me.chkAnn1_Cal.Name = "chkAnn1_Cal"
        Me.chkAnn1_Cal.Size = New System.Drawing.Size(37, 26)
        Me.chkAnn1_Cal.TabIndex = 4
        Me.chkAnn1_Cal.UseVisualStyleBackColor = True
        Me.chkAnn1_Cal.Visible = False
        '
        'chkAnn4_Lun
        '
        Me.chkAnn4_Lun.Location = New System.Drawing.Point(219, 104)
        Me.chkAnn4_Lun.Name = "chkAnn4_Lun"
        Me.chkAnn4_Lun.Size = New System.Drawing.Size(37, 26)
        Me.chkAnn4_Lun.TabIndex = 18
        Me.chkAnn4_Lun.UseVisualStyleBackColor = True
        Me.chkAnn4_Lun.Visible = False
        '
        'chkAnn3_Lun
        '
        Me.chkAnn3_Lun.Location = New System.Drawing.Point(219, 76)
        Me.chkAnn3_Lun.Name = "chkAnn3_Lun"
        Me.chkAnn3_Lun.Size = New System.Drawing.Size(37, 26)
        Me.chkAnn3_Lun.TabIndex = 13
        Me.chkAnn3_Lun.UseVisualStyleBackColor = True
        Me.chkAnn3_Lun.Visible = False
        '
        'chkAnn2_Lun
        '
        Me.chkAnn2_Lun.Location = New System.Drawing.Point(219, 50)
        Me.chkAnn2_Lun.Name = "chkAnn2_Lun"
        Me.chkAnn2_Lun.Size = New System.Drawing.Size(37, 26)
        Me.chkAnn2_Lun.TabIndex = 8
        Me.chkAnn2_Lun.UseVisualStyleBackColor = True
        Me.chkAnn2_Lun.Visible = False
        '
        'chkAnn1_Lun
        '
        Me.chkAnn1_Lun.Location = New System.Drawing.Point(219, 22)
        Me.chkAnn1_Lun.Name = "chkAnn1_Lun"
        Me.chkAnn1_Lun.Size = New System.Drawing.Size(37, 26)
        Me.chkAnn1_Lun.TabIndex = 3
        Me.chkAnn1_Lun.UseVisualStyleBackColor = True
        Me.chkAnn1_Lun.Visible = False
        '
        'txtAnn4
        '
        Me.txtAnn4.Enabled = False
        Me.txtAnn4.Location = New System.Drawing.Point(34, 107)
        Me.txtAnn4.MaxLength = 50
        Me.txtAnn4.Name = "txtAnn4"
        Me.txtAnn4.Size = New System.Drawing.Size(76, 21)
        Me.txtAnn4.TabIndex = 16
        '
        'txtAnn3
        '
        Me.txtAnn3.Enabled = False
        Me.txtAnn3.Location = New System.Drawing.Point(34, 79)
        Me.txtAnn3.MaxLength = 50
        Me.txtAnn3.Name = "txtAnn3"
        Me.txtAnn3.Size = New System.Drawing.Size(76, 21)
        Me.txtAnn3.TabIndex = 11
        '
        'txtAnn1
        '
        Me.txtAnn1.Enabled = False
        Me.txtAnn1.Location = New System.Drawing.Point(34, 22)
        Me.txtAnn1.MaxLength = 50
        Me.txtAnn1.Name = "txtAnn1"
        Me.txtAnn1.Size = New System.Drawing.Size(76, 21)
        Me.txtAnn1.TabIndex = 1
        '
        'txtAnn2
        '
        Me.txtAnn2.Enabled = False
        Me.txtAnn2.Location = New System.Drawing.Point(34, 51)
        Me.txtAnn2.MaxLength = 50
        Me.txtAnn2.Name = "txtAnn2"
        Me.txtAnn2.Size = New System.Drawing.Size(76, 21)
        Me.txtAnn2.TabIndex = 6
        '
        'grpContInfo
        '
        Me.grpContInfo.Controls.Add(Me.lvCallTitle)
        Me.grpContInfo.Controls.Add(Me.lblDrp2)
        Me.grpContInfo.Controls.Add(Me.lblDrp3)
        Me.grpContInfo.Controls.Add(Me.lblDrp4)
        Me.grpContInfo.Controls.Add(Me.lblDrp5)
        Me.grpContInfo.Controls.Add(Me.lblDrp6)
        Me.grpContInfo.Controls.Add(Me.lblDrp7)
        Me.grpContInfo.Controls.Add(Me.lblDrp8)
        Me.grpContInfo.Controls.Add(Me.lblDrp9)
        Me.grpContInfo.Controls.Add(Me.lblDrp1)
        Me.grpContInfo.Controls.Add(Me.btnCall9)
        Me.grpContInfo.Controls.Add(Me.btnCall8)
        Me.grpContInfo.Controls.Add(Me.btnCall7)
        Me.grpContInfo.Controls.Add(Me.btnCall6)
        Me.grpContInfo.Controls.Add(Me.btnCall5)
        Me.grpContInfo.Controls.Add(Me.btnCall4)
        Me.grpContInfo.Controls.Add(Me.btnCall3)
        Me.grpContInfo.Controls.Add(Me.btnCall2)
        Me.grpContInfo.Controls.Add(Me.txtCall9_No)
        Me.grpContInfo.Controls.Add(Me.lblCall9_Title)
        Me.grpContInfo.Controls.Add(Me.txtCall8_No)
        Me.grpContInfo.Controls.Add(Me.lblCall8_Title)
        Me.grpContInfo.Controls.Add(Me.txtCall7_No)
        Me.grpContInfo.Controls.Add(Me.lblCall7_Title)
        Me.grpContInfo.Controls.Add(Me.btnCall1)
        Me.grpContInfo.Controls.Add(Me.txtCall6_No)
        Me.grpContInfo.Controls.Add(Me.lblCall5_Title)
        Me.grpContInfo.Controls.Add(Me.txtCall4_No)
        Me.grpContInfo.Controls.Add(Me.txtCall5_No)
        Me.grpContInfo.Controls.Add(Me.lblCall4_Title)
        Me.grpContInfo.Controls.Add(Me.lblCall6_Title)
        Me.grpContInfo.Controls.Add(Me.txtCall3_No)
        Me.grpContInfo.Controls.Add(Me.lblCall2_Title)
        Me.grpContInfo.Controls.Add(Me.txtCall1_No)
        Me.grpContInfo.Controls.Add(Me.txtCall2_No)
        Me.grpContInfo.Controls.Add(Me.lblCall1_Title)
        Me.grpContInfo.Controls.Add(Me.lblCall3_Title)
        Me.grpContInfo.Location = New System.Drawing.Point(329, 183)
        Me.grpContInfo.Name = "grpContInfo"
        Me.grpContInfo.Size = New System.Drawing.Size(286, 273)
        Me.grpContInfo.TabIndex = 5
        Me.grpContInfo.TabStop = False
        Me.grpContInfo.Text = "Contact Info"
        '
        'lvCallTitle
        '
        Me.lvCallTitle.FullRowSelect = True
        Me.lvCallTitle.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvCallTitle.HoverSelection = True
        Me.lvCallTitle.Location = New System.Drawing.Point(96, 124)
        Me.lvCallTitle.MultiSelect = False
        Me.lvCallTitle.Name = "lvCallTitle"
        Me.lvCallTitle.Size = New System.Drawing.Size(78, 145)
        Me.lvCallTitle.TabIndex = 51
        Me.lvCallTitle.UseCompatibleStateImageBehavior = False
        Me.lvCallTitle.View = System.Windows.Forms.View.Details
        Me.lvCallTitle.Visible = False
        '
        'lblDrp2
        '
        Me.lblDrp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDrp2.Image = CType(resources.GetObject("lblDrp2.Image"), System.Drawing.Image)
        Me.lblDrp2.Location = New System.Drawing.Point(78, 52)
        Me.lblDrp2.Name = "lblDrp2"
        Me.lblDrp2.Size = New System.Drawing.Size(12, 12)
        Me.lblDrp2.TabIndex = 82
        '
        'lblDrp3
        '
        Me.lblDrp3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDrp3.Image = CType(resources.GetObject("lblDrp3.Image"), System.Drawing.Image)
        Me.lblDrp3.Location = New System.Drawing.Point(78, 82)
        Me.lblDrp3.Name = "lblDrp3"
        Me.lblDrp3.Size = New System.Drawing.Size(12, 12)
        Me.lblDrp3.TabIndex = 81
        '
        'lblDrp4
        '
        Me.lblDrp4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDrp4.Image = CType(resources.GetObject("lblDrp4.Image"), System.Drawing.Image)
        Me.lblDrp4.Location = New System.Drawing.Point(78, 110)
        Me.lblDrp4.Name = "lblDrp4"
        Me.lblDrp4.Size = New System.Drawing.Size(12, 12)
        Me.lblDrp4.TabIndex = 80
        '
        'lblDrp5
        '
        Me.lblDrp5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDrp5.Image = CType(resources.GetObject("lblDrp5.Image"), System.Drawing.Image)
        Me.lblDrp5.Location = New System.Drawing.Point(78, 136)
        Me.lblDrp5.Name = "lblDrp5"
        Me.lblDrp5.Size = New System.Drawing.Size(12, 12)
        Me.lblDrp5.TabIndex = 79
        '
        'lblDrp6
        '
        Me.lblDrp6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDrp6.Image = CType(resources.GetObject("lblDrp6.Image"), System.Drawing.Image)
        Me.lblDrp6.Location = New System.Drawing.Point(78, 164)
        Me.lblDrp6.Name = "lblDrp6"
        Me.lblDrp6.Size = New System.Drawing.Size(12, 12)
        Me.lblDrp6.TabIndex = 78
        '
        'lblDrp7
        '
        Me.lblDrp7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDrp7.Image = CType(resources.GetObject("lblDrp7.Image"), System.Drawing.Image)
        Me.lblDrp7.Location = New System.Drawing.Point(78, 192)
        Me.lblDrp7.Name = "lblDrp7"
        Me.lblDrp7.Size = New System.Drawing.Size(12, 12)
        Me.lblDrp7.TabIndex = 77
        '
        'lblDrp8
        '
        Me.lblDrp8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDrp8.Image = CType(resources.GetObject("lblDrp8.Image"), System.Drawing.Image)
        Me.lblDrp8.Location = New System.Drawing.Point(78, 220)
        Me.lblDrp8.Name = "lblDrp8"
        Me.lblDrp8.Size = New System.Drawing.Size(12, 12)
        Me.lblDrp8.TabIndex = 76
        '
        'lblDrp9
        '
        Me.lblDrp9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDrp9.Image = CType(resources.GetObject("lblDrp9.Image"), System.Drawing.Image)
        Me.lblDrp9.Location = New System.Drawing.Point(78, 248)
        Me.lblDrp9.Name = "lblDrp9"
        Me.lblDrp9.Size = New System.Drawing.Size(12, 12)
        Me.lblDrp9.TabIndex = 75
        '
        'lblDrp1
        '
        Me.lblDrp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDrp1.Image = CType(resources.GetObject("lblDrp1.Image"), System.Drawing.Image)
        Me.lblDrp1.Location = New System.Drawing.Point(78, 26)
        Me.lblDrp1.Name = "lblDrp1"
        Me.lblDrp1.Size = New System.Drawing.Size(12, 12)
        Me.lblDrp1.TabIndex = 74
        '
        'btnCall9
        '
        Me.btnCall9.Location = New System.Drawing.Point(258, 246)
        Me.btnCall9.Name = "btnCall9"
        Me.btnCall9.Size = New System.Drawing.Size(22, 20)
        Me.btnCall9.TabIndex = 67
        Me.btnCall9.TabStop = False
        Me.btnCall9.UseVisualStyleBackColor = True
        Me.btnCall9.Visible = False
        '
        'btnCall8
        '
        Me.btnCall8.Location = New System.Drawing.Point(258, 218)
        Me.btnCall8.Name = "btnCall8"
        Me.btnCall8.Size = New System.Drawing.Size(22, 20)
        Me.btnCall8.TabIndex = 66
        Me.btnCall8.TabStop = False
        Me.btnCall8.UseVisualStyleBackColor = True
        Me.btnCall8.Visible = False
        '
        'btnCall7
        '
        Me.btnCall7.Location = New System.Drawing.Point(258, 190)
        Me.btnCall7.Name = "btnCall7"
        Me.btnCall7.Size = New System.Drawing.Size(22, 20)
        Me.btnCall7.TabIndex = 65
        Me.btnCall7.TabStop = False
        Me.btnCall7.UseVisualStyleBackColor = True
        Me.btnCall7.Visible = False
        '
        'btnCall6
        '
        Me.btnCall6.Location = New System.Drawing.Point(258, 162)
        Me.btnCall6.Name = "btnCall6"
        Me.btnCall6.Size = New System.Drawing.Size(22, 20)
        Me.btnCall6.TabIndex = 64
        Me.btnCall6.TabStop = False
        Me.btnCall6.UseVisualStyleBackColor = True
        Me.btnCall6.Visible = False
        '
        'btnCall5
        '
        Me.btnCall5.Location = New System.Drawing.Point(258, 134)
        Me.btnCall5.Name = "btnCall5"
        Me.btnCall5.Size = New System.Drawing.Size(22, 20)
        Me.btnCall5.TabIndex = 63
        Me.btnCall5.TabStop = False
        Me.btnCall5.UseVisualStyleBackColor = True
        Me.btnCall5.Visible = False
        '
        'btnCall4
        '
        Me.btnCall4.Location = New System.Drawing.Point(258, 106)
        Me.btnCall4.Name = "btnCall4"
        Me.btnCall4.Size = New System.Drawing.Size(22, 20)
        Me.btnCall4.TabIndex = 62
        Me.btnCall4.TabStop = False
        Me.btnCall4.UseVisualStyleBackColor = True
        Me.btnCall4.Visible = False
        '
        'btnCall3
        '
        Me.btnCall3.Location = New System.Drawing.Point(258, 78)
        Me.btnCall3.Name = "btnCall3"
        Me.btnCall3.Size = New System.Drawing.Size(22, 20)
        Me.btnCall3.TabIndex = 61
        Me.btnCall3.TabStop = False
        Me.btnCall3.UseVisualStyleBackColor = True
        Me.btnCall3.Visible = False
        '
        'btnCall2
        '
        Me.btnCall2.Location = New System.Drawing.Point(258, 50)
        Me.btnCall2.Name = "btnCall2"
        Me.btnCall2.Size = New System.Drawing.Size(22, 20)
        Me.btnCall2.TabIndex = 60
        Me.btnCall2.TabStop = False
        Me.btnCall2.UseVisualStyleBackColor = True
        Me.btnCall2.Visible = False
        '
        'txtCall9_No
        '
        Me.txtCall9_No.Location = New System.Drawing.Point(96, 245)
        Me.txtCall9_No.MaxLength = 100
        Me.txtCall9_No.Name = "txtCall9_No"
        Me.txtCall9_No.Size = New System.Drawing.Size(158, 21)
        Me.txtCall9_No.TabIndex = 8
        '
        'lblCall9_Title
        '
        Me.lblCall9_Title.Location = New System.Drawing.Point(6, 247)
        Me.lblCall9_Title.Name = "lblCall9_Title"
        Me.lblCall9_Title.Size = New System.Drawing.Size(66, 17)
        Me.lblCall9_Title.TabIndex = 58
        Me.lblCall9_Title.Text = "Other"
        Me.lblCall9_Title.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCall8_No
        '
        Me.txtCall8_No.Location = New System.Drawing.Point(96, 217)
        Me.txtCall8_No.MaxLength = 100
        Me.txtCall8_No.Name = "txtCall8_No"
        Me.txtCall8_No.Size = New System.Drawing.Size(158, 21)
        Me.txtCall8_No.TabIndex = 7
        '
        'lblCall8_Title
        '
        Me.lblCall8_Title.Location = New System.Drawing.Point(6, 219)
        Me.lblCall8_Title.Name = "lblCall8_Title"
        Me.lblCall8_Title.Size = New System.Drawing.Size(66, 17)
        Me.lblCall8_Title.TabIndex = 55
        Me.lblCall8_Title.Text = "Other"
        Me.lblCall8_Title.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCall7_No
        '
        Me.txtCall7_No.Location = New System.Drawing.Point(96, 189)
        Me.txtCall7_No.MaxLength = 100
        Me.txtCall7_No.Name = "txtCall7_No"
        Me.txtCall7_No.Size = New System.Drawing.Size(158, 21)
        Me.txtCall7_No.TabIndex = 6
        '
        'lblCall7_Title
        '
        Me.lblCall7_Title.Location = New System.Drawing.Point(6, 191)
        Me.lblCall7_Title.Name = "lblCall7_Title"
        Me.lblCall7_Title.Size = New System.Drawing.Size(66, 17)
        Me.lblCall7_Title.TabIndex = 52
        Me.lblCall7_Title.Text = "Other"
        Me.lblCall7_Title.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCall1
        '
        Me.btnCall1.Location = New System.Drawing.Point(258, 22)
        Me.btnCall1.Name = "btnCall1"
        Me.btnCall1.Size = New System.Drawing.Size(22, 20)
        Me.btnCall1.TabIndex = 44
        Me.btnCall1.TabStop = False
        Me.btnCall1.UseVisualStyleBackColor = True
        Me.btnCall1.Visible = False
        '
        'txtCall6_No
        '
        Me.txtCall6_No.Location = New System.Drawing.Point(96, 161)
        Me.txtCall6_No.MaxLength = 100
        Me.txtCall6_No.Name = "txtCall6_No"
        Me.txtCall6_No.Size = New System.Drawing.Size(158, 21)
        Me.txtCall6_No.TabIndex = 5
        '
        'lblCall5_Title
        '
        Me.lblCall5_Title.Location = New System.Drawing.Point(6, 135)
        Me.lblCall5_Title.Name = "lblCall5_Title"
        Me.lblCall5_Title.Size = New System.Drawing.Size(66, 17)
        Me.lblCall5_Title.TabIndex = 44
        Me.lblCall5_Title.Text = "Fax"
        Me.lblCall5_Title.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCall4_No
        '
        Me.txtCall4_No.Location = New System.Drawing.Point(96, 105)
        Me.txtCall4_No.MaxLength = 100
        Me.txtCall4_No.Name = "txtCall4_No"
        Me.txtCall4_No.Size = New System.Drawing.Size(158, 21)
        Me.txtCall4_No.TabIndex = 3
        '
        'txtCall5_No
        '
        Me.txtCall5_No.Location = New System.Drawing.Point(96, 133)
        Me.txtCall5_No.MaxLength = 100
        Me.txtCall5_No.Name = "txtCall5_No"
        Me.txtCall5_No.Size = New System.Drawing.Size(158, 21)
        Me.txtCall5_No.TabIndex = 4
        '
        'lblCall4_Title
        '
        Me.lblCall4_Title.Location = New System.Drawing.Point(6, 107)
        Me.lblCall4_Title.Name = "lblCall4_Title"
        Me.lblCall4_Title.Size = New System.Drawing.Size(66, 17)
        Me.lblCall4_Title.TabIndex = 40
        Me.lblCall4_Title.Text = "Home"
        Me.lblCall4_Title.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCall6_Title
        '
        Me.lblCall6_Title.Location = New System.Drawing.Point(6, 163)
        Me.lblCall6_Title.Name = "lblCall6_Title"
        Me.lblCall6_Title.Size = New System.Drawing.Size(66, 17)
        Me.lblCall6_Title.TabIndex = 42
        Me.lblCall6_Title.Text = "Other"
        Me.lblCall6_Title.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCall3_No
        '
        Me.txtCall3_No.Location = New System.Drawing.Point(96, 77)
        Me.txtCall3_No.MaxLength = 100
        Me.txtCall3_No.Name = "txtCall3_No"
        Me.txtCall3_No.Size = New System.Drawing.Size(158, 21)
        Me.txtCall3_No.TabIndex = 2
        '
        'lblCall2_Title
        '
        Me.lblCall2_Title.Location = New System.Drawing.Point(6, 51)
        Me.lblCall2_Title.Name = "lblCall2_Title"
        Me.lblCall2_Title.Size = New System.Drawing.Size(66, 17)
        Me.lblCall2_Title.TabIndex = 38
        Me.lblCall2_Title.Text = "Mobile"
        Me.lblCall2_Title.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCall1_No
        '
        Me.txtCall1_No.Location = New System.Drawing.Point(96, 21)
        Me.txtCall1_No.MaxLength = 100
        Me.txtCall1_No.Name = "txtCall1_No"
        Me.txtCall1_No.Size = New System.Drawing.Size(158, 21)
        Me.txtCall1_No.TabIndex = 0
        Me.txtCall1_No.Text = "00700-00-1234-567-8900"
        '
        'txtCall2_No
        '
        Me.txtCall2_No.Location = New System.Drawing.Point(96, 49)
        Me.txtCall2_No.MaxLength = 100
        Me.txtCall2_No.Name = "txtCall2_No"
        Me.txtCall2_No.Size = New System.Drawing.Size(158, 21)
        Me.txtCall2_No.TabIndex = 1
        '
        'lblCall1_Title
        '
        Me.lblCall1_Title.Location = New System.Drawing.Point(6, 23)
        Me.lblCall1_Title.Name = "lblCall1_Title"
        Me.lblCall1_Title.Size = New System.Drawing.Size(66, 17)
        Me.lblCall1_Title.TabIndex = 12
        Me.lblCall1_Title.Text = "p"
        Me.lblCall1_Title.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCall3_Title
        '
        Me.lblCall3_Title.Location = New System.Drawing.Point(6, 79)
        Me.lblCall3_Title.Name = "lblCall3_Title"
        Me.lblCall3_Title.Size = New System.Drawing.Size(66, 17)
        Me.lblCall3_Title.TabIndex = 36
        Me.lblCall3_Title.Text = "Work"
        Me.lblCall3_Title.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpName
        '
        Me.grpName.Controls.Add(Me.TableLayoutPanel1)
        Me.grpName.Location = New System.Drawing.Point(12, 49)
        Me.grpName.Name = "grpName"
        Me.grpName.Size = New System.Drawing.Size(477, 126)
        Me.grpName.TabIndex = 2
        Me.grpName.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmbShowName, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCompany, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPosition, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblShowName, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCompany, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 14)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(461, 105)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'cmbShowName
        '
        Me.cmbShowName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbShowName.FormattingEnabled = True
        Me.cmbShowName.Location = New System.Drawing.Point(85, 81)
        Me.cmbShowName.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.cmbShowName.Name = "cmbShowName"
        Me.cmbShowName.Size = New System.Drawing.Size(376, 20)
        Me.cmbShowName.TabIndex = 3
        '
        'txtCompany
        '
        Me.txtCompany.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompany.Location = New System.Drawing.Point(85, 29)
        Me.txtCompany.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.txtCompany.MaxLength = 100
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(376, 21)
        Me.txtCompany.TabIndex = 1
        '
        'lblPosition
        '
        Me.lblPosition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPosition.AutoSize = True
        Me.lblPosition.Location = New System.Drawing.Point(24, 52)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(58, 26)
        Me.lblPosition.TabIndex = 12
        Me.lblPosition.Text = "Position :"
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lblTitle, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtPosition, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtTitle, 3, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(85, 52)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(376, 26)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(174, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(37, 26)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Title :"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPosition
        '
        Me.txtPosition.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPosition.Location = New System.Drawing.Point(0, 3)
        Me.txtPosition.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.txtPosition.MaxLength = 100
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(161, 21)
        Me.txtPosition.TabIndex = 0
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Location = New System.Drawing.Point(214, 3)
        Me.txtTitle.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.txtTitle.MaxLength = 100
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(162, 21)
        Me.txtTitle.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtName1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtName2, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(85, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(376, 26)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'txtName1
        '
        Me.txtName1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName1.Location = New System.Drawing.Point(0, 3)
        Me.txtName1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.txtName1.MaxLength = 100
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Size = New System.Drawing.Size(183, 21)
        Me.txtName1.TabIndex = 0
        '
        'txtName2
        '
        Me.txtName2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName2.Location = New System.Drawing.Point(193, 3)
        Me.txtName2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.txtName2.MaxLength = 100
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Size = New System.Drawing.Size(183, 21)
        Me.txtName2.TabIndex = 1
        '
        'lblShowName
        '
        Me.lblShowName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShowName.AutoSize = True
        Me.lblShowName.Location = New System.Drawing.Point(3, 78)
        Me.lblShowName.Name = "lblShowName"
        Me.lblShowName.Size = New System.Drawing.Size(79, 27)
        Me.lblShowName.TabIndex = 7
        Me.lblShowName.Text = "Show Name:"
        Me.lblShowName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCompany
        '
        Me.lblCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Location = New System.Drawing.Point(14, 26)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(68, 26)
        Me.lblCompany.TabIndex = 5
        Me.lblCompany.Text = "Company :"
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDeletePic
        '
        Me.btnDeletePic.Location = New System.Drawing.Point(587, 154)
        Me.btnDeletePic.Name = "btnDeletePic"
        Me.btnDeletePic.Size = New System.Drawing.Size(28, 23)
        Me.btnDeletePic.TabIndex = 33
        Me.btnDeletePic.UseVisualStyleBackColor = True
        '
        'btnAddPic
        '
        Me.btnAddPic.Location = New System.Drawing.Point(495, 154)
        Me.btnAddPic.Name = "btnAddPic"
        Me.btnAddPic.Size = New System.Drawing.Size(86, 23)
        Me.btnAddPic.TabIndex = 32
        Me.btnAddPic.UseVisualStyleBackColor = True
        '
        'lblConHeader
        '
        Me.lblConHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblConHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblConHeader.Location = New System.Drawing.Point(3, 3)
        Me.lblConHeader.Name = "lblConHeader"
        Me.lblConHeader.Size = New System.Drawing.Size(615, 22)
        Me.lblConHeader.TabIndex = 0
        Me.lblConHeader.Text = "Contact (Created : 2008-12-23)"
        Me.lblConHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox1, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(95, 21)
        Me.TextBox1.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Location = New System.Drawing.Point(7, 0)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(1, 21)
        Me.TextBox2.TabIndex = 2
        '
        'frmPopContact
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(758, 503)
        Me.Controls.Add(Me.chkPrivate)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopContact"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmContact"
        Me.Memo.ResumeLayout(False)
        Me.tbMain.ResumeLayout(False)
        Me.General.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAddress.ResumeLayout(False)
        Me.tbAddress.ResumeLayout(False)
        Me.Home.ResumeLayout(False)
        Me.Home.PerformLayout()
        Me.Company.ResumeLayout(False)
        Me.Company.PerformLayout()
        Me.Other.ResumeLayout(False)
        Me.Other.PerformLayout()
        Me.grpAnn.ResumeLayout(False)
        Me.grpAnn.PerformLayout()
        Me.grpContInfo.ResumeLayout(False)
        Me.grpContInfo.PerformLayout()
        Me.grpName.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

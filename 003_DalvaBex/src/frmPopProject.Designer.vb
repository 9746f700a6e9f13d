<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopProject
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopProject))
        Dim RLVColumn17 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn10 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn11 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn12 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn13 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn14 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn3 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn4 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn5 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn6 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn7 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn8 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn9 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn10 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn11 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn12 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn13 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn14 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.General = New System.Windows.Forms.TabPage
        Me.Uc_RichTextboxOutcome = New DalvaBex.uc_RichTextbox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.chkAutoCalc = New System.Windows.Forms.CheckBox
        Me.ProcessBar1 = New DalvaBex.uc_ProcessBar
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnColDelete = New System.Windows.Forms.Button
        Me.btnColor = New System.Windows.Forms.Button
        Me.lblColor = New System.Windows.Forms.Label
        Me.lblStatusIcon = New System.Windows.Forms.Label
        Me.cmbStatus = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Uc_ContactListView1 = New DalvaBex.uc_ContactListView
        Me.lblCat = New System.Windows.Forms.Label
        Me.lblDuring = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblProgress = New System.Windows.Forms.Label
        Me.lblContact = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.cmbCat = New System.Windows.Forms.ComboBox
        Me.lblOutcome = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpCreate = New System.Windows.Forms.DateTimePicker
        Me.lblPrjHeader = New System.Windows.Forms.Label
        Me.Note = New System.Windows.Forms.TabPage
        Me.Uc_RichTextboxMemo = New DalvaBex.uc_RichTextbox
        Me.lblNoteHeader = New System.Windows.Forms.Label
        Me.Attach = New System.Windows.Forms.TabPage
        Me.lblAttach = New System.Windows.Forms.Label
        Me.lblAttachHeader = New System.Windows.Forms.Label
        Me.athListPrj = New DalvaBex.uc_AttachedListView
        Me.btnGoToPtj = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.chkPrivate = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.C_UpDownButton1 = New DalvaBex.c_UpDownButton
        Me.RListview1 = New DalvaBex.RListview
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.btnQDelete = New System.Windows.Forms.Button
        Me.txtCollect = New System.Windows.Forms.TextBox
        Me.lblAction = New System.Windows.Forms.Label
        Me.btnQuick = New System.Windows.Forms.Button
        Me.tbMain.SuspendLayout()
        Me.General.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Note.SuspendLayout()
        Me.Attach.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.General)
        Me.tbMain.Controls.Add(Me.Note)
        Me.tbMain.Controls.Add(Me.Attach)
        Me.tbMain.Location = New System.Drawing.Point(5, 3)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(503, 413)
        Me.tbMain.TabIndex = 0
        '
        'General
        '
        Me.General.Controls.Add(Me.Uc_RichTextboxOutcome)
        Me.General.Controls.Add(Me.TableLayoutPanel1)
        Me.General.Controls.Add(Me.lblOutcome)
        Me.General.Controls.Add(Me.Label3)
        Me.General.Controls.Add(Me.dtpCreate)
        Me.General.Controls.Add(Me.lblPrjHeader)
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(495, 387)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'Uc_RichTextboxOutcome
        '
        Me.Uc_RichTextboxOutcome.Editable = True
        Me.Uc_RichTextboxOutcome.Location = New System.Drawing.Point(4, 276)
        Me.Uc_RichTextboxOutcome.Name = "Uc_RichTextboxOutcome"
        Me.Uc_RichTextboxOutcome.RTF_String = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset1" & _
            "29 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fi-150\li150\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Uc_RichTextboxOutcome.Size = New System.Drawing.Size(488, 109)
        Me.Uc_RichTextboxOutcome.TabIndex = 45
        Me.Uc_RichTextboxOutcome.TEXT_String = ""
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Uc_ContactListView1, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCat, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDuring, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblStatus, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProgress, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblContact, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTitle, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCat, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 28)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(482, 212)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.chkAutoCalc)
        Me.Panel4.Controls.Add(Me.ProcessBar1)
        Me.Panel4.Location = New System.Drawing.Point(82, 104)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(320, 26)
        Me.Panel4.TabIndex = 4
        '
        'chkAutoCalc
        '
        Me.chkAutoCalc.AutoSize = True
        Me.chkAutoCalc.Location = New System.Drawing.Point(131, 6)
        Me.chkAutoCalc.Name = "chkAutoCalc"
        Me.chkAutoCalc.Size = New System.Drawing.Size(106, 16)
        Me.chkAutoCalc.TabIndex = 1
        Me.chkAutoCalc.Text = "Auto Calculate"
        Me.chkAutoCalc.UseVisualStyleBackColor = True
        '
        'ProcessBar1
        '
        Me.ProcessBar1.BackColor = System.Drawing.Color.Transparent
        Me.ProcessBar1.BackColorDark = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ProcessBar1.BackColorLight = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ProcessBar1.BarColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ProcessBar1.BorderColor = System.Drawing.Color.Maroon
        Me.ProcessBar1.Current = 0
        Me.ProcessBar1.Cursor = System.Windows.Forms.Cursors.VSplit
        Me.ProcessBar1.LeftSide = 0
        Me.ProcessBar1.Location = New System.Drawing.Point(4, 3)
        Me.ProcessBar1.Maximum = 100.0R
        Me.ProcessBar1.Minimum = 0.0R
        Me.ProcessBar1.Name = "ProcessBar1"
        Me.ProcessBar1.SetByManual = True
        Me.ProcessBar1.Size = New System.Drawing.Size(121, 20)
        Me.ProcessBar1.TabIndex = 0
        Me.ProcessBar1.TopSide = 0
        Me.ProcessBar1.ValueCompleted = 0
        Me.ProcessBar1.ValueTotal = 0
        Me.ProcessBar1.ValueType = DalvaBex.uc_ProcessBar.MyValueType.Percent
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Controls.Add(Me.lblStatusIcon)
        Me.Panel2.Controls.Add(Me.cmbStatus)
        Me.Panel2.Location = New System.Drawing.Point(82, 78)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(396, 26)
        Me.Panel2.TabIndex = 3
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnColDelete, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnColor, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblColor, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(182, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(205, 26)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'btnColDelete
        '
        Me.btnColDelete.Location = New System.Drawing.Point(124, 2)
        Me.btnColDelete.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.btnColDelete.Name = "btnColDelete"
        Me.btnColDelete.Size = New System.Drawing.Size(21, 21)
        Me.btnColDelete.TabIndex = 1
        Me.btnColDelete.UseVisualStyleBackColor = True
        '
        'btnColor
        '
        Me.btnColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColor.ForeColor = System.Drawing.Color.White
        Me.btnColor.Location = New System.Drawing.Point(52, 2)
        Me.btnColor.Margin = New System.Windows.Forms.Padding(3, 2, 1, 1)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(70, 22)
        Me.btnColor.TabIndex = 0
        Me.btnColor.UseVisualStyleBackColor = False
        '
        'lblColor
        '
        Me.lblColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblColor.AutoSize = True
        Me.lblColor.Location = New System.Drawing.Point(3, 0)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(43, 26)
        Me.lblColor.TabIndex = 40
        Me.lblColor.Text = "Color :"
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatusIcon
        '
        Me.lblStatusIcon.Image = CType(resources.GetObject("lblStatusIcon.Image"), System.Drawing.Image)
        Me.lblStatusIcon.Location = New System.Drawing.Point(3, 5)
        Me.lblStatusIcon.Name = "lblStatusIcon"
        Me.lblStatusIcon.Size = New System.Drawing.Size(18, 15)
        Me.lblStatusIcon.TabIndex = 74
        Me.lblStatusIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Location = New System.Drawing.Point(23, 3)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(130, 20)
        Me.cmbStatus.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dtpStart)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dtpEnd)
        Me.Panel1.Location = New System.Drawing.Point(82, 52)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 26)
        Me.Panel1.TabIndex = 2
        '
        'dtpStart
        '
        Me.dtpStart.CustomFormat = "yyyy-MM-dd dddd"
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(3, 3)
        Me.dtpStart.Margin = New System.Windows.Forms.Padding(0)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(180, 21)
        Me.dtpStart.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(193, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 12)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "~"
        '
        'dtpEnd
        '
        Me.dtpEnd.CustomFormat = "yyyy-MM-dd dddd"
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(216, 3)
        Me.dtpEnd.Margin = New System.Windows.Forms.Padding(0)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(180, 21)
        Me.dtpEnd.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(3, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(76, 26)
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "Description :"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Uc_ContactListView1
        '
        Me.Uc_ContactListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_ContactListView1.Location = New System.Drawing.Point(85, 143)
        Me.Uc_ContactListView1.Name = "Uc_ContactListView1"
        Me.Uc_ContactListView1.ShowButton = True
        Me.Uc_ContactListView1.Size = New System.Drawing.Size(394, 66)
        Me.Uc_ContactListView1.TabIndex = 5
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(15, 26)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(64, 26)
        Me.lblCat.TabIndex = 17
        Me.lblCat.Text = "Category :"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDuring
        '
        Me.lblDuring.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDuring.AutoSize = True
        Me.lblDuring.Location = New System.Drawing.Point(30, 52)
        Me.lblDuring.Name = "lblDuring"
        Me.lblDuring.Size = New System.Drawing.Size(49, 26)
        Me.lblDuring.TabIndex = 2
        Me.lblDuring.Text = "During :"
        Me.lblDuring.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(31, 78)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(48, 26)
        Me.lblStatus.TabIndex = 23
        Me.lblStatus.Text = "Status :"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProgress
        '
        Me.lblProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(15, 104)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(64, 26)
        Me.lblProgress.TabIndex = 33
        Me.lblProgress.Text = "Progress :"
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContact
        '
        Me.lblContact.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblContact.AutoSize = True
        Me.lblContact.Location = New System.Drawing.Point(16, 145)
        Me.lblContact.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(63, 12)
        Me.lblContact.TabIndex = 22
        Me.lblContact.Text = "Contacts :"
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(85, 3)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(393, 21)
        Me.txtTitle.TabIndex = 0
        '
        'cmbCat
        '
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(85, 29)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(121, 20)
        Me.cmbCat.TabIndex = 1
        '
        'lblOutcome
        '
        Me.lblOutcome.AutoSize = True
        Me.lblOutcome.Location = New System.Drawing.Point(10, 259)
        Me.lblOutcome.Name = "lblOutcome"
        Me.lblOutcome.Size = New System.Drawing.Size(109, 12)
        Me.lblOutcome.TabIndex = 44
        Me.lblOutcome.Text = "Succeful Outcome"
        Me.lblOutcome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(478, 1)
        Me.Label3.TabIndex = 42
        '
        'dtpCreate
        '
        Me.dtpCreate.CustomFormat = "yyyy-MM-dd dddd"
        Me.dtpCreate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCreate.Location = New System.Drawing.Point(311, 3)
        Me.dtpCreate.Name = "dtpCreate"
        Me.dtpCreate.Size = New System.Drawing.Size(122, 21)
        Me.dtpCreate.TabIndex = 39
        Me.dtpCreate.Value = New Date(2009, 2, 19, 0, 0, 0, 0)
        Me.dtpCreate.Visible = False
        '
        'lblPrjHeader
        '
        Me.lblPrjHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrjHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPrjHeader.Location = New System.Drawing.Point(3, 3)
        Me.lblPrjHeader.Name = "lblPrjHeader"
        Me.lblPrjHeader.Size = New System.Drawing.Size(489, 22)
        Me.lblPrjHeader.TabIndex = 8
        Me.lblPrjHeader.Text = "Project (Created: 2008-12-15)"
        Me.lblPrjHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Note
        '
        Me.Note.Controls.Add(Me.Uc_RichTextboxMemo)
        Me.Note.Controls.Add(Me.lblNoteHeader)
        Me.Note.Location = New System.Drawing.Point(4, 22)
        Me.Note.Name = "Note"
        Me.Note.Padding = New System.Windows.Forms.Padding(3)
        Me.Note.Size = New System.Drawing.Size(495, 387)
        Me.Note.TabIndex = 2
        Me.Note.Text = "Note"
        Me.Note.UseVisualStyleBackColor = True
        '
        'Uc_RichTextboxMemo
        '
        Me.Uc_RichTextboxMemo.Editable = True
        Me.Uc_RichTextboxMemo.Location = New System.Drawing.Point(3, 26)
        Me.Uc_RichTextboxMemo.Name = "Uc_RichTextboxMemo"
        Me.Uc_RichTextboxMemo.RTF_String = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset1" & _
            "29 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fi-150\li150\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Uc_RichTextboxMemo.Size = New System.Drawing.Size(489, 359)
        Me.Uc_RichTextboxMemo.TabIndex = 4
        Me.Uc_RichTextboxMemo.TEXT_String = ""
        '
        'lblNoteHeader
        '
        Me.lblNoteHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNoteHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNoteHeader.Location = New System.Drawing.Point(3, 3)
        Me.lblNoteHeader.Name = "lblNoteHeader"
        Me.lblNoteHeader.Size = New System.Drawing.Size(489, 22)
        Me.lblNoteHeader.TabIndex = 3
        Me.lblNoteHeader.Text = "Note"
        Me.lblNoteHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Attach
        '
        Me.Attach.Controls.Add(Me.lblAttach)
        Me.Attach.Controls.Add(Me.lblAttachHeader)
        Me.Attach.Controls.Add(Me.athListPrj)
        Me.Attach.Location = New System.Drawing.Point(4, 22)
        Me.Attach.Name = "Attach"
        Me.Attach.Padding = New System.Windows.Forms.Padding(3)
        Me.Attach.Size = New System.Drawing.Size(495, 387)
        Me.Attach.TabIndex = 3
        Me.Attach.Text = "Attach"
        Me.Attach.UseVisualStyleBackColor = True
        '
        'lblAttach
        '
        Me.lblAttach.Location = New System.Drawing.Point(6, 29)
        Me.lblAttach.Name = "lblAttach"
        Me.lblAttach.Size = New System.Drawing.Size(424, 17)
        Me.lblAttach.TabIndex = 24
        Me.lblAttach.Text = "Label1"
        Me.lblAttach.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAttachHeader
        '
        Me.lblAttachHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblAttachHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAttachHeader.Location = New System.Drawing.Point(3, 3)
        Me.lblAttachHeader.Name = "lblAttachHeader"
        Me.lblAttachHeader.Size = New System.Drawing.Size(489, 22)
        Me.lblAttachHeader.TabIndex = 22
        Me.lblAttachHeader.Text = "Attachment"
        Me.lblAttachHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'athListPrj
        '
        Me.athListPrj.ItemText = "Item"
        Me.athListPrj.Location = New System.Drawing.Point(6, 50)
        Me.athListPrj.Name = "athListPrj"
        Me.athListPrj.PathText = "Location"
        Me.athListPrj.ShowButton = True
        Me.athListPrj.ShowListHeader = True
        Me.athListPrj.Size = New System.Drawing.Size(486, 332)
        Me.athListPrj.TabIndex = 23
        Me.athListPrj.Tag = ""
        '
        'btnGoToPtj
        '
        Me.btnGoToPtj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoToPtj.Location = New System.Drawing.Point(838, 150)
        Me.btnGoToPtj.Name = "btnGoToPtj"
        Me.btnGoToPtj.Size = New System.Drawing.Size(100, 30)
        Me.btnGoToPtj.TabIndex = 9
        Me.btnGoToPtj.Text = "Move To..."
        Me.btnGoToPtj.UseVisualStyleBackColor = True
        Me.btnGoToPtj.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(838, 97)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 30)
        Me.btnDelete.TabIndex = 8
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(838, 61)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(838, 24)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 30)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'chkPrivate
        '
        Me.chkPrivate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPrivate.AutoSize = True
        Me.chkPrivate.Location = New System.Drawing.Point(838, 380)
        Me.chkPrivate.Name = "chkPrivate"
        Me.chkPrivate.Size = New System.Drawing.Size(62, 16)
        Me.chkPrivate.TabIndex = 5
        Me.chkPrivate.Text = "Private"
        Me.chkPrivate.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel3.Location = New System.Drawing.Point(514, 49)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(308, 20)
        Me.Panel3.TabIndex = 3
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.C_UpDownButton1, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(308, 20)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 20)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Next Action Outliner"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C_UpDownButton1
        '
        Me.C_UpDownButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_UpDownButton1.BackColor = System.Drawing.Color.Transparent
        Me.C_UpDownButton1.Location = New System.Drawing.Point(243, 2)
        Me.C_UpDownButton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.C_UpDownButton1.MyRListview = Me.RListview1
        Me.C_UpDownButton1.Name = "C_UpDownButton1"
        Me.C_UpDownButton1.Size = New System.Drawing.Size(62, 16)
        Me.C_UpDownButton1.TabIndex = 83
        '
        'RListview1
        '
        Me.RListview1.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListview1.AlternatingColors = True
        Me.RListview1.CMenuType = DalvaBex.RListview.ContextMenuType.[None]
        RLVColumn17.EmbeddedControlTemplateType = Nothing
        RLVColumn17.ImageIndex = -1
        RLVColumn17.Name = "IDNo"
        RLVColumn17.Text = "IDNo"
        RLVColumn17.Visible = False
        RLVColumn17.Width = 0
        RLVColumn2.EmbeddedControlTemplateType = Nothing
        RLVColumn2.ImageIndex = -1
        RLVColumn2.Name = "Project"
        RLVColumn2.Text = "Project"
        RLVColumn2.Width = 80
        RLVColumn3.CheckBoxes = True
        RLVColumn3.EmbeddedControlTemplateType = Nothing
        RLVColumn3.ImageIndex = -1
        RLVColumn3.Name = "Action"
        RLVColumn3.Text = "Action"
        RLVColumn3.Width = 0
        RLVColumn4.EmbeddedControlTemplateType = Nothing
        RLVColumn4.ImageIndex = -1
        RLVColumn4.Name = "DueC"
        RLVColumn4.Text = "DueC"
        RLVColumn4.Visible = False
        RLVColumn4.Width = 0
        RLVColumn5.EmbeddedControlTemplateType = Nothing
        RLVColumn5.ImageIndex = -1
        RLVColumn5.Name = "Due"
        RLVColumn5.Text = "Due"
        RLVColumn5.Width = 84
        RLVColumn6.EmbeddedControlTemplateType = Nothing
        RLVColumn6.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn6.ImageIndex = 26
        RLVColumn6.Name = "Memo"
        RLVColumn6.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn6.Text = "Memo"
        RLVColumn6.Width = 22
        RLVColumn7.EmbeddedControlTemplateType = Nothing
        RLVColumn7.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn7.ImageIndex = 27
        RLVColumn7.Name = "ChkLst"
        RLVColumn7.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn7.Text = "ChkLst"
        RLVColumn7.Width = 22
        RLVColumn8.EmbeddedControlTemplateType = Nothing
        RLVColumn8.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn8.ImageIndex = 14
        RLVColumn8.Name = "icoContact"
        RLVColumn8.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn8.Text = "icoContact"
        RLVColumn8.Width = 22
        RLVColumn9.EmbeddedControlTemplateType = Nothing
        RLVColumn9.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn9.ImageIndex = 19
        RLVColumn9.Name = "icoAttach"
        RLVColumn9.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn9.Text = "icoAttach"
        RLVColumn9.Width = 22
        RLVColumn10.EmbeddedControlTemplateType = Nothing
        RLVColumn10.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn10.ImageIndex = 10
        RLVColumn10.Name = "icoWait"
        RLVColumn10.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn10.Text = "icoWait"
        RLVColumn10.Width = 22
        RLVColumn11.EmbeddedControlTemplateType = Nothing
        RLVColumn11.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn11.ImageIndex = 28
        RLVColumn11.Name = "icoProject"
        RLVColumn11.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn11.Text = "icoProject"
        RLVColumn11.Width = 22
        RLVColumn12.EmbeddedControlTemplateType = Nothing
        RLVColumn12.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn12.ImageIndex = 17
        RLVColumn12.Name = "icoPrivate"
        RLVColumn12.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn12.Text = "icoPrivate"
        RLVColumn12.Width = 22
        RLVColumn13.EmbeddedControlTemplateType = Nothing
        RLVColumn13.ImageIndex = -1
        RLVColumn13.Name = "Context"
        RLVColumn13.Text = "Context"
        RLVColumn13.Width = 80
        RLVColumn14.EmbeddedControlTemplateType = Nothing
        RLVColumn14.ImageIndex = -1
        RLVColumn14.Name = "Category"
        RLVColumn14.Text = "Category"
        RLVColumn14.Width = 80
        Me.RListview1.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn17, RLVColumn2, RLVColumn3, RLVColumn4, RLVColumn5, RLVColumn6, RLVColumn7, RLVColumn8, RLVColumn9, RLVColumn10, RLVColumn11, RLVColumn12, RLVColumn13, RLVColumn14})
        Me.RListview1.DataMember = Nothing
        Me.RListview1.DataSource = Nothing
        Me.RListview1.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.RListview1.DrawSortArrows = False
        Me.RListview1.DrawToEnd = True
        Me.RListview1.HorizontalGridLineSize = 0
        Me.RListview1.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.RListview1.ItemHeight = 20
        Me.RListview1.ItemType = DalvaBex.RListview.MyListType.Action
        Me.RListview1.Location = New System.Drawing.Point(514, 69)
        Me.RListview1.MultiSelect = True
        Me.RListview1.Name = "RListview1"
        Me.RListview1.SelectedItemTypeNo = "None"
        Me.RListview1.SelectedTextColor = System.Drawing.Color.White
        Me.RListview1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListview1.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.ShadedNone
        Me.RListview1.ShowFocusRect = False
        Me.RListview1.ShowPrjLinkOnActEdit = False
        Me.RListview1.Size = New System.Drawing.Size(308, 343)
        Me.RListview1.TabIndex = 4
        Me.RListview1.Text = "RListview1"
        Me.RListview1.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListview1.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.RListview1.VerticalGridLineSize = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.ColumnCount = 5
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel5.Controls.Add(Me.btnQDelete, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtCollect, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblAction, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnQuick, 3, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(513, 24)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(309, 24)
        Me.TableLayoutPanel5.TabIndex = 2
        '
        'btnQDelete
        '
        Me.btnQDelete.Location = New System.Drawing.Point(285, 0)
        Me.btnQDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnQDelete.Name = "btnQDelete"
        Me.btnQDelete.Size = New System.Drawing.Size(24, 24)
        Me.btnQDelete.TabIndex = 10
        Me.btnQDelete.UseVisualStyleBackColor = True
        '
        'txtCollect
        '
        Me.txtCollect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCollect.Location = New System.Drawing.Point(80, 0)
        Me.txtCollect.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCollect.Name = "txtCollect"
        Me.txtCollect.Size = New System.Drawing.Size(176, 21)
        Me.txtCollect.TabIndex = 1
        '
        'lblAction
        '
        Me.lblAction.AutoSize = True
        Me.lblAction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAction.Location = New System.Drawing.Point(3, 0)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Size = New System.Drawing.Size(74, 24)
        Me.lblAction.TabIndex = 0
        Me.lblAction.Text = "Next Action:"
        Me.lblAction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnQuick
        '
        Me.btnQuick.Location = New System.Drawing.Point(261, 0)
        Me.btnQuick.Margin = New System.Windows.Forms.Padding(0)
        Me.btnQuick.Name = "btnQuick"
        Me.btnQuick.Size = New System.Drawing.Size(24, 24)
        Me.btnQuick.TabIndex = 2
        Me.btnQuick.UseVisualStyleBackColor = True
        '
        'frmPopProject
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(950, 420)
        Me.Controls.Add(Me.TableLayoutPanel5)
        Me.Controls.Add(Me.chkPrivate)
        Me.Controls.Add(Me.btnGoToPtj)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.RListview1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.tbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopProject"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmProjectPop"
        Me.tbMain.ResumeLayout(False)
        Me.General.ResumeLayout(False)
        Me.General.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Note.ResumeLayout(False)
        Me.Attach.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblDuring As System.Windows.Forms.Label
    Friend WithEvents lblPrjHeader As System.Windows.Forms.Label
    Friend WithEvents Note As System.Windows.Forms.TabPage
    Friend WithEvents lblNoteHeader As System.Windows.Forms.Label
    Friend WithEvents Attach As System.Windows.Forms.TabPage
    Friend WithEvents lblAttachHeader As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents ProcessBar1 As DalvaBex.uc_ProcessBar
    Friend WithEvents chkAutoCalc As System.Windows.Forms.CheckBox
    Friend WithEvents Uc_ContactListView1 As DalvaBex.uc_ContactListView
    Friend WithEvents athListPrj As DalvaBex.uc_AttachedListView
    Friend WithEvents dtpCreate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents lblAttach As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnGoToPtj As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents chkPrivate As System.Windows.Forms.CheckBox
    Friend WithEvents RListview1 As DalvaBex.RListview
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblOutcome As System.Windows.Forms.Label
    Friend WithEvents lblStatusIcon As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnColDelete As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtCollect As System.Windows.Forms.TextBox
    Friend WithEvents lblAction As System.Windows.Forms.Label
    Friend WithEvents btnQuick As System.Windows.Forms.Button
    Friend WithEvents C_UpDownButton1 As DalvaBex.c_UpDownButton
    Friend WithEvents btnQDelete As System.Windows.Forms.Button
    Friend WithEvents Uc_RichTextboxOutcome As DalvaBex.uc_RichTextbox
    Friend WithEvents Uc_RichTextboxMemo As DalvaBex.uc_RichTextbox
End Class

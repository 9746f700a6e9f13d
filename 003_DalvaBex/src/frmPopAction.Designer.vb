<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopAction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopAction))
        Me.tbMain = New System.Windows.Forms.TabControl()
        Me.General = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RPanel2 = New DalvaBex.RPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.dtpWFTime = New System.Windows.Forms.DateTimePicker()
        Me.rdoWFUntimed = New System.Windows.Forms.RadioButton()
        Me.btnWFTime = New System.Windows.Forms.Button()
        Me.rdoWFTimed = New System.Windows.Forms.RadioButton()
        Me.lblWFTitle = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.dtpWFDate = New System.Windows.Forms.DateTimePicker()
        Me.lblWFLater = New System.Windows.Forms.Label()
        Me.nudDays = New System.Windows.Forms.NumericUpDown()
        Me.chkWFComplete = New System.Windows.Forms.CheckBox()
        Me.txtWFTitle = New System.Windows.Forms.TextBox()
        Me.lblWFDate = New System.Windows.Forms.Label()
        Me.lblWFTime = New System.Windows.Forms.Label()
        Me.dtpCreate = New System.Windows.Forms.DateTimePicker()
        Me.RPanel1 = New DalvaBex.RPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.llblPrj = New System.Windows.Forms.LinkLabel()
        Me.btnAddPrj = New System.Windows.Forms.Button()
        Me.btnDelPrj = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbCat = New System.Windows.Forms.ComboBox()
        Me.lblContext = New System.Windows.Forms.Label()
        Me.cmbContext = New System.Windows.Forms.ComboBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblCat = New System.Windows.Forms.Label()
        Me.Uc_ContactListView1 = New uc_ContactListView()
        Me.lblDateDue = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.chkAlarm = New System.Windows.Forms.CheckBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnTime = New System.Windows.Forms.Button()
        Me.rdoTimed = New System.Windows.Forms.RadioButton()
        Me.rdoUntimed = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.dtpTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnDayNext = New System.Windows.Forms.Button()
        Me.btnDayPrevious = New System.Windows.Forms.Button()
        Me.btnToday = New System.Windows.Forms.Button()
        Me.rdoUndated = New System.Windows.Forms.RadioButton()
        Me.rdoDated = New System.Windows.Forms.RadioButton()
        Me.dtpDue = New System.Windows.Forms.DateTimePicker()
        Me.pnAlarm = New System.Windows.Forms.Panel()
        Me.btnAlarmTime = New System.Windows.Forms.Button()
        Me.dtpAlarmDate = New System.Windows.Forms.DateTimePicker()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.cmbSound = New System.Windows.Forms.ComboBox()
        Me.dtpAlarmTime = New System.Windows.Forms.DateTimePicker()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblActHeader = New System.Windows.Forms.Label()
        Me.chkWFor = New System.Windows.Forms.CheckBox()
        Me.Repeat = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkRepeat = New System.Windows.Forms.CheckBox()
        Me.grpRepeat = New System.Windows.Forms.GroupBox()
        Me.lblRepEndDate = New System.Windows.Forms.Label()
        Me.chkAddNo = New System.Windows.Forms.CheckBox()
        Me.grpRepeatType = New System.Windows.Forms.GroupBox()
        Me.rdoRep4 = New System.Windows.Forms.RadioButton()
        Me.rdoRep3 = New System.Windows.Forms.RadioButton()
        Me.rdoRep2 = New System.Windows.Forms.RadioButton()
        Me.rdoRep1 = New System.Windows.Forms.RadioButton()
        Me.calRepEndDate = New System.Windows.Forms.MonthCalendar()
        Me.lblRepAction = New System.Windows.Forms.Label()
        Me.lvRepeat = New System.Windows.Forms.ListView()
        Me.lblRepeatUntil = New System.Windows.Forms.Label()
        Me.lblRepeat = New System.Windows.Forms.Label()
        Me.Note = New System.Windows.Forms.TabPage()
        Me.Uc_RichTextbox1 = New uc_RichTextbox()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.ChkList = New System.Windows.Forms.TabPage()
        Me.Uc_ChkList = New uc_CheckList()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Attach = New System.Windows.Forms.TabPage()
        Me.lblPrjAttach = New System.Windows.Forms.Label()
        Me.lblActAttach = New System.Windows.Forms.Label()
        Me.lblAttach = New System.Windows.Forms.Label()
        Me.athListPrj = New uc_AttachedListView()
        Me.athListAct = New uc_AttachedListView()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.chkComplete = New System.Windows.Forms.CheckBox()
        Me.chkPrivate = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblPrivateIcon = New System.Windows.Forms.Label()
        Me.lblRepeatIcon = New System.Windows.Forms.Label()
        Me.lblAlarmIcon = New System.Windows.Forms.Label()
        Me.tbMain.SuspendLayout()
        Me.General.SuspendLayout()
        Me.RPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.nudDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnAlarm.SuspendLayout()
        Me.Repeat.SuspendLayout()
        Me.grpRepeat.SuspendLayout()
        Me.grpRepeatType.SuspendLayout()
        Me.Note.SuspendLayout()
        Me.ChkList.SuspendLayout()
        Me.Attach.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.General)
        Me.tbMain.Controls.Add(Me.Repeat)
        Me.tbMain.Controls.Add(Me.Note)
        Me.tbMain.Controls.Add(Me.ChkList)
        Me.tbMain.Controls.Add(Me.Attach)
        Me.tbMain.Location = New System.Drawing.Point(12, 2)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(490, 457)
        Me.tbMain.TabIndex = 0
        '
        'General
        '
        Me.General.Controls.Add(Me.Label1)
        Me.General.Controls.Add(Me.RPanel2)
        Me.General.Controls.Add(Me.dtpCreate)
        Me.General.Controls.Add(Me.RPanel1)
        Me.General.Controls.Add(Me.lblActHeader)
        Me.General.Controls.Add(Me.chkWFor)
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(482, 431)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(4, 286)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 19)
        Me.Label1.TabIndex = 76
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RPanel2
        '
        Me.RPanel2.BackColor = System.Drawing.Color.White
        Me.RPanel2.BackColor2 = System.Drawing.Color.White
        Me.RPanel2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RPanel2.BorderSize = 2
        Me.RPanel2.Controls.Add(Me.TableLayoutPanel3)
        Me.RPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RPanel2.Location = New System.Drawing.Point(3, 309)
        Me.RPanel2.Name = "RPanel2"
        Me.RPanel2.Padding = New System.Windows.Forms.Padding(0, 2, 2, 2)
        Me.RPanel2.Size = New System.Drawing.Size(476, 120)
        Me.RPanel2.TabIndex = 1
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel6, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblWFTitle, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel5, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.chkWFComplete, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtWFTitle, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblWFDate, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblWFTime, 0, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(474, 116)
        Me.TableLayoutPanel3.TabIndex = 9
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.dtpWFTime)
        Me.Panel6.Controls.Add(Me.rdoWFUntimed)
        Me.Panel6.Controls.Add(Me.btnWFTime)
        Me.Panel6.Controls.Add(Me.rdoWFTimed)
        Me.Panel6.Location = New System.Drawing.Point(82, 58)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(367, 26)
        Me.Panel6.TabIndex = 2
        '
        'dtpWFTime
        '
        Me.dtpWFTime.CustomFormat = "hh:mm tt"
        Me.dtpWFTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWFTime.Location = New System.Drawing.Point(24, 3)
        Me.dtpWFTime.Name = "dtpWFTime"
        Me.dtpWFTime.ShowUpDown = True
        Me.dtpWFTime.Size = New System.Drawing.Size(90, 21)
        Me.dtpWFTime.TabIndex = 1
        Me.dtpWFTime.Value = New Date(2009, 2, 24, 9, 0, 0, 0)
        '
        'rdoWFUntimed
        '
        Me.rdoWFUntimed.AutoSize = True
        Me.rdoWFUntimed.Location = New System.Drawing.Point(181, 5)
        Me.rdoWFUntimed.Name = "rdoWFUntimed"
        Me.rdoWFUntimed.Size = New System.Drawing.Size(72, 16)
        Me.rdoWFUntimed.TabIndex = 3
        Me.rdoWFUntimed.Text = "No Time"
        Me.rdoWFUntimed.UseVisualStyleBackColor = True
        '
        'btnWFTime
        '
        Me.btnWFTime.Image = My.Resources.Resources.Clock
        Me.btnWFTime.Location = New System.Drawing.Point(116, 1)
        Me.btnWFTime.Name = "btnWFTime"
        Me.btnWFTime.Size = New System.Drawing.Size(24, 24)
        Me.btnWFTime.TabIndex = 2
        Me.btnWFTime.UseVisualStyleBackColor = True
        '
        'rdoWFTimed
        '
        Me.rdoWFTimed.AutoSize = True
        Me.rdoWFTimed.Checked = True
        Me.rdoWFTimed.Location = New System.Drawing.Point(5, 6)
        Me.rdoWFTimed.Name = "rdoWFTimed"
        Me.rdoWFTimed.Size = New System.Drawing.Size(14, 13)
        Me.rdoWFTimed.TabIndex = 0
        Me.rdoWFTimed.TabStop = True
        Me.rdoWFTimed.UseVisualStyleBackColor = True
        '
        'lblWFTitle
        '
        Me.lblWFTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWFTitle.AutoSize = True
        Me.lblWFTitle.Location = New System.Drawing.Point(3, 0)
        Me.lblWFTitle.Name = "lblWFTitle"
        Me.lblWFTitle.Size = New System.Drawing.Size(76, 29)
        Me.lblWFTitle.TabIndex = 22
        Me.lblWFTitle.Text = "Description :"
        Me.lblWFTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.dtpWFDate)
        Me.Panel5.Controls.Add(Me.lblWFLater)
        Me.Panel5.Controls.Add(Me.nudDays)
        Me.Panel5.Location = New System.Drawing.Point(82, 29)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(367, 26)
        Me.Panel5.TabIndex = 1
        '
        'dtpWFDate
        '
        Me.dtpWFDate.CustomFormat = "yyyy-MM-dd dddd"
        Me.dtpWFDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWFDate.Location = New System.Drawing.Point(3, 3)
        Me.dtpWFDate.Name = "dtpWFDate"
        Me.dtpWFDate.Size = New System.Drawing.Size(186, 21)
        Me.dtpWFDate.TabIndex = 0
        '
        'lblWFLater
        '
        Me.lblWFLater.AutoSize = True
        Me.lblWFLater.Location = New System.Drawing.Point(251, 6)
        Me.lblWFLater.Name = "lblWFLater"
        Me.lblWFLater.Size = New System.Drawing.Size(71, 12)
        Me.lblWFLater.TabIndex = 29
        Me.lblWFLater.Text = "day(s) later"
        Me.lblWFLater.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudDays
        '
        Me.nudDays.Location = New System.Drawing.Point(195, 3)
        Me.nudDays.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nudDays.Name = "nudDays"
        Me.nudDays.Size = New System.Drawing.Size(49, 21)
        Me.nudDays.TabIndex = 1
        Me.nudDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudDays.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkWFComplete
        '
        Me.chkWFComplete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkWFComplete.AutoSize = True
        Me.chkWFComplete.Location = New System.Drawing.Point(85, 90)
        Me.chkWFComplete.Name = "chkWFComplete"
        Me.chkWFComplete.Size = New System.Drawing.Size(78, 23)
        Me.chkWFComplete.TabIndex = 3
        Me.chkWFComplete.Text = "Complete"
        Me.chkWFComplete.UseVisualStyleBackColor = True
        '
        'txtWFTitle
        '
        Me.txtWFTitle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWFTitle.Location = New System.Drawing.Point(85, 3)
        Me.txtWFTitle.Name = "txtWFTitle"
        Me.txtWFTitle.Size = New System.Drawing.Size(386, 21)
        Me.txtWFTitle.TabIndex = 0
        '
        'lblWFDate
        '
        Me.lblWFDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWFDate.AutoSize = True
        Me.lblWFDate.Location = New System.Drawing.Point(41, 29)
        Me.lblWFDate.Name = "lblWFDate"
        Me.lblWFDate.Size = New System.Drawing.Size(38, 29)
        Me.lblWFDate.TabIndex = 15
        Me.lblWFDate.Text = "Date :"
        Me.lblWFDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWFTime
        '
        Me.lblWFTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWFTime.AutoSize = True
        Me.lblWFTime.Location = New System.Drawing.Point(37, 58)
        Me.lblWFTime.Name = "lblWFTime"
        Me.lblWFTime.Size = New System.Drawing.Size(42, 29)
        Me.lblWFTime.TabIndex = 16
        Me.lblWFTime.Text = "Time :"
        Me.lblWFTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpCreate
        '
        Me.dtpCreate.CustomFormat = "yyyy-MM-dd dddd"
        Me.dtpCreate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCreate.Location = New System.Drawing.Point(354, 3)
        Me.dtpCreate.Name = "dtpCreate"
        Me.dtpCreate.Size = New System.Drawing.Size(122, 21)
        Me.dtpCreate.TabIndex = 35
        Me.dtpCreate.Value = New Date(2009, 2, 19, 0, 0, 0, 0)
        Me.dtpCreate.Visible = False
        '
        'RPanel1
        '
        Me.RPanel1.BackColor = System.Drawing.Color.White
        Me.RPanel1.BackColor2 = System.Drawing.Color.White
        Me.RPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RPanel1.BorderSize = 2
        Me.RPanel1.Controls.Add(Me.TableLayoutPanel1)
        Me.RPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RPanel1.Location = New System.Drawing.Point(3, 29)
        Me.RPanel1.Name = "RPanel1"
        Me.RPanel1.Padding = New System.Windows.Forms.Padding(0, 2, 2, 2)
        Me.RPanel1.Size = New System.Drawing.Size(476, 254)
        Me.RPanel1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCat, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Uc_ContactListView1, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDateDue, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTime, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkAlarm, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTitle, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.pnAlarm, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLine, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProject, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblContact, 0, 8)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(474, 250)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.llblPrj)
        Me.Panel4.Controls.Add(Me.btnAddPrj)
        Me.Panel4.Controls.Add(Me.btnDelPrj)
        Me.Panel4.Location = New System.Drawing.Point(86, 150)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(388, 28)
        Me.Panel4.TabIndex = 6
        '
        'llblPrj
        '
        Me.llblPrj.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llblPrj.Location = New System.Drawing.Point(3, 4)
        Me.llblPrj.Name = "llblPrj"
        Me.llblPrj.Size = New System.Drawing.Size(330, 27)
        Me.llblPrj.TabIndex = 15
        Me.llblPrj.TabStop = True
        Me.llblPrj.Text = "LinkLabel1"
        Me.llblPrj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddPrj
        '
        Me.btnAddPrj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddPrj.Image = CType(resources.GetObject("btnAddPrj.Image"), System.Drawing.Image)
        Me.btnAddPrj.Location = New System.Drawing.Point(339, 4)
        Me.btnAddPrj.Name = "btnAddPrj"
        Me.btnAddPrj.Size = New System.Drawing.Size(22, 22)
        Me.btnAddPrj.TabIndex = 0
        Me.btnAddPrj.UseVisualStyleBackColor = True
        '
        'btnDelPrj
        '
        Me.btnDelPrj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelPrj.Image = CType(resources.GetObject("btnDelPrj.Image"), System.Drawing.Image)
        Me.btnDelPrj.Location = New System.Drawing.Point(363, 4)
        Me.btnDelPrj.Name = "btnDelPrj"
        Me.btnDelPrj.Size = New System.Drawing.Size(22, 22)
        Me.btnDelPrj.TabIndex = 1
        Me.btnDelPrj.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.cmbCat, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblContext, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbContext, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(86, 28)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(388, 28)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'cmbCat
        '
        Me.cmbCat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(3, 3)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(121, 20)
        Me.cmbCat.TabIndex = 0
        '
        'lblContext
        '
        Me.lblContext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblContext.AutoSize = True
        Me.lblContext.Location = New System.Drawing.Point(202, 0)
        Me.lblContext.Name = "lblContext"
        Me.lblContext.Size = New System.Drawing.Size(56, 28)
        Me.lblContext.TabIndex = 19
        Me.lblContext.Text = "Context :"
        Me.lblContext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbContext
        '
        Me.cmbContext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbContext.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbContext.FormattingEnabled = True
        Me.cmbContext.Location = New System.Drawing.Point(264, 3)
        Me.cmbContext.Name = "cmbContext"
        Me.cmbContext.Size = New System.Drawing.Size(121, 20)
        Me.cmbContext.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(7, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(76, 28)
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "Description :"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(19, 28)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(64, 28)
        Me.lblCat.TabIndex = 17
        Me.lblCat.Text = "Category :"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Uc_ContactListView1
        '
        Me.Uc_ContactListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_ContactListView1.Location = New System.Drawing.Point(89, 181)
        Me.Uc_ContactListView1.Name = "Uc_ContactListView1"
        Me.Uc_ContactListView1.ShowButton = True
        Me.Uc_ContactListView1.Size = New System.Drawing.Size(382, 66)
        Me.Uc_ContactListView1.TabIndex = 7
        '
        'lblDateDue
        '
        Me.lblDateDue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDateDue.AutoSize = True
        Me.lblDateDue.Location = New System.Drawing.Point(17, 56)
        Me.lblDateDue.Name = "lblDateDue"
        Me.lblDateDue.Size = New System.Drawing.Size(66, 28)
        Me.lblDateDue.TabIndex = 2
        Me.lblDateDue.Text = "Date/Due :"
        Me.lblDateDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTime
        '
        Me.lblTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTime.AutoSize = True
        Me.lblTime.Location = New System.Drawing.Point(41, 84)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(42, 28)
        Me.lblTime.TabIndex = 3
        Me.lblTime.Text = "Time :"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkAlarm
        '
        Me.chkAlarm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAlarm.AutoSize = True
        Me.chkAlarm.Enabled = False
        Me.chkAlarm.Location = New System.Drawing.Point(26, 115)
        Me.chkAlarm.Name = "chkAlarm"
        Me.chkAlarm.Size = New System.Drawing.Size(57, 22)
        Me.chkAlarm.TabIndex = 4
        Me.chkAlarm.Text = "Alarm"
        Me.chkAlarm.UseVisualStyleBackColor = True
        Me.chkAlarm.Visible = False
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Location = New System.Drawing.Point(89, 3)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(382, 21)
        Me.txtTitle.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.btnTime)
        Me.Panel3.Controls.Add(Me.rdoTimed)
        Me.Panel3.Controls.Add(Me.rdoUntimed)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.dtpTimeFrom)
        Me.Panel3.Controls.Add(Me.dtpTimeTo)
        Me.Panel3.Location = New System.Drawing.Point(86, 84)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(388, 28)
        Me.Panel3.TabIndex = 3
        '
        'btnTime
        '
        Me.btnTime.Image = My.Resources.Resources.Clock
        Me.btnTime.Location = New System.Drawing.Point(230, 2)
        Me.btnTime.Name = "btnTime"
        Me.btnTime.Size = New System.Drawing.Size(24, 24)
        Me.btnTime.TabIndex = 3
        Me.btnTime.UseVisualStyleBackColor = True
        '
        'rdoTimed
        '
        Me.rdoTimed.AutoSize = True
        Me.rdoTimed.Checked = True
        Me.rdoTimed.Location = New System.Drawing.Point(5, 6)
        Me.rdoTimed.Name = "rdoTimed"
        Me.rdoTimed.Size = New System.Drawing.Size(14, 13)
        Me.rdoTimed.TabIndex = 0
        Me.rdoTimed.TabStop = True
        Me.rdoTimed.UseVisualStyleBackColor = True
        '
        'rdoUntimed
        '
        Me.rdoUntimed.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rdoUntimed.AutoSize = True
        Me.rdoUntimed.Location = New System.Drawing.Point(297, 8)
        Me.rdoUntimed.Name = "rdoUntimed"
        Me.rdoUntimed.Size = New System.Drawing.Size(72, 16)
        Me.rdoUntimed.TabIndex = 4
        Me.rdoUntimed.Text = "No Time"
        Me.rdoUntimed.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(118, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 12)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "~"
        '
        'dtpTimeFrom
        '
        Me.dtpTimeFrom.CustomFormat = "hh:mm tt"
        Me.dtpTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTimeFrom.Location = New System.Drawing.Point(24, 3)
        Me.dtpTimeFrom.Name = "dtpTimeFrom"
        Me.dtpTimeFrom.ShowUpDown = True
        Me.dtpTimeFrom.Size = New System.Drawing.Size(90, 21)
        Me.dtpTimeFrom.TabIndex = 1
        Me.dtpTimeFrom.Value = New Date(2009, 2, 24, 9, 0, 0, 0)
        '
        'dtpTimeTo
        '
        Me.dtpTimeTo.CustomFormat = "hh:mm tt"
        Me.dtpTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTimeTo.Location = New System.Drawing.Point(138, 3)
        Me.dtpTimeTo.Name = "dtpTimeTo"
        Me.dtpTimeTo.ShowUpDown = True
        Me.dtpTimeTo.Size = New System.Drawing.Size(90, 21)
        Me.dtpTimeTo.TabIndex = 2
        Me.dtpTimeTo.Value = New Date(2009, 2, 24, 10, 0, 0, 0)
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.btnDayNext)
        Me.Panel2.Controls.Add(Me.btnDayPrevious)
        Me.Panel2.Controls.Add(Me.btnToday)
        Me.Panel2.Controls.Add(Me.rdoUndated)
        Me.Panel2.Controls.Add(Me.rdoDated)
        Me.Panel2.Controls.Add(Me.dtpDue)
        Me.Panel2.Location = New System.Drawing.Point(86, 56)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(388, 28)
        Me.Panel2.TabIndex = 2
        '
        'btnDayNext
        '
        Me.btnDayNext.Location = New System.Drawing.Point(261, 3)
        Me.btnDayNext.Name = "btnDayNext"
        Me.btnDayNext.Size = New System.Drawing.Size(17, 22)
        Me.btnDayNext.TabIndex = 4
        Me.btnDayNext.Text = "+"
        Me.btnDayNext.UseVisualStyleBackColor = True
        '
        'btnDayPrevious
        '
        Me.btnDayPrevious.Location = New System.Drawing.Point(220, 3)
        Me.btnDayPrevious.Name = "btnDayPrevious"
        Me.btnDayPrevious.Size = New System.Drawing.Size(17, 22)
        Me.btnDayPrevious.TabIndex = 2
        Me.btnDayPrevious.Text = "-"
        Me.btnDayPrevious.UseVisualStyleBackColor = True
        '
        'btnToday
        '
        Me.btnToday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnToday.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnToday.Image = CType(resources.GetObject("btnToday.Image"), System.Drawing.Image)
        Me.btnToday.Location = New System.Drawing.Point(237, 3)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(24, 22)
        Me.btnToday.TabIndex = 3
        Me.btnToday.UseVisualStyleBackColor = True
        '
        'rdoUndated
        '
        Me.rdoUndated.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rdoUndated.AutoSize = True
        Me.rdoUndated.Location = New System.Drawing.Point(298, 7)
        Me.rdoUndated.Name = "rdoUndated"
        Me.rdoUndated.Size = New System.Drawing.Size(68, 16)
        Me.rdoUndated.TabIndex = 5
        Me.rdoUndated.Text = "No Date"
        Me.rdoUndated.UseVisualStyleBackColor = True
        '
        'rdoDated
        '
        Me.rdoDated.AutoSize = True
        Me.rdoDated.Checked = True
        Me.rdoDated.Location = New System.Drawing.Point(5, 9)
        Me.rdoDated.Name = "rdoDated"
        Me.rdoDated.Size = New System.Drawing.Size(14, 13)
        Me.rdoDated.TabIndex = 0
        Me.rdoDated.TabStop = True
        Me.rdoDated.UseVisualStyleBackColor = True
        '
        'dtpDue
        '
        Me.dtpDue.CustomFormat = "yyyy-MM-dd dddd"
        Me.dtpDue.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDue.Location = New System.Drawing.Point(24, 3)
        Me.dtpDue.Name = "dtpDue"
        Me.dtpDue.Size = New System.Drawing.Size(195, 21)
        Me.dtpDue.TabIndex = 1
        Me.dtpDue.Value = New Date(2009, 2, 19, 0, 0, 0, 0)
        '
        'pnAlarm
        '
        Me.pnAlarm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnAlarm.Controls.Add(Me.btnAlarmTime)
        Me.pnAlarm.Controls.Add(Me.dtpAlarmDate)
        Me.pnAlarm.Controls.Add(Me.Button10)
        Me.pnAlarm.Controls.Add(Me.cmbSound)
        Me.pnAlarm.Controls.Add(Me.dtpAlarmTime)
        Me.pnAlarm.Location = New System.Drawing.Point(89, 112)
        Me.pnAlarm.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.pnAlarm.Name = "pnAlarm"
        Me.pnAlarm.Size = New System.Drawing.Size(385, 28)
        Me.pnAlarm.TabIndex = 5
        Me.pnAlarm.Visible = False
        '
        'btnAlarmTime
        '
        Me.btnAlarmTime.Image = My.Resources.Resources.Clock
        Me.btnAlarmTime.Location = New System.Drawing.Point(197, 2)
        Me.btnAlarmTime.Name = "btnAlarmTime"
        Me.btnAlarmTime.Size = New System.Drawing.Size(24, 24)
        Me.btnAlarmTime.TabIndex = 78
        Me.btnAlarmTime.UseVisualStyleBackColor = True
        '
        'dtpAlarmDate
        '
        Me.dtpAlarmDate.CustomFormat = "yyyy-MM-dd dddd"
        Me.dtpAlarmDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpAlarmDate.Location = New System.Drawing.Point(0, 3)
        Me.dtpAlarmDate.Name = "dtpAlarmDate"
        Me.dtpAlarmDate.Size = New System.Drawing.Size(98, 21)
        Me.dtpAlarmDate.TabIndex = 0
        Me.dtpAlarmDate.Value = New Date(2009, 2, 19, 0, 0, 0, 0)
        Me.dtpAlarmDate.Visible = False
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(349, 3)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(22, 20)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "P"
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Visible = False
        '
        'cmbSound
        '
        Me.cmbSound.FormattingEnabled = True
        Me.cmbSound.Location = New System.Drawing.Point(260, 3)
        Me.cmbSound.Name = "cmbSound"
        Me.cmbSound.Size = New System.Drawing.Size(84, 20)
        Me.cmbSound.TabIndex = 2
        Me.cmbSound.Visible = False
        '
        'dtpAlarmTime
        '
        Me.dtpAlarmTime.CustomFormat = "hh:mm tt"
        Me.dtpAlarmTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAlarmTime.Location = New System.Drawing.Point(105, 3)
        Me.dtpAlarmTime.Name = "dtpAlarmTime"
        Me.dtpAlarmTime.ShowUpDown = True
        Me.dtpAlarmTime.Size = New System.Drawing.Size(90, 21)
        Me.dtpAlarmTime.TabIndex = 1
        Me.dtpAlarmTime.Value = New Date(2009, 1, 28, 0, 0, 0, 0)
        Me.dtpAlarmTime.Visible = False
        '
        'lblLine
        '
        Me.lblLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblLine, 2)
        Me.lblLine.Location = New System.Drawing.Point(7, 145)
        Me.lblLine.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(460, 1)
        Me.lblLine.TabIndex = 38
        '
        'lblProject
        '
        Me.lblProject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProject.Location = New System.Drawing.Point(3, 150)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(80, 28)
        Me.lblProject.TabIndex = 21
        Me.lblProject.Text = "Project :"
        Me.lblProject.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContact
        '
        Me.lblContact.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblContact.Location = New System.Drawing.Point(3, 181)
        Me.lblContact.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(80, 17)
        Me.lblContact.TabIndex = 22
        Me.lblContact.Text = "Contacts :"
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblActHeader
        '
        Me.lblActHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblActHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblActHeader.Location = New System.Drawing.Point(3, 3)
        Me.lblActHeader.Name = "lblActHeader"
        Me.lblActHeader.Size = New System.Drawing.Size(476, 23)
        Me.lblActHeader.TabIndex = 8
        Me.lblActHeader.Text = "Next Action (Created: 2008-12-15)"
        Me.lblActHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkWFor
        '
        Me.chkWFor.AutoSize = True
        Me.chkWFor.Enabled = False
        Me.chkWFor.Location = New System.Drawing.Point(26, 289)
        Me.chkWFor.Name = "chkWFor"
        Me.chkWFor.Size = New System.Drawing.Size(173, 16)
        Me.chkWFor.TabIndex = 8
        Me.chkWFor.Text = "Create Related Waiting For"
        Me.chkWFor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.chkWFor.UseVisualStyleBackColor = True
        '
        'Repeat
        '
        Me.Repeat.Controls.Add(Me.Label3)
        Me.Repeat.Controls.Add(Me.chkRepeat)
        Me.Repeat.Controls.Add(Me.grpRepeat)
        Me.Repeat.Controls.Add(Me.lblRepeat)
        Me.Repeat.Location = New System.Drawing.Point(4, 22)
        Me.Repeat.Name = "Repeat"
        Me.Repeat.Padding = New System.Windows.Forms.Padding(3)
        Me.Repeat.Size = New System.Drawing.Size(482, 431)
        Me.Repeat.TabIndex = 1
        Me.Repeat.Text = "Repeat"
        Me.Repeat.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(100, 199)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(266, 12)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Sorry... This function will be comming soon..."
        '
        'chkRepeat
        '
        Me.chkRepeat.AutoSize = True
        Me.chkRepeat.Location = New System.Drawing.Point(15, 31)
        Me.chkRepeat.Name = "chkRepeat"
        Me.chkRepeat.Size = New System.Drawing.Size(139, 16)
        Me.chkRepeat.TabIndex = 25
        Me.chkRepeat.Text = "Create Repeat Items"
        Me.chkRepeat.UseVisualStyleBackColor = True
        Me.chkRepeat.Visible = False
        '
        'grpRepeat
        '
        Me.grpRepeat.Controls.Add(Me.lblRepEndDate)
        Me.grpRepeat.Controls.Add(Me.chkAddNo)
        Me.grpRepeat.Controls.Add(Me.grpRepeatType)
        Me.grpRepeat.Controls.Add(Me.calRepEndDate)
        Me.grpRepeat.Controls.Add(Me.lblRepAction)
        Me.grpRepeat.Controls.Add(Me.lvRepeat)
        Me.grpRepeat.Controls.Add(Me.lblRepeatUntil)
        Me.grpRepeat.Location = New System.Drawing.Point(3, 34)
        Me.grpRepeat.Name = "grpRepeat"
        Me.grpRepeat.Size = New System.Drawing.Size(476, 109)
        Me.grpRepeat.TabIndex = 24
        Me.grpRepeat.TabStop = False
        Me.grpRepeat.Visible = False
        '
        'lblRepEndDate
        '
        Me.lblRepEndDate.AutoSize = True
        Me.lblRepEndDate.Location = New System.Drawing.Point(106, 24)
        Me.lblRepEndDate.Name = "lblRepEndDate"
        Me.lblRepEndDate.Size = New System.Drawing.Size(65, 12)
        Me.lblRepEndDate.TabIndex = 31
        Me.lblRepEndDate.Text = "2009-01-01"
        Me.lblRepEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAddNo
        '
        Me.chkAddNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddNo.AutoSize = True
        Me.chkAddNo.Location = New System.Drawing.Point(374, 210)
        Me.chkAddNo.Name = "chkAddNo"
        Me.chkAddNo.Size = New System.Drawing.Size(95, 16)
        Me.chkAddNo.TabIndex = 30
        Me.chkAddNo.Text = "Add Number"
        Me.chkAddNo.UseVisualStyleBackColor = True
        '
        'grpRepeatType
        '
        Me.grpRepeatType.Controls.Add(Me.rdoRep4)
        Me.grpRepeatType.Controls.Add(Me.rdoRep3)
        Me.grpRepeatType.Controls.Add(Me.rdoRep2)
        Me.grpRepeatType.Controls.Add(Me.rdoRep1)
        Me.grpRepeatType.Location = New System.Drawing.Point(299, 11)
        Me.grpRepeatType.Name = "grpRepeatType"
        Me.grpRepeatType.Size = New System.Drawing.Size(171, 188)
        Me.grpRepeatType.TabIndex = 28
        Me.grpRepeatType.TabStop = False
        Me.grpRepeatType.Text = "Repeat"
        '
        'rdoRep4
        '
        Me.rdoRep4.Location = New System.Drawing.Point(10, 149)
        Me.rdoRep4.Name = "rdoRep4"
        Me.rdoRep4.Size = New System.Drawing.Size(139, 17)
        Me.rdoRep4.TabIndex = 3
        Me.rdoRep4.TabStop = True
        Me.rdoRep4.Text = "Every 5-22 /Year"
        Me.rdoRep4.UseVisualStyleBackColor = True
        '
        'rdoRep3
        '
        Me.rdoRep3.Location = New System.Drawing.Point(10, 109)
        Me.rdoRep3.Name = "rdoRep3"
        Me.rdoRep3.Size = New System.Drawing.Size(139, 17)
        Me.rdoRep3.TabIndex = 2
        Me.rdoRep3.TabStop = True
        Me.rdoRep3.Text = "Every 22 /Month"
        Me.rdoRep3.UseVisualStyleBackColor = True
        '
        'rdoRep2
        '
        Me.rdoRep2.Location = New System.Drawing.Point(10, 70)
        Me.rdoRep2.Name = "rdoRep2"
        Me.rdoRep2.Size = New System.Drawing.Size(139, 17)
        Me.rdoRep2.TabIndex = 1
        Me.rdoRep2.TabStop = True
        Me.rdoRep2.Text = "Every Friday"
        Me.rdoRep2.UseVisualStyleBackColor = True
        '
        'rdoRep1
        '
        Me.rdoRep1.Location = New System.Drawing.Point(10, 31)
        Me.rdoRep1.Name = "rdoRep1"
        Me.rdoRep1.Size = New System.Drawing.Size(139, 17)
        Me.rdoRep1.TabIndex = 0
        Me.rdoRep1.TabStop = True
        Me.rdoRep1.Text = "Every Day"
        Me.rdoRep1.UseVisualStyleBackColor = True
        '
        'calRepEndDate
        '
        Me.calRepEndDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.calRepEndDate.Location = New System.Drawing.Point(12, 45)
        Me.calRepEndDate.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.calRepEndDate.MaxSelectionCount = 1
        Me.calRepEndDate.Name = "calRepEndDate"
        Me.calRepEndDate.ShowToday = False
        Me.calRepEndDate.TabIndex = 27
        Me.calRepEndDate.TitleBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'lblRepAction
        '
        Me.lblRepAction.AutoSize = True
        Me.lblRepAction.Location = New System.Drawing.Point(9, 210)
        Me.lblRepAction.Name = "lblRepAction"
        Me.lblRepAction.Size = New System.Drawing.Size(154, 12)
        Me.lblRepAction.TabIndex = 26
        Me.lblRepAction.Text = "Creating Next Actions (14)"
        Me.lblRepAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvRepeat
        '
        Me.lvRepeat.FullRowSelect = True
        Me.lvRepeat.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvRepeat.Location = New System.Drawing.Point(9, 229)
        Me.lvRepeat.Name = "lvRepeat"
        Me.lvRepeat.Size = New System.Drawing.Size(461, 130)
        Me.lvRepeat.TabIndex = 25
        Me.lvRepeat.UseCompatibleStateImageBehavior = False
        Me.lvRepeat.View = System.Windows.Forms.View.Details
        '
        'lblRepeatUntil
        '
        Me.lblRepeatUntil.Location = New System.Drawing.Point(5, 24)
        Me.lblRepeatUntil.Name = "lblRepeatUntil"
        Me.lblRepeatUntil.Size = New System.Drawing.Size(94, 17)
        Me.lblRepeatUntil.TabIndex = 22
        Me.lblRepeatUntil.Text = "Repeat Until :"
        Me.lblRepeatUntil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRepeat
        '
        Me.lblRepeat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRepeat.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRepeat.Location = New System.Drawing.Point(3, 3)
        Me.lblRepeat.Name = "lblRepeat"
        Me.lblRepeat.Size = New System.Drawing.Size(476, 23)
        Me.lblRepeat.TabIndex = 3
        Me.lblRepeat.Text = "Repeat Starting from 2008-12-10"
        Me.lblRepeat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Note
        '
        Me.Note.Controls.Add(Me.Uc_RichTextbox1)
        Me.Note.Controls.Add(Me.lblNote)
        Me.Note.Location = New System.Drawing.Point(4, 22)
        Me.Note.Name = "Note"
        Me.Note.Padding = New System.Windows.Forms.Padding(3)
        Me.Note.Size = New System.Drawing.Size(482, 431)
        Me.Note.TabIndex = 2
        Me.Note.Text = "Note"
        Me.Note.UseVisualStyleBackColor = True
        '
        'Uc_RichTextbox1
        '
        Me.Uc_RichTextbox1.Editable = True
        Me.Uc_RichTextbox1.Location = New System.Drawing.Point(3, 29)
        Me.Uc_RichTextbox1.Name = "Uc_RichTextbox1"
        Me.Uc_RichTextbox1.RTF_String = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset" & _
            "129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fi-150\li150\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Uc_RichTextbox1.Size = New System.Drawing.Size(476, 400)
        Me.Uc_RichTextbox1.TabIndex = 4
        Me.Uc_RichTextbox1.TEXT_String = ""
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNote.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNote.Location = New System.Drawing.Point(3, 3)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(476, 23)
        Me.lblNote.TabIndex = 3
        Me.lblNote.Text = "Note"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkList
        '
        Me.ChkList.Controls.Add(Me.Uc_ChkList)
        Me.ChkList.Controls.Add(Me.Label4)
        Me.ChkList.Location = New System.Drawing.Point(4, 22)
        Me.ChkList.Name = "ChkList"
        Me.ChkList.Padding = New System.Windows.Forms.Padding(3)
        Me.ChkList.Size = New System.Drawing.Size(482, 431)
        Me.ChkList.TabIndex = 4
        Me.ChkList.Text = "Check List"
        Me.ChkList.UseVisualStyleBackColor = True
        '
        'Uc_ChkList
        '
        Me.Uc_ChkList.DirectSave = False
        Me.Uc_ChkList.Location = New System.Drawing.Point(3, 30)
        Me.Uc_ChkList.Name = "Uc_ChkList"
        Me.Uc_ChkList.NaNo = 0
        Me.Uc_ChkList.ShowInputArea = True
        Me.Uc_ChkList.Size = New System.Drawing.Size(476, 402)
        Me.Uc_ChkList.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(476, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Check List"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Attach
        '
        Me.Attach.Controls.Add(Me.lblPrjAttach)
        Me.Attach.Controls.Add(Me.lblActAttach)
        Me.Attach.Controls.Add(Me.lblAttach)
        Me.Attach.Controls.Add(Me.athListPrj)
        Me.Attach.Controls.Add(Me.athListAct)
        Me.Attach.Location = New System.Drawing.Point(4, 22)
        Me.Attach.Name = "Attach"
        Me.Attach.Padding = New System.Windows.Forms.Padding(3)
        Me.Attach.Size = New System.Drawing.Size(482, 431)
        Me.Attach.TabIndex = 3
        Me.Attach.Text = "Attach"
        Me.Attach.UseVisualStyleBackColor = True
        '
        'lblPrjAttach
        '
        Me.lblPrjAttach.Location = New System.Drawing.Point(6, 225)
        Me.lblPrjAttach.Name = "lblPrjAttach"
        Me.lblPrjAttach.Size = New System.Drawing.Size(375, 18)
        Me.lblPrjAttach.TabIndex = 26
        Me.lblPrjAttach.Text = "Label5"
        Me.lblPrjAttach.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblActAttach
        '
        Me.lblActAttach.Location = New System.Drawing.Point(6, 30)
        Me.lblActAttach.Name = "lblActAttach"
        Me.lblActAttach.Size = New System.Drawing.Size(375, 18)
        Me.lblActAttach.TabIndex = 25
        Me.lblActAttach.Text = "Label5"
        Me.lblActAttach.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAttach
        '
        Me.lblAttach.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblAttach.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAttach.Location = New System.Drawing.Point(3, 3)
        Me.lblAttach.Name = "lblAttach"
        Me.lblAttach.Size = New System.Drawing.Size(476, 23)
        Me.lblAttach.TabIndex = 22
        Me.lblAttach.Text = "Attachment"
        Me.lblAttach.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'athListPrj
        '
        Me.athListPrj.ItemText = "Item"
        Me.athListPrj.Location = New System.Drawing.Point(5, 246)
        Me.athListPrj.Name = "athListPrj"
        Me.athListPrj.PathText = "Path"
        Me.athListPrj.ShowButton = False
        Me.athListPrj.ShowListHeader = True
        Me.athListPrj.Size = New System.Drawing.Size(448, 179)
        Me.athListPrj.TabIndex = 24
        Me.athListPrj.Tag = ""
        '
        'athListAct
        '
        Me.athListAct.ItemText = "Item"
        Me.athListAct.Location = New System.Drawing.Point(5, 51)
        Me.athListAct.Name = "athListAct"
        Me.athListAct.PathText = "Path"
        Me.athListAct.ShowButton = True
        Me.athListAct.ShowListHeader = True
        Me.athListAct.Size = New System.Drawing.Size(474, 165)
        Me.athListAct.TabIndex = 23
        Me.athListAct.Tag = ""
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(507, 25)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 30)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(507, 60)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(507, 97)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 30)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'chkComplete
        '
        Me.chkComplete.AutoSize = True
        Me.chkComplete.Location = New System.Drawing.Point(507, 420)
        Me.chkComplete.Name = "chkComplete"
        Me.chkComplete.Size = New System.Drawing.Size(78, 16)
        Me.chkComplete.TabIndex = 4
        Me.chkComplete.Text = "Complete"
        Me.chkComplete.UseVisualStyleBackColor = True
        '
        'chkPrivate
        '
        Me.chkPrivate.AutoSize = True
        Me.chkPrivate.Location = New System.Drawing.Point(507, 439)
        Me.chkPrivate.Name = "chkPrivate"
        Me.chkPrivate.Size = New System.Drawing.Size(62, 16)
        Me.chkPrivate.TabIndex = 5
        Me.chkPrivate.Text = "Private"
        Me.chkPrivate.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Location = New System.Drawing.Point(341, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(157, 20)
        Me.Panel1.TabIndex = 77
        '
        'lblPrivateIcon
        '
        Me.lblPrivateIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrivateIcon.Image = CType(resources.GetObject("lblPrivateIcon.Image"), System.Drawing.Image)
        Me.lblPrivateIcon.Location = New System.Drawing.Point(62, 2)
        Me.lblPrivateIcon.Name = "lblPrivateIcon"
        Me.lblPrivateIcon.Size = New System.Drawing.Size(18, 18)
        Me.lblPrivateIcon.TabIndex = 73
        Me.lblPrivateIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRepeatIcon
        '
        Me.lblRepeatIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRepeatIcon.Image = CType(resources.GetObject("lblRepeatIcon.Image"), System.Drawing.Image)
        Me.lblRepeatIcon.Location = New System.Drawing.Point(22, 2)
        Me.lblRepeatIcon.Name = "lblRepeatIcon"
        Me.lblRepeatIcon.Size = New System.Drawing.Size(18, 18)
        Me.lblRepeatIcon.TabIndex = 68
        Me.lblRepeatIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmIcon
        '
        Me.lblAlarmIcon.Image = CType(resources.GetObject("lblAlarmIcon.Image"), System.Drawing.Image)
        Me.lblAlarmIcon.Location = New System.Drawing.Point(42, 2)
        Me.lblAlarmIcon.Name = "lblAlarmIcon"
        Me.lblAlarmIcon.Size = New System.Drawing.Size(18, 18)
        Me.lblAlarmIcon.TabIndex = 62
        Me.lblAlarmIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmPopAction
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(615, 462)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkPrivate)
        Me.Controls.Add(Me.chkComplete)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopAction"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmAction"
        Me.tbMain.ResumeLayout(False)
        Me.General.ResumeLayout(False)
        Me.General.PerformLayout()
        Me.RPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.nudDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnAlarm.ResumeLayout(False)
        Me.Repeat.ResumeLayout(False)
        Me.Repeat.PerformLayout()
        Me.grpRepeat.ResumeLayout(False)
        Me.grpRepeat.PerformLayout()
        Me.grpRepeatType.ResumeLayout(False)
        Me.Note.ResumeLayout(False)
        Me.ChkList.ResumeLayout(False)
        Me.Attach.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents Repeat As System.Windows.Forms.TabPage
    Friend WithEvents Note As System.Windows.Forms.TabPage
    Friend WithEvents lblActHeader As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblRepeat As System.Windows.Forms.Label
    Friend WithEvents lblDateDue As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents lblContext As System.Windows.Forms.Label
    Friend WithEvents cmbContext As System.Windows.Forms.ComboBox
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents lblWFTitle As System.Windows.Forms.Label
    Friend WithEvents txtWFTitle As System.Windows.Forms.TextBox
    Friend WithEvents rdoWFTimed As System.Windows.Forms.RadioButton
    Friend WithEvents rdoWFUntimed As System.Windows.Forms.RadioButton
    Friend WithEvents dtpWFTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpWFDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblWFTime As System.Windows.Forms.Label
    Friend WithEvents lblWFDate As System.Windows.Forms.Label
    Friend WithEvents chkWFor As System.Windows.Forms.CheckBox
    Friend WithEvents chkRepeat As System.Windows.Forms.CheckBox
    Friend WithEvents grpRepeat As System.Windows.Forms.GroupBox
    Friend WithEvents lblRepeatUntil As System.Windows.Forms.Label
    Friend WithEvents lblRepAction As System.Windows.Forms.Label
    Friend WithEvents lvRepeat As System.Windows.Forms.ListView
    Friend WithEvents grpRepeatType As System.Windows.Forms.GroupBox
    Friend WithEvents calRepEndDate As System.Windows.Forms.MonthCalendar
    Friend WithEvents rdoRep1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRep4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRep3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRep2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents chkComplete As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrivate As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents pnAlarm As System.Windows.Forms.Panel
    Friend WithEvents cmbSound As System.Windows.Forms.ComboBox
    Friend WithEvents dtpAlarmTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdoUndated As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDated As System.Windows.Forms.RadioButton
    Friend WithEvents dtpDue As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdoTimed As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUntimed As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnTime As System.Windows.Forms.Button
    Friend WithEvents llblPrj As System.Windows.Forms.LinkLabel
    Friend WithEvents btnAddPrj As System.Windows.Forms.Button
    Friend WithEvents btnDelPrj As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents lblWFLater As System.Windows.Forms.Label
    Friend WithEvents nudDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAddNo As System.Windows.Forms.CheckBox
    Friend WithEvents Attach As System.Windows.Forms.TabPage
    Friend WithEvents lblAttach As System.Windows.Forms.Label
    Friend WithEvents chkWFComplete As System.Windows.Forms.CheckBox
    Friend WithEvents dtpCreate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAlarmDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblRepEndDate As System.Windows.Forms.Label
    Friend WithEvents athListPrj As uc_AttachedListView
    Friend WithEvents athListAct As uc_AttachedListView
    Friend WithEvents Uc_ContactListView1 As uc_ContactListView
    Friend WithEvents lblPrivateIcon As System.Windows.Forms.Label
    Friend WithEvents lblRepeatIcon As System.Windows.Forms.Label
    Friend WithEvents lblAlarmIcon As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents ChkList As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblActAttach As System.Windows.Forms.Label
    Friend WithEvents lblPrjAttach As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RPanel1 As DalvaBex.RPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RPanel2 As DalvaBex.RPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Uc_ChkList As uc_CheckList
    Friend WithEvents btnDayNext As System.Windows.Forms.Button
    Friend WithEvents btnDayPrevious As System.Windows.Forms.Button
    Friend WithEvents btnToday As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnWFTime As System.Windows.Forms.Button
    Friend WithEvents btnAlarmTime As System.Windows.Forms.Button
    Friend WithEvents Uc_RichTextbox1 As uc_RichTextbox
End Class

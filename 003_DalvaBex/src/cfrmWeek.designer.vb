<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfrmWeek
    Inherits System.Windows.Forms.UserControl

    'UserControl โอเวอร์ไรด์ dispose เพื่อล้างรายการคอมโพเนนต์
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

    'จำเป็นสำหรับ Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'หมายเหตุ: ต่อไปนี้เป็นโพรซีเดอร์ที่จำเป็นสำหรับ Windows Form Designer
    'สามารถแก้ไขได้โดยใช้ Windows Form Designer  
    'ห้ามแก้ไขด้วยโปรแกรมแก้ไขโค้ด
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cfrmWeek))
        Dim RLVColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn3 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn4 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn5 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn6 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn7 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn8 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn9 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn10 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn11 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn12 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn13 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn14 As RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn2 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn3 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn4 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn5 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn14 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.C_CalWeek1 = New DalvaBex.c_CalWeek
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCat = New System.Windows.Forms.Label
        Me.cmbContext = New System.Windows.Forms.ComboBox
        Me.cmbCat = New System.Windows.Forms.ComboBox
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.RPanel1 = New DalvaBex.RPanel
        Me.C_Calendar1 = New DalvaBex.c_Calendar
        Me.pnActionDetail = New System.Windows.Forms.Panel
        Me.Uc_ActionDetail1 = New DalvaBex.uc_DetailAction
        Me.pnRstActInPrj = New System.Windows.Forms.Panel
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.lblPrjStatusIcon = New System.Windows.Forms.Label
        Me.llblProject = New System.Windows.Forms.LinkLabel
        Me.rlstActInPrj = New DalvaBex.RListview
        Me.CGredientPanel7 = New DalvaBex.cGredientPanel
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblTab1 = New System.Windows.Forms.Label
        Me.lblTab2 = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.RPanel1.SuspendLayout()
        Me.pnActionDetail.SuspendLayout()
        Me.pnRstActInPrj.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.CGredientPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1018, 513)
        Me.SplitContainer1.SplitterDistance = 744
        Me.SplitContainer1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.C_CalWeek1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(744, 513)
        Me.Panel1.TabIndex = 0
        '
        'C_CalWeek1
        '
        Me.C_CalWeek1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.C_CalWeek1.AtNo = 0
        Me.C_CalWeek1.CatNo = 0
        Me.C_CalWeek1.CurrentDate = New Date(2009, 5, 15, 0, 0, 0, 0)
        Me.C_CalWeek1.Location = New System.Drawing.Point(3, 26)
        Me.C_CalWeek1.Name = "C_CalWeek1"
        Me.C_CalWeek1.Size = New System.Drawing.Size(736, 482)
        Me.C_CalWeek1.TabIndex = 98
        Me.C_CalWeek1.WeekName = "Sun,Mon,Tue,Wed,Thu,Fri,Sat"
        Me.C_CalWeek1.WeekSelectedTypeNo = Nothing
        Me.C_CalWeek1.WeekStart = DalvaBex.c_CalWeek.MyWeekStart.Sunday
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel6.AutoSize = True
        Me.TableLayoutPanel6.ColumnCount = 5
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblCat, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.cmbContext, 4, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.cmbCat, 1, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 1)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(738, 22)
        Me.TableLayoutPanel6.TabIndex = 97
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(618, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 22)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "@"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.Location = New System.Drawing.Point(435, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(72, 22)
        Me.lblCat.TabIndex = 97
        Me.lblCat.Text = "Category :"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbContext
        '
        Me.cmbContext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbContext.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbContext.FormattingEnabled = True
        Me.cmbContext.Location = New System.Drawing.Point(638, 0)
        Me.cmbContext.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbContext.Name = "cmbContext"
        Me.cmbContext.Size = New System.Drawing.Size(100, 20)
        Me.cmbContext.TabIndex = 0
        '
        'cmbCat
        '
        Me.cmbCat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(510, 0)
        Me.cmbCat.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(100, 20)
        Me.cmbCat.TabIndex = 11
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.RPanel1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.pnActionDetail)
        Me.SplitContainer3.Panel2.Controls.Add(Me.pnRstActInPrj)
        Me.SplitContainer3.Panel2.Controls.Add(Me.CGredientPanel7)
        Me.SplitContainer3.Size = New System.Drawing.Size(270, 513)
        Me.SplitContainer3.SplitterDistance = 193
        Me.SplitContainer3.SplitterWidth = 3
        Me.SplitContainer3.TabIndex = 1
        '
        'RPanel1
        '
        Me.RPanel1.BackColor = System.Drawing.Color.White
        Me.RPanel1.BackColor2 = System.Drawing.Color.White
        Me.RPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RPanel1.BorderSize = 1
        Me.RPanel1.Controls.Add(Me.C_Calendar1)
        Me.RPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RPanel1.Location = New System.Drawing.Point(0, 0)
        Me.RPanel1.Name = "RPanel1"
        Me.RPanel1.Size = New System.Drawing.Size(270, 193)
        Me.RPanel1.TabIndex = 0
        '
        'C_Calendar1
        '
        Me.C_Calendar1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_Calendar1.BackColor = System.Drawing.Color.White
        Me.C_Calendar1.CurrentDate = New Date(2009, 5, 19, 0, 0, 0, 0)
        Me.C_Calendar1.Location = New System.Drawing.Point(5, 3)
        Me.C_Calendar1.Name = "C_Calendar1"
        Me.C_Calendar1.SelType = DalvaBex.c_Calendar.MySelectionType.SelectByWeek
        Me.C_Calendar1.Size = New System.Drawing.Size(261, 187)
        Me.C_Calendar1.TabIndex = 0
        Me.C_Calendar1.WeekName = "Sun,Mon,Tue,Wed,Thu,Fri,Sat"
        Me.C_Calendar1.WeekStart = DalvaBex.c_Calendar.MyWeekStart.Sunday
        '
        'pnActionDetail
        '
        Me.pnActionDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnActionDetail.BackColor = System.Drawing.Color.White
        Me.pnActionDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnActionDetail.Controls.Add(Me.Uc_ActionDetail1)
        Me.pnActionDetail.Location = New System.Drawing.Point(0, 16)
        Me.pnActionDetail.Name = "pnActionDetail"
        Me.pnActionDetail.Padding = New System.Windows.Forms.Padding(2, 2, 0, 0)
        Me.pnActionDetail.Size = New System.Drawing.Size(270, 301)
        Me.pnActionDetail.TabIndex = 83
        '
        'Uc_ActionDetail1
        '
        Me.Uc_ActionDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_ActionDetail1.Location = New System.Drawing.Point(2, 2)
        Me.Uc_ActionDetail1.Name = "Uc_ActionDetail1"
        Me.Uc_ActionDetail1.Size = New System.Drawing.Size(266, 297)
        Me.Uc_ActionDetail1.TabIndex = 0
        Me.Uc_ActionDetail1.Tag = 0
        '
        'pnRstActInPrj
        '
        Me.pnRstActInPrj.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnRstActInPrj.BackColor = System.Drawing.Color.White
        Me.pnRstActInPrj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnRstActInPrj.Controls.Add(Me.TableLayoutPanel10)
        Me.pnRstActInPrj.Controls.Add(Me.rlstActInPrj)
        Me.pnRstActInPrj.Location = New System.Drawing.Point(0, 16)
        Me.pnRstActInPrj.Name = "pnRstActInPrj"
        Me.pnRstActInPrj.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.pnRstActInPrj.Size = New System.Drawing.Size(270, 301)
        Me.pnRstActInPrj.TabIndex = 81
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel10.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel10.ColumnCount = 3
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.CheckBox3, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.lblPrjStatusIcon, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.llblProject, 1, 0)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(3, 2)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(264, 17)
        Me.TableLayoutPanel10.TabIndex = 5
        '
        'CheckBox3
        '
        Me.CheckBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox3.Location = New System.Drawing.Point(244, 0)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(19, 16)
        Me.CheckBox3.TabIndex = 78
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'lblPrjStatusIcon
        '
        Me.lblPrjStatusIcon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPrjStatusIcon.Location = New System.Drawing.Point(3, 0)
        Me.lblPrjStatusIcon.Name = "lblPrjStatusIcon"
        Me.lblPrjStatusIcon.Size = New System.Drawing.Size(16, 17)
        Me.lblPrjStatusIcon.TabIndex = 52
        Me.lblPrjStatusIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'llblProject
        '
        Me.llblProject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llblProject.Location = New System.Drawing.Point(25, 0)
        Me.llblProject.Name = "llblProject"
        Me.llblProject.Size = New System.Drawing.Size(216, 17)
        Me.llblProject.TabIndex = 70
        Me.llblProject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rlstActInPrj
        '
        Me.rlstActInPrj.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActInPrj.AlternatingColors = True
        Me.rlstActInPrj.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rlstActInPrj.CheckBoxImageList = Nothing
        Me.rlstActInPrj.CMenuType = DalvaBex.RListview.ContextMenuType.ActionOnly
        RLVColumn1.EmbeddedControlTemplateType = Nothing
        RLVColumn1.ImageIndex = -1
        RLVColumn1.Name = "IDNo"
        RLVColumn1.Text = "IDNo"
        RLVColumn1.Visible = False
        RLVColumn1.Width = 0
        RLVColumn6.EmbeddedControlTemplateType = Nothing
        RLVColumn6.ImageIndex = -1
        RLVColumn6.Name = "Project"
        RLVColumn6.Text = "Project"
        RLVColumn6.Width = 80
        RLVColumn7.CheckBoxes = True
        RLVColumn7.EmbeddedControlTemplateType = Nothing
        RLVColumn7.ImageIndex = -1
        RLVColumn7.Name = "Action"
        RLVColumn7.Text = "Action"
        RLVColumn7.Width = 0
        RLVColumn8.EmbeddedControlTemplateType = Nothing
        RLVColumn8.ImageIndex = -1
        RLVColumn8.Name = "DueC"
        RLVColumn8.Text = "DueC"
        RLVColumn8.Visible = False
        RLVColumn8.Width = 0
        RLVColumn9.EmbeddedControlTemplateType = Nothing
        RLVColumn9.ImageIndex = -1
        RLVColumn9.Name = "Due"
        RLVColumn9.Text = "Due"
        RLVColumn9.Width = 84
        RLVColumn10.EmbeddedControlTemplateType = Nothing
        RLVColumn10.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn10.ImageIndex = 26
        RLVColumn10.Name = "Memo"
        RLVColumn10.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn10.Text = "Memo"
        RLVColumn10.Width = 22
        RLVColumn11.EmbeddedControlTemplateType = Nothing
        RLVColumn11.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn11.ImageIndex = 27
        RLVColumn11.Name = "ChkLst"
        RLVColumn11.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn11.Text = "ChkLst"
        RLVColumn11.Width = 22
        RLVColumn12.EmbeddedControlTemplateType = Nothing
        RLVColumn12.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn12.ImageIndex = 14
        RLVColumn12.Name = "icoContact"
        RLVColumn12.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn12.Text = "icoContact"
        RLVColumn12.Width = 22
        RLVColumn13.EmbeddedControlTemplateType = Nothing
        RLVColumn13.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn13.ImageIndex = 19
        RLVColumn13.Name = "icoAttach"
        RLVColumn13.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn13.Text = "icoAttach"
        RLVColumn13.Width = 22
        RLVColumn2.EmbeddedControlTemplateType = Nothing
        RLVColumn2.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn2.ImageIndex = 10
        RLVColumn2.Name = "icoWait"
        RLVColumn2.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn2.Text = "icoWait"
        RLVColumn2.Width = 22
        RLVColumn3.EmbeddedControlTemplateType = Nothing
        RLVColumn3.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn3.ImageIndex = 28
        RLVColumn3.Name = "icoProject"
        RLVColumn3.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn3.Text = "icoProject"
        RLVColumn3.Width = 22
        RLVColumn4.EmbeddedControlTemplateType = Nothing
        RLVColumn4.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn4.ImageIndex = 17
        RLVColumn4.Name = "icoPrivate"
        RLVColumn4.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn4.Text = "icoPrivate"
        RLVColumn4.Width = 22
        RLVColumn5.EmbeddedControlTemplateType = Nothing
        RLVColumn5.ImageIndex = -1
        RLVColumn5.Name = "Context"
        RLVColumn5.Text = "Context"
        RLVColumn5.Width = 80
        RLVColumn14.EmbeddedControlTemplateType = Nothing
        RLVColumn14.ImageIndex = -1
        RLVColumn14.Name = "Category"
        RLVColumn14.Text = "Category"
        RLVColumn14.Width = 80
        Me.rlstActInPrj.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn1, RLVColumn6, RLVColumn7, RLVColumn8, RLVColumn9, RLVColumn10, RLVColumn11, RLVColumn12, RLVColumn13, RLVColumn2, RLVColumn3, RLVColumn4, RLVColumn5, RLVColumn14})
        Me.rlstActInPrj.DataMember = Nothing
        Me.rlstActInPrj.DataSource = Nothing
        Me.rlstActInPrj.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.rlstActInPrj.DrawSortArrows = False
        Me.rlstActInPrj.DrawToEnd = True
        Me.rlstActInPrj.HorizontalGridLineSize = 0
        Me.rlstActInPrj.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlstActInPrj.ItemHeight = 20
        Me.rlstActInPrj.ItemType = DalvaBex.RListview.MyListType.Action
        Me.rlstActInPrj.Location = New System.Drawing.Point(3, 20)
        Me.rlstActInPrj.MultiSelect = True
        Me.rlstActInPrj.Name = "rlstActInPrj"
        Me.rlstActInPrj.SelectedItemTypeNo = "None"
        Me.rlstActInPrj.SelectedTextColor = System.Drawing.Color.White
        Me.rlstActInPrj.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActInPrj.ShadedColumnMode = CType(0, RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes)
        Me.rlstActInPrj.ShowFocusRect = False
        Me.rlstActInPrj.ShowPrjLinkOnActEdit = True
        Me.rlstActInPrj.Size = New System.Drawing.Size(262, 276)
        Me.rlstActInPrj.TabIndex = 79
        Me.rlstActInPrj.Text = "RListview7"
        Me.rlstActInPrj.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActInPrj.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlstActInPrj.VerticalGridLineSize = 0
        '
        'CGredientPanel7
        '
        Me.CGredientPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CGredientPanel7.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.CGredientPanel7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.CGredientPanel7.Controls.Add(Me.TableLayoutPanel8)
        Me.CGredientPanel7.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CGredientPanel7.Location = New System.Drawing.Point(0, 0)
        Me.CGredientPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.CGredientPanel7.Name = "CGredientPanel7"
        Me.CGredientPanel7.Size = New System.Drawing.Size(270, 17)
        Me.CGredientPanel7.TabIndex = 92
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label11, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblTab1, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblTab2, 2, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(270, 17)
        Me.TableLayoutPanel8.TabIndex = 83
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.Location = New System.Drawing.Point(51, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(4, 17)
        Me.Label11.TabIndex = 87
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTab1
        '
        Me.lblTab1.AutoSize = True
        Me.lblTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTab1.Location = New System.Drawing.Point(3, 0)
        Me.lblTab1.Name = "lblTab1"
        Me.lblTab1.Size = New System.Drawing.Size(42, 17)
        Me.lblTab1.TabIndex = 82
        Me.lblTab1.Text = "Label4"
        Me.lblTab1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTab2
        '
        Me.lblTab2.AutoSize = True
        Me.lblTab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTab2.Location = New System.Drawing.Point(61, 0)
        Me.lblTab2.Name = "lblTab2"
        Me.lblTab2.Size = New System.Drawing.Size(42, 17)
        Me.lblTab2.TabIndex = 83
        Me.lblTab2.Text = "Label5"
        Me.lblTab2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cfrmWeek
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "cfrmWeek"
        Me.Padding = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.Size = New System.Drawing.Size(1024, 520)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.RPanel1.ResumeLayout(False)
        Me.pnActionDetail.ResumeLayout(False)
        Me.pnRstActInPrj.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.CGredientPanel7.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnActionDetail As System.Windows.Forms.Panel
    Friend WithEvents Uc_ActionDetail1 As DalvaBex.uc_DetailAction
    Friend WithEvents pnRstActInPrj As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents lblPrjStatusIcon As System.Windows.Forms.Label
    Friend WithEvents llblProject As System.Windows.Forms.LinkLabel
    Friend WithEvents rlstActInPrj As DalvaBex.RListview
    Friend WithEvents CGredientPanel7 As DalvaBex.cGredientPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblTab1 As System.Windows.Forms.Label
    Friend WithEvents lblTab2 As System.Windows.Forms.Label
    Friend WithEvents C_CalWeek1 As DalvaBex.c_CalWeek
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents cmbContext As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents RPanel1 As DalvaBex.RPanel
    Friend WithEvents C_Calendar1 As DalvaBex.c_Calendar

End Class

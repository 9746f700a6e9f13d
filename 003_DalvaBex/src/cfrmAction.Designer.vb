<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfrmAction
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim TagColumn9 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn29 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn24 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim ProjColumn As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim CmColumn As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim DueColumn As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim MmColumn As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim LcColumn As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim ConColumn As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim Acch As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim Wtc As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim ConxtColumn As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim CatColumn As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim Project1Column As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn37 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn38 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn39 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn40 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn41 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn42 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn43 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn44 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn45 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn46 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn47 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn48 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn49 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim TagColumn50 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn25 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn26 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn27 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn28 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cfrmAction))
        Dim ProjColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim CmColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim DueColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim MmColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim LcColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim ConColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim Acch1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim Wtc1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim ConxtColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim CatColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rlstWFor = New RListview
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnAdd = New System.Windows.Forms.Button
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbContext = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbCat = New System.Windows.Forms.ComboBox
        Me.lblCat = New System.Windows.Forms.Label
        Me.btnDel = New System.Windows.Forms.Button
        Me.CGredientPanel3 = New DalvaBex.cGredientPanel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblTab1 = New System.Windows.Forms.Label
        Me.lblTab2 = New System.Windows.Forms.Label
        Me.C_UpDownButton1 = New DalvaBex.c_UpDownButton
        Me.rlstAction = New RListview
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Uc_ActionDetail1 = New DalvaBex.uc_DetailAction
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.lblPrjStatusIcon = New System.Windows.Forms.Label
        Me.llblProject = New System.Windows.Forms.LinkLabel
        Me.rlstActinPrj = New RListview
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CGredientPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(3, 4, 0, 3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 4, 3, 3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 520)
        Me.SplitContainer1.SplitterDistance = 665
        Me.SplitContainer1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rlstWFor)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.CGredientPanel3)
        Me.Panel1.Controls.Add(Me.rlstAction)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(662, 513)
        Me.Panel1.TabIndex = 0
        '
        'rlstWFor
        '
        Me.rlstWFor.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstWFor.AlternatingColors = True
        Me.rlstWFor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rlstWFor.CMenuType = RListview.ContextMenuType.None
        TagColumn9.EmbeddedControlTemplateType = Nothing
        TagColumn9.ImageIndex = -1
        TagColumn9.Name = "IDNo"
        TagColumn9.Text = "IDNo"
        TagColumn9.Visible = False
        TagColumn9.Width = 0
        RLVColumn29.EmbeddedControlTemplateType = Nothing
        RLVColumn29.ImageIndex = -1
        RLVColumn29.Name = "Project"
        RLVColumn29.Text = "Project"
        RLVColumn29.Width = 80
        RLVColumn24.CheckBoxes = True
        RLVColumn24.EmbeddedControlTemplateType = Nothing
        RLVColumn24.ImageIndex = -1
        RLVColumn24.Name = "Action"
        RLVColumn24.Text = "Action"
        RLVColumn24.Width = 0
        ProjColumn.EmbeddedControlTemplateType = Nothing
        ProjColumn.ImageIndex = -1
        ProjColumn.Name = "DueC"
        ProjColumn.Text = "DueC"
        ProjColumn.Visible = False
        ProjColumn.Width = 0
        CmColumn.EmbeddedControlTemplateType = Nothing
        CmColumn.ImageIndex = -1
        CmColumn.Name = "Due"
        CmColumn.Text = "Due"
        CmColumn.Width = 84
        DueColumn.EmbeddedControlTemplateType = Nothing
        DueColumn.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        DueColumn.ImageIndex = 26
        DueColumn.Name = "Memo"
        DueColumn.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        DueColumn.Text = "Memo"
        DueColumn.Width = 22
        MmColumn.EmbeddedControlTemplateType = Nothing
        MmColumn.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        MmColumn.ImageIndex = 27
        MmColumn.Name = "ChkLst"
        MmColumn.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        MmColumn.Text = "ChkLst"
        MmColumn.Width = 22
        LcColumn.EmbeddedControlTemplateType = Nothing
        LcColumn.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        LcColumn.ImageIndex = 14
        LcColumn.Name = "icoContact"
        LcColumn.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        LcColumn.Text = "icoContact"
        LcColumn.Width = 22
        ConColumn.EmbeddedControlTemplateType = Nothing
        ConColumn.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ConColumn.ImageIndex = 19
        ConColumn.Name = "icoAttach"
        ConColumn.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        ConColumn.Text = "icoAttach"
        ConColumn.Width = 22
        Acch.EmbeddedControlTemplateType = Nothing
        Acch.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Acch.ImageIndex = 10
        Acch.Name = "icoWait"
        Acch.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        Acch.Text = "icoWait"
        Acch.Width = 22
        Wtc.EmbeddedControlTemplateType = Nothing
        Wtc.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Wtc.ImageIndex = 28
        Wtc.Name = "icoProject"
        Wtc.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        Wtc.Text = "icoProject"
        Wtc.Width = 22
        ConxtColumn.EmbeddedControlTemplateType = Nothing
        ConxtColumn.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ConxtColumn.ImageIndex = 17
        ConxtColumn.Name = "icoPrivate"
        ConxtColumn.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        ConxtColumn.Text = "icoPrivate"
        ConxtColumn.Width = 22
        CatColumn.EmbeddedControlTemplateType = Nothing
        CatColumn.ImageIndex = -1
        CatColumn.Name = "Context"
        CatColumn.Text = "Context"
        CatColumn.Width = 80
        Project1Column.EmbeddedControlTemplateType = Nothing
        Project1Column.ImageIndex = -1
        Project1Column.Name = "Category"
        Project1Column.Text = "Category"
        Project1Column.Width = 80
        Me.rlstWFor.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {TagColumn9, RLVColumn29, RLVColumn24, ProjColumn, CmColumn, DueColumn, MmColumn, LcColumn, ConColumn, Acch, Wtc, ConxtColumn, CatColumn, Project1Column})
        Me.rlstWFor.DataMember = Nothing
        Me.rlstWFor.DataSource = Nothing
        Me.rlstWFor.DateFormat = RListview.DateFormating.yyyymmdd
        Me.rlstWFor.DrawSortArrows = False
        Me.rlstWFor.DrawToEnd = True
        Me.rlstWFor.HeaderHeight = 0
        Me.rlstWFor.HeaderVisible = False
        Me.rlstWFor.HorizontalGridLineSize = 0
        Me.rlstWFor.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlstWFor.ItemHeight = 20
        Me.rlstWFor.ItemType = RListview.MyListType.Action
        Me.rlstWFor.Location = New System.Drawing.Point(400, 253)
        Me.rlstWFor.MultiSelect = True
        Me.rlstWFor.Name = "rlstWFor"
        Me.rlstWFor.SelectedItemTypeNo = "None"
        Me.rlstWFor.SelectedTextColor = System.Drawing.Color.Black
        Me.rlstWFor.SelectionColor = System.Drawing.Color.Moccasin
        Me.rlstWFor.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.None
        Me.rlstWFor.ShowFocusRect = False
        Me.rlstWFor.Size = New System.Drawing.Size(226, 88)
        Me.rlstWFor.TabIndex = 96
        Me.rlstWFor.TabStop = False
        Me.rlstWFor.Tag = "0"
        Me.rlstWFor.Text = "RListview1"
        Me.rlstWFor.UnfocusedSelectionColor = System.Drawing.Color.Moccasin
        Me.rlstWFor.UnfocusedSelectionTextColor = System.Drawing.SystemColors.ControlText
        Me.rlstWFor.VerticalGridLineSize = 0
        Me.rlstWFor.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 9
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnAdd, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.NumericUpDown1, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbContext, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbCat, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCat, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDel, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(654, 28)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(1, 1)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(24, 25)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(297, 3)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(45, 21)
        Me.NumericUpDown1.TabIndex = 2
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(183, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 28)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Recent %d Day(s)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'cmbContext
        '
        Me.cmbContext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbContext.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbContext.FormattingEnabled = True
        Me.cmbContext.Location = New System.Drawing.Point(559, 3)
        Me.cmbContext.Name = "cmbContext"
        Me.cmbContext.Size = New System.Drawing.Size(92, 20)
        Me.cmbContext.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(536, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 28)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "@"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbCat
        '
        Me.cmbCat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(438, 3)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(92, 20)
        Me.cmbCat.TabIndex = 4
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(368, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(64, 28)
        Me.lblCat.TabIndex = 3
        Me.lblCat.Text = "Category :"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(27, 1)
        Me.btnDel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(24, 25)
        Me.btnDel.TabIndex = 1
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'CGredientPanel3
        '
        Me.CGredientPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CGredientPanel3.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.CGredientPanel3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.CGredientPanel3.Controls.Add(Me.TableLayoutPanel4)
        Me.CGredientPanel3.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CGredientPanel3.Location = New System.Drawing.Point(3, 33)
        Me.CGredientPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.CGredientPanel3.Name = "CGredientPanel3"
        Me.CGredientPanel3.Size = New System.Drawing.Size(654, 20)
        Me.CGredientPanel3.TabIndex = 94
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTab1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTab2, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.C_UpDownButton1, 4, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(654, 20)
        Me.TableLayoutPanel4.TabIndex = 83
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.Location = New System.Drawing.Point(51, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(4, 20)
        Me.Label8.TabIndex = 87
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTab1
        '
        Me.lblTab1.AutoSize = True
        Me.lblTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTab1.Location = New System.Drawing.Point(3, 0)
        Me.lblTab1.Name = "lblTab1"
        Me.lblTab1.Size = New System.Drawing.Size(42, 20)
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
        Me.lblTab2.Size = New System.Drawing.Size(42, 20)
        Me.lblTab2.TabIndex = 83
        Me.lblTab2.Text = "Label5"
        Me.lblTab2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C_UpDownButton1
        '
        Me.C_UpDownButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_UpDownButton1.BackColor = System.Drawing.Color.Transparent
        Me.C_UpDownButton1.Location = New System.Drawing.Point(589, 2)
        Me.C_UpDownButton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.C_UpDownButton1.MyRListview = Me.rlstAction
        Me.C_UpDownButton1.Name = "C_UpDownButton1"
        Me.C_UpDownButton1.Size = New System.Drawing.Size(62, 16)
        Me.C_UpDownButton1.TabIndex = 88
        '
        'rlstAction
        '
        Me.rlstAction.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstAction.AlternatingColors = True
        Me.rlstAction.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rlstAction.CMenuType = RListview.ContextMenuType.ActionOnly
        TagColumn37.EmbeddedControlTemplateType = Nothing
        TagColumn37.ImageIndex = -1
        TagColumn37.Name = "IDNo"
        TagColumn37.Text = "IDNo"
        TagColumn37.Visible = False
        TagColumn37.Width = 0
        TagColumn38.EmbeddedControlTemplateType = Nothing
        TagColumn38.ImageIndex = -1
        TagColumn38.Name = "Project"
        TagColumn38.Text = "Project"
        TagColumn38.Width = 80
        TagColumn39.CheckBoxes = True
        TagColumn39.EmbeddedControlTemplateType = Nothing
        TagColumn39.ImageIndex = -1
        TagColumn39.Name = "Action"
        TagColumn39.Text = "Action"
        TagColumn39.Width = 155
        TagColumn40.EmbeddedControlTemplateType = Nothing
        TagColumn40.ImageIndex = -1
        TagColumn40.Name = "DueC"
        TagColumn40.Text = "DueC"
        TagColumn40.Visible = False
        TagColumn40.Width = 0
        TagColumn41.EmbeddedControlTemplateType = Nothing
        TagColumn41.ImageIndex = -1
        TagColumn41.Name = "Due"
        TagColumn41.Text = "Due"
        TagColumn41.Width = 84
        TagColumn42.EmbeddedControlTemplateType = Nothing
        TagColumn42.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        TagColumn42.ImageIndex = 26
        TagColumn42.Name = "Memo"
        TagColumn42.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        TagColumn42.Text = "Memo"
        TagColumn42.Width = 22
        TagColumn43.EmbeddedControlTemplateType = Nothing
        TagColumn43.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        TagColumn43.ImageIndex = 27
        TagColumn43.Name = "ChkLst"
        TagColumn43.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        TagColumn43.Text = "ChkLst"
        TagColumn43.Width = 22
        TagColumn44.EmbeddedControlTemplateType = Nothing
        TagColumn44.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        TagColumn44.ImageIndex = 14
        TagColumn44.Name = "icoContact"
        TagColumn44.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        TagColumn44.Text = "icoContact"
        TagColumn44.Width = 22
        TagColumn45.EmbeddedControlTemplateType = Nothing
        TagColumn45.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        TagColumn45.ImageIndex = 19
        TagColumn45.Name = "icoAttach"
        TagColumn45.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        TagColumn45.Text = "icoAttach"
        TagColumn45.Width = 22
        TagColumn46.EmbeddedControlTemplateType = Nothing
        TagColumn46.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        TagColumn46.ImageIndex = 10
        TagColumn46.Name = "icoWait"
        TagColumn46.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        TagColumn46.Text = "icoWait"
        TagColumn46.Width = 22
        TagColumn47.EmbeddedControlTemplateType = Nothing
        TagColumn47.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        TagColumn47.ImageIndex = 28
        TagColumn47.Name = "icoProject"
        TagColumn47.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        TagColumn47.Text = "icoProject"
        TagColumn47.Width = 22
        TagColumn48.EmbeddedControlTemplateType = Nothing
        TagColumn48.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        TagColumn48.ImageIndex = 17
        TagColumn48.Name = "icoPrivate"
        TagColumn48.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        TagColumn48.Text = "icoPrivate"
        TagColumn48.Width = 22
        TagColumn49.EmbeddedControlTemplateType = Nothing
        TagColumn49.ImageIndex = -1
        TagColumn49.Name = "Context"
        TagColumn49.Text = "Context"
        TagColumn49.Width = 80
        TagColumn50.EmbeddedControlTemplateType = Nothing
        TagColumn50.ImageIndex = -1
        TagColumn50.Name = "Category"
        TagColumn50.Text = "Category"
        TagColumn50.Width = 80
        Me.rlstAction.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {TagColumn37, TagColumn38, TagColumn39, TagColumn40, TagColumn41, TagColumn42, TagColumn43, TagColumn44, TagColumn45, TagColumn46, TagColumn47, TagColumn48, TagColumn49, TagColumn50})
        Me.rlstAction.DataMember = Nothing
        Me.rlstAction.DataSource = Nothing
        Me.rlstAction.DateFormat = RListview.DateFormating.yyyymmdd
        Me.rlstAction.DrawSortArrows = False
        Me.rlstAction.DrawToEnd = True
        Me.rlstAction.HorizontalGridLineSize = 0
        Me.rlstAction.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlstAction.ItemHeight = 20
        Me.rlstAction.ItemType = RListview.MyListType.Action
        Me.rlstAction.Location = New System.Drawing.Point(3, 53)
        Me.rlstAction.MultiSelect = True
        Me.rlstAction.Name = "rlstAction"
        Me.rlstAction.SelectedItemTypeNo = "None"
        Me.rlstAction.SelectedTextColor = System.Drawing.Color.White
        Me.rlstAction.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstAction.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.None
        Me.rlstAction.ShowFocusRect = False
        Me.rlstAction.Size = New System.Drawing.Size(654, 456)
        Me.rlstAction.TabIndex = 2
        Me.rlstAction.Tag = "0"
        Me.rlstAction.Text = "RListview1"
        Me.rlstAction.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstAction.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlstAction.VerticalGridLineSize = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 4)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer2.Size = New System.Drawing.Size(328, 513)
        Me.SplitContainer2.SplitterDistance = 289
        Me.SplitContainer2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Uc_ActionDetail1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(2, 2, 0, 0)
        Me.Panel3.Size = New System.Drawing.Size(328, 289)
        Me.Panel3.TabIndex = 0
        '
        'Uc_ActionDetail1
        '
        Me.Uc_ActionDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_ActionDetail1.Location = New System.Drawing.Point(2, 2)
        Me.Uc_ActionDetail1.Name = "Uc_ActionDetail1"
        Me.Uc_ActionDetail1.Size = New System.Drawing.Size(324, 285)
        Me.Uc_ActionDetail1.TabIndex = 0
        Me.Uc_ActionDetail1.Tag = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(328, 220)
        Me.Panel4.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBox2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPrjStatusIcon, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.llblProject, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.rlstActinPrj, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(326, 218)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'CheckBox2
        '
        Me.CheckBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox2.Location = New System.Drawing.Point(306, 0)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(19, 19)
        Me.CheckBox2.TabIndex = 78
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'lblPrjStatusIcon
        '
        Me.lblPrjStatusIcon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPrjStatusIcon.Image = CType(resources.GetObject("lblPrjStatusIcon.Image"), System.Drawing.Image)
        Me.lblPrjStatusIcon.Location = New System.Drawing.Point(3, 0)
        Me.lblPrjStatusIcon.Name = "lblPrjStatusIcon"
        Me.lblPrjStatusIcon.Size = New System.Drawing.Size(18, 20)
        Me.lblPrjStatusIcon.TabIndex = 52
        Me.lblPrjStatusIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'llblProject
        '
        Me.llblProject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llblProject.Location = New System.Drawing.Point(27, 0)
        Me.llblProject.Name = "llblProject"
        Me.llblProject.Size = New System.Drawing.Size(276, 20)
        Me.llblProject.TabIndex = 0
        Me.llblProject.TabStop = True
        Me.llblProject.Text = "LinkLabel1"
        Me.llblProject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rlstActinPrj
        '
        Me.rlstActinPrj.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActinPrj.AlternatingColors = True
        Me.rlstActinPrj.CMenuType = RListview.ContextMenuType.ActionOnly
        ProjColumn1.EmbeddedControlTemplateType = Nothing
        ProjColumn1.ImageIndex = -1
        ProjColumn1.Name = "IDNo"
        ProjColumn1.Text = "IDNo"
        ProjColumn1.Visible = False
        ProjColumn1.Width = 0
        CmColumn1.EmbeddedControlTemplateType = Nothing
        CmColumn1.ImageIndex = -1
        CmColumn1.Name = "Project"
        CmColumn1.Text = "Project"
        CmColumn1.Width = 80
        DueColumn2.CheckBoxes = True
        DueColumn2.EmbeddedControlTemplateType = Nothing
        DueColumn2.ImageIndex = -1
        DueColumn2.Name = "Action"
        DueColumn2.Text = "Action"
        DueColumn2.Width = 0
        MmColumn1.EmbeddedControlTemplateType = Nothing
        MmColumn1.ImageIndex = -1
        MmColumn1.Name = "DueC"
        MmColumn1.Text = "DueC"
        MmColumn1.Visible = False
        MmColumn1.Width = 0
        LcColumn1.EmbeddedControlTemplateType = Nothing
        LcColumn1.ImageIndex = -1
        LcColumn1.Name = "Due"
        LcColumn1.Text = "Due"
        LcColumn1.Width = 84
        ConColumn1.EmbeddedControlTemplateType = Nothing
        ConColumn1.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ConColumn1.ImageIndex = 26
        ConColumn1.Name = "Memo"
        ConColumn1.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        ConColumn1.Text = "Memo"
        ConColumn1.Width = 22
        Acch1.EmbeddedControlTemplateType = Nothing
        Acch1.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Acch1.ImageIndex = 27
        Acch1.Name = "ChkLst"
        Acch1.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        Acch1.Text = "ChkLst"
        Acch1.Width = 22
        Wtc1.EmbeddedControlTemplateType = Nothing
        Wtc1.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Wtc1.ImageIndex = 14
        Wtc1.Name = "icoContact"
        Wtc1.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        Wtc1.Text = "icoContact"
        Wtc1.Width = 22
        ConxtColumn1.EmbeddedControlTemplateType = Nothing
        ConxtColumn1.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ConxtColumn1.ImageIndex = 19
        ConxtColumn1.Name = "icoAttach"
        ConxtColumn1.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        ConxtColumn1.Text = "icoAttach"
        ConxtColumn1.Width = 22
        CatColumn1.EmbeddedControlTemplateType = Nothing
        CatColumn1.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        CatColumn1.ImageIndex = 10
        CatColumn1.Name = "icoWait"
        CatColumn1.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        CatColumn1.Text = "icoWait"
        CatColumn1.Width = 22
        RLVColumn25.EmbeddedControlTemplateType = Nothing
        RLVColumn25.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn25.ImageIndex = 28
        RLVColumn25.Name = "icoProject"
        RLVColumn25.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn25.Text = "icoProject"
        RLVColumn25.Width = 22
        RLVColumn26.EmbeddedControlTemplateType = Nothing
        RLVColumn26.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn26.ImageIndex = 17
        RLVColumn26.Name = "icoPrivate"
        RLVColumn26.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn26.Text = "icoPrivate"
        RLVColumn26.Width = 22
        RLVColumn27.EmbeddedControlTemplateType = Nothing
        RLVColumn27.ImageIndex = -1
        RLVColumn27.Name = "Context"
        RLVColumn27.Text = "Context"
        RLVColumn27.Width = 80
        RLVColumn28.EmbeddedControlTemplateType = Nothing
        RLVColumn28.ImageIndex = -1
        RLVColumn28.Name = "Category"
        RLVColumn28.Text = "Category"
        RLVColumn28.Width = 80
        Me.rlstActinPrj.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {ProjColumn1, CmColumn1, DueColumn2, MmColumn1, LcColumn1, ConColumn1, Acch1, Wtc1, ConxtColumn1, CatColumn1, RLVColumn25, RLVColumn26, RLVColumn27, RLVColumn28})
        Me.TableLayoutPanel1.SetColumnSpan(Me.rlstActinPrj, 3)
        Me.rlstActinPrj.DataMember = Nothing
        Me.rlstActinPrj.DataSource = Nothing
        Me.rlstActinPrj.DateFormat = RListview.DateFormating.yyyymmdd
        Me.rlstActinPrj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rlstActinPrj.DrawSortArrows = False
        Me.rlstActinPrj.DrawToEnd = True
        Me.rlstActinPrj.HideSelection = True
        Me.rlstActinPrj.HorizontalGridLineSize = 0
        Me.rlstActinPrj.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlstActinPrj.ItemHeight = 20
        Me.rlstActinPrj.ItemType = RListview.MyListType.Action
        Me.rlstActinPrj.Location = New System.Drawing.Point(3, 23)
        Me.rlstActinPrj.MultiSelect = True
        Me.rlstActinPrj.Name = "rlstActinPrj"
        Me.rlstActinPrj.SelectedItemTypeNo = "None"
        Me.rlstActinPrj.SelectedTextColor = System.Drawing.Color.White
        Me.rlstActinPrj.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActinPrj.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.None
        Me.rlstActinPrj.ShowFocusRect = False
        Me.rlstActinPrj.Size = New System.Drawing.Size(320, 192)
        Me.rlstActinPrj.TabIndex = 1
        Me.rlstActinPrj.Tag = "0"
        Me.rlstActinPrj.Text = "RListview1"
        Me.rlstActinPrj.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActinPrj.UnfocusedSelectionTextColor = System.Drawing.SystemColors.ControlText
        Me.rlstActinPrj.VerticalGridLineSize = 0
        '
        'cfrmAction
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "cfrmAction"
        Me.Size = New System.Drawing.Size(1000, 520)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CGredientPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents rlstAction As DalvaBex.RListview
    Friend WithEvents CGredientPanel3 As DalvaBex.cGredientPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTab1 As System.Windows.Forms.Label
    Friend WithEvents lblTab2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbContext As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents rlstWFor As DalvaBex.RListview
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Uc_ActionDetail1 As DalvaBex.uc_DetailAction
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents llblProject As System.Windows.Forms.LinkLabel
    Friend WithEvents rlstActinPrj As DalvaBex.RListview
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblPrjStatusIcon As System.Windows.Forms.Label
    Friend WithEvents C_UpDownButton1 As DalvaBex.c_UpDownButton

End Class

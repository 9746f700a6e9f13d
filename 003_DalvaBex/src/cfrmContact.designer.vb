<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfrmContact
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
        Dim RLVColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn8 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn9 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn10 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn11 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn12 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn13 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn14 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn15 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn16 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn17 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn3 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn4 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn5 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn6 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn7 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn18 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn19 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn20 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn21 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn8 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn9 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn10 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn11 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn12 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn13 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn14 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn15 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn16 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn17 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn3 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn4 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rlstContact = New DalvaBex.RListview
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnDel = New System.Windows.Forms.Button
        Me.txtFilter = New System.Windows.Forms.TextBox
        Me.btnFilter = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.cmbCat = New System.Windows.Forms.ComboBox
        Me.lblCat = New System.Windows.Forms.Label
        Me.lblFilter = New System.Windows.Forms.Label
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Uc_DetailContact1 = New DalvaBex.uc_DetailContact
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.CGredientLabel2 = New DalvaBex.cGredientLabel
        Me.rlstActInCont = New DalvaBex.RListview
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(3, 4, 0, 3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 4, 3, 3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1024, 520)
        Me.SplitContainer1.SplitterDistance = 650
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rlstContact)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(647, 513)
        Me.Panel2.TabIndex = 0
        '
        'rlstContact
        '
        Me.rlstContact.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstContact.AlternatingColors = True
        Me.rlstContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rlstContact.CMenuType = DalvaBex.RListview.ContextMenuType.Contact
        RLVColumn1.EmbeddedControlTemplateType = Nothing
        RLVColumn1.ImageIndex = -1
        RLVColumn1.Name = "IDNo"
        RLVColumn1.Text = "IDNo"
        RLVColumn1.Visible = False
        RLVColumn1.Width = 0
        RLVColumn2.EmbeddedControlTemplateType = Nothing
        RLVColumn2.ImageIndex = -1
        RLVColumn2.Name = "ShownName"
        RLVColumn2.Text = "ShownName"
        RLVColumn2.Width = 194
        RLVColumn5.EmbeddedControlTemplateType = Nothing
        RLVColumn5.ImageIndex = -1
        RLVColumn5.Name = "Name"
        RLVColumn5.Text = "Name"
        RLVColumn5.Width = 150
        RLVColumn6.EmbeddedControlTemplateType = Nothing
        RLVColumn6.ImageIndex = -1
        RLVColumn6.Name = "Company"
        RLVColumn6.Text = "Company"
        RLVColumn6.Width = 150
        RLVColumn7.EmbeddedControlTemplateType = Nothing
        RLVColumn7.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn7.ImageIndex = 26
        RLVColumn7.Name = "icoMemo"
        RLVColumn7.SortType = RicherComponents.Controls.RLVCommon.SortTypes.NotSet
        RLVColumn7.Text = "icoMemo"
        RLVColumn7.Width = 22
        RLVColumn18.EmbeddedControlTemplateType = Nothing
        RLVColumn18.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn18.ImageIndex = 17
        RLVColumn18.Name = "icoPrivate"
        RLVColumn18.SortType = RicherComponents.Controls.RLVCommon.SortTypes.NotSet
        RLVColumn18.Text = "icoPrivate"
        RLVColumn18.Width = 22
        RLVColumn19.EmbeddedControlTemplateType = Nothing
        RLVColumn19.ImageIndex = -1
        RLVColumn19.Name = "Category"
        RLVColumn19.Text = "Category"
        RLVColumn19.Width = 80
        Me.rlstContact.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn1, RLVColumn2, RLVColumn5, RLVColumn6, RLVColumn7, RLVColumn18, RLVColumn19})
        Me.rlstContact.DataMember = Nothing
        Me.rlstContact.DataSource = Nothing
        Me.rlstContact.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.rlstContact.DrawSortArrows = False
        Me.rlstContact.DrawToEnd = True
        Me.rlstContact.HorizontalGridLineSize = 0
        Me.rlstContact.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlstContact.ItemHeight = 20
        Me.rlstContact.ItemType = DalvaBex.RListview.MyListType.Contact
        Me.rlstContact.Location = New System.Drawing.Point(3, 35)
        Me.rlstContact.MultiSelect = True
        Me.rlstContact.Name = "rlstContact"
        Me.rlstContact.SelectedItemTypeNo = "None"
        Me.rlstContact.SelectedTextColor = System.Drawing.Color.White
        Me.rlstContact.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstContact.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.NotSet
        Me.rlstContact.ShowFocusRect = False
        Me.rlstContact.Size = New System.Drawing.Size(639, 473)
        Me.rlstContact.TabIndex = 0
        Me.rlstContact.Text = "RListview1"
        Me.rlstContact.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstContact.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlstContact.VerticalGridLineSize = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 9
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnDel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFilter, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFilter, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAdd, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbCat, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCat, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblFilter, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(639, 28)
        Me.TableLayoutPanel2.TabIndex = 0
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
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(253, 3)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(130, 21)
        Me.txtFilter.TabIndex = 2
        '
        'btnFilter
        '
        Me.btnFilter.Location = New System.Drawing.Point(387, 1)
        Me.btnFilter.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(24, 24)
        Me.btnFilter.TabIndex = 3
        Me.btnFilter.TabStop = False
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(413, 1)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(24, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.TabStop = False
        Me.btnCancel.UseVisualStyleBackColor = True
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
        'cmbCat
        '
        Me.cmbCat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(531, 3)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(105, 20)
        Me.cmbCat.TabIndex = 5
        Me.cmbCat.TabStop = False
        '
        'lblCat
        '
        Me.lblCat.AutoSize = True
        Me.lblCat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCat.Location = New System.Drawing.Point(461, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(64, 28)
        Me.lblCat.TabIndex = 2
        Me.lblCat.Text = "Category :"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFilter
        '
        Me.lblFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFilter.AutoSize = True
        Me.lblFilter.Location = New System.Drawing.Point(207, 0)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(40, 28)
        Me.lblFilter.TabIndex = 11
        Me.lblFilter.Text = "Filter :"
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer2.Size = New System.Drawing.Size(367, 513)
        Me.SplitContainer2.SplitterDistance = 369
        Me.SplitContainer2.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Uc_DetailContact1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2, 2, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(367, 369)
        Me.Panel1.TabIndex = 1
        '
        'Uc_DetailContact1
        '
        Me.Uc_DetailContact1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_DetailContact1.Location = New System.Drawing.Point(2, 2)
        Me.Uc_DetailContact1.Name = "Uc_DetailContact1"
        Me.Uc_DetailContact1.Size = New System.Drawing.Size(363, 365)
        Me.Uc_DetailContact1.TabIndex = 0
        Me.Uc_DetailContact1.TabStop = False
        Me.Uc_DetailContact1.Tag = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.CGredientLabel2)
        Me.Panel4.Controls.Add(Me.rlstActInCont)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(367, 140)
        Me.Panel4.TabIndex = 2
        '
        'CGredientLabel2
        '
        Me.CGredientLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CGredientLabel2.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.CGredientLabel2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.CGredientLabel2.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CGredientLabel2.Location = New System.Drawing.Point(3, 3)
        Me.CGredientLabel2.Name = "CGredientLabel2"
        Me.CGredientLabel2.Size = New System.Drawing.Size(361, 20)
        Me.CGredientLabel2.TabIndex = 23
        Me.CGredientLabel2.Text = "C"
        Me.CGredientLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rlstActInCont
        '
        Me.rlstActInCont.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActInCont.AlternatingColors = True
        Me.rlstActInCont.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rlstActInCont.CMenuType = DalvaBex.RListview.ContextMenuType.ActionOnly
        RLVColumn20.EmbeddedControlTemplateType = Nothing
        RLVColumn20.ImageIndex = -1
        RLVColumn20.Name = "IDNo"
        RLVColumn20.Text = "IDNo"
        RLVColumn20.Visible = False
        RLVColumn20.Width = 0
        RLVColumn21.EmbeddedControlTemplateType = Nothing
        RLVColumn21.ImageIndex = -1
        RLVColumn21.Name = "Project"
        RLVColumn21.Text = "Project"
        RLVColumn21.Width = 80
        RLVColumn8.CheckBoxes = True
        RLVColumn8.EmbeddedControlTemplateType = Nothing
        RLVColumn8.ImageIndex = -1
        RLVColumn8.Name = "Action"
        RLVColumn8.Text = "Action"
        RLVColumn8.Width = 0
        RLVColumn9.EmbeddedControlTemplateType = Nothing
        RLVColumn9.ImageIndex = -1
        RLVColumn9.Name = "DueC"
        RLVColumn9.Text = "DueC"
        RLVColumn9.Visible = False
        RLVColumn9.Width = 0
        RLVColumn10.EmbeddedControlTemplateType = Nothing
        RLVColumn10.ImageIndex = -1
        RLVColumn10.Name = "Due"
        RLVColumn10.Text = "Due"
        RLVColumn10.Width = 84
        RLVColumn11.EmbeddedControlTemplateType = Nothing
        RLVColumn11.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn11.ImageIndex = 26
        RLVColumn11.Name = "Memo"
        RLVColumn11.SortType = RicherComponents.Controls.RLVCommon.SortTypes.NotSet
        RLVColumn11.Text = "Memo"
        RLVColumn11.Width = 22
        RLVColumn12.EmbeddedControlTemplateType = Nothing
        RLVColumn12.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn12.ImageIndex = 27
        RLVColumn12.Name = "ChkLst"
        RLVColumn12.SortType = RicherComponents.Controls.RLVCommon.SortTypes.NotSet
        RLVColumn12.Text = "ChkLst"
        RLVColumn12.Width = 22
        RLVColumn13.EmbeddedControlTemplateType = Nothing
        RLVColumn13.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn13.ImageIndex = 14
        RLVColumn13.Name = "icoContact"
        RLVColumn13.SortType = RicherComponents.Controls.RLVCommon.SortTypes.NotSet
        RLVColumn13.Text = "icoContact"
        RLVColumn13.Width = 22
        RLVColumn14.EmbeddedControlTemplateType = Nothing
        RLVColumn14.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn14.ImageIndex = 19
        RLVColumn14.Name = "icoAttach"
        RLVColumn14.SortType = RicherComponents.Controls.RLVCommon.SortTypes.NotSet
        RLVColumn14.Text = "icoAttach"
        RLVColumn14.Width = 22
        RLVColumn15.EmbeddedControlTemplateType = Nothing
        RLVColumn15.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn15.ImageIndex = 10
        RLVColumn15.Name = "icoWait"
        RLVColumn15.SortType = RicherComponents.Controls.RLVCommon.SortTypes.NotSet
        RLVColumn15.Text = "icoWait"
        RLVColumn15.Width = 22
        RLVColumn16.EmbeddedControlTemplateType = Nothing
        RLVColumn16.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn16.ImageIndex = 28
        RLVColumn16.Name = "icoProject"
        RLVColumn16.SortType = RicherComponents.Controls.RLVCommon.SortTypes.NotSet
        RLVColumn16.Text = "icoProject"
        RLVColumn16.Width = 22
        RLVColumn17.EmbeddedControlTemplateType = Nothing
        RLVColumn17.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn17.ImageIndex = 17
        RLVColumn17.Name = "icoPrivate"
        RLVColumn17.SortType = RicherComponents.Controls.RLVCommon.SortTypes.NotSet
        RLVColumn17.Text = "icoPrivate"
        RLVColumn17.Width = 22
        RLVColumn3.EmbeddedControlTemplateType = Nothing
        RLVColumn3.ImageIndex = -1
        RLVColumn3.Name = "Context"
        RLVColumn3.Text = "Context"
        RLVColumn3.Width = 80
        RLVColumn4.EmbeddedControlTemplateType = Nothing
        RLVColumn4.ImageIndex = -1
        RLVColumn4.Name = "Category"
        RLVColumn4.Text = "Category"
        RLVColumn4.Width = 80
        Me.rlstActInCont.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn20, RLVColumn21, RLVColumn8, RLVColumn9, RLVColumn10, RLVColumn11, RLVColumn12, RLVColumn13, RLVColumn14, RLVColumn15, RLVColumn16, RLVColumn17, RLVColumn3, RLVColumn4})
        Me.rlstActInCont.DataMember = Nothing
        Me.rlstActInCont.DataSource = Nothing
        Me.rlstActInCont.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.rlstActInCont.DrawSortArrows = False
        Me.rlstActInCont.DrawToEnd = True
        Me.rlstActInCont.HideSelection = True
        Me.rlstActInCont.HorizontalGridLineSize = 0
        Me.rlstActInCont.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlstActInCont.ItemHeight = 20
        Me.rlstActInCont.ItemType = DalvaBex.RListview.MyListType.Action
        Me.rlstActInCont.Location = New System.Drawing.Point(3, 23)
        Me.rlstActInCont.MultiSelect = True
        Me.rlstActInCont.Name = "rlstActInCont"
        Me.rlstActInCont.SelectedItemTypeNo = "None"
        Me.rlstActInCont.SelectedTextColor = System.Drawing.Color.White
        Me.rlstActInCont.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActInCont.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.NotSet
        Me.rlstActInCont.ShowFocusRect = False
        Me.rlstActInCont.Size = New System.Drawing.Size(361, 112)
        Me.rlstActInCont.TabIndex = 0
        Me.rlstActInCont.Tag = "0"
        Me.rlstActInCont.Text = "RListview1"
        Me.rlstActInCont.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActInCont.UnfocusedSelectionTextColor = System.Drawing.SystemColors.ControlText
        Me.rlstActInCont.VerticalGridLineSize = 0
        '
        'cfrmContact
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "cfrmContact"
        Me.Size = New System.Drawing.Size(1024, 520)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rlstContact As DalvaBex.RListview
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Uc_DetailContact1 As DalvaBex.uc_DetailContact
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CGredientLabel2 As DalvaBex.cGredientLabel
    Friend WithEvents rlstActInCont As DalvaBex.RListview
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class

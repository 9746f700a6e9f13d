<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_DetailProject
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblPrivateIcon = New System.Windows.Forms.Label
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.tpProject = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblCatText = New System.Windows.Forms.Label
        Me.lblCat = New System.Windows.Forms.Label
        Me.lblDuringText = New System.Windows.Forms.Label
        Me.lblDuring = New System.Windows.Forms.Label
        Me.lblStatusText = New System.Windows.Forms.Label
        Me.lblStatusIcon = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblProgressText = New System.Windows.Forms.Label
        Me.lblProgress = New System.Windows.Forms.Label
        Me.lblContactText = New System.Windows.Forms.Label
        Me.Uc_ContactListView1 = New DalvaBex.uc_ContactListView
        Me.lblTitle = New System.Windows.Forms.Label
        Me.tpOutcome = New System.Windows.Forms.TabPage
        Me.Uc_RichTextboxOutcome = New DalvaBex.uc_RichTextbox
        Me.tpMemo = New System.Windows.Forms.TabPage
        Me.Uc_RichTextboxMemo = New DalvaBex.uc_RichTextbox
        Me.tpAttach = New System.Windows.Forms.TabPage
        Me.Uc_AttachedListView1 = New DalvaBex.uc_AttachedListView
        Me.rlstActInPrj = New DalvaBex.RListview
        Me.lblActions = New DalvaBex.cGredientLabel
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tbMain.SuspendLayout()
        Me.tpProject.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tpOutcome.SuspendLayout()
        Me.tpMemo.SuspendLayout()
        Me.tpAttach.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tbMain)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.rlstActInPrj)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblActions)
        Me.SplitContainer1.Size = New System.Drawing.Size(341, 513)
        Me.SplitContainer1.SplitterDistance = 290
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.lblPrivateIcon)
        Me.Panel1.Location = New System.Drawing.Point(318, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(23, 18)
        Me.Panel1.TabIndex = 1
        '
        'lblPrivateIcon
        '
        Me.lblPrivateIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrivateIcon.Location = New System.Drawing.Point(2, 2)
        Me.lblPrivateIcon.Name = "lblPrivateIcon"
        Me.lblPrivateIcon.Size = New System.Drawing.Size(18, 15)
        Me.lblPrivateIcon.TabIndex = 0
        Me.lblPrivateIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.tpProject)
        Me.tbMain.Controls.Add(Me.tpOutcome)
        Me.tbMain.Controls.Add(Me.tpMemo)
        Me.tbMain.Controls.Add(Me.tpAttach)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(341, 290)
        Me.tbMain.TabIndex = 0
        '
        'tpProject
        '
        Me.tpProject.Controls.Add(Me.TableLayoutPanel1)
        Me.tpProject.Controls.Add(Me.lblTitle)
        Me.tpProject.Location = New System.Drawing.Point(4, 23)
        Me.tpProject.Name = "tpProject"
        Me.tpProject.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProject.Size = New System.Drawing.Size(333, 263)
        Me.tpProject.TabIndex = 0
        Me.tpProject.Text = "Project"
        Me.tpProject.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblCatText, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCat, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDuringText, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDuring, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblStatusText, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblStatusIcon, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblStatus, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProgressText, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProgress, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblContactText, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Uc_ContactListView1, 1, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 32)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblCat, 2)
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblDuring, 2)
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblProgress, 2)
        Me.TableLayoutPanel1.SetColumnSpan(Me.Uc_ContactListView1, 2)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(321, 225)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'lblCatText
        '
        Me.lblCatText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCatText.AutoSize = True
        Me.lblCatText.Location = New System.Drawing.Point(3, 0)
        Me.lblCatText.Name = "lblCatText"
        Me.lblCatText.Size = New System.Drawing.Size(64, 23)
        Me.lblCatText.TabIndex = 0
        Me.lblCatText.Text = "Category :"
        Me.lblCatText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCat
        '
        Me.lblCat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCat.Location = New System.Drawing.Point(73, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(245, 23)
        Me.lblCat.TabIndex = 1
        Me.lblCat.Text = "Business"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDuringText
        '
        Me.lblDuringText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDuringText.AutoSize = True
        Me.lblDuringText.Location = New System.Drawing.Point(3, 23)
        Me.lblDuringText.Name = "lblDuringText"
        Me.lblDuringText.Size = New System.Drawing.Size(64, 23)
        Me.lblDuringText.TabIndex = 2
        Me.lblDuringText.Text = "During :"
        Me.lblDuringText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDuring
        '
        Me.lblDuring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDuring.Location = New System.Drawing.Point(73, 23)
        Me.lblDuring.Name = "lblDuring"
        Me.lblDuring.Size = New System.Drawing.Size(245, 23)
        Me.lblDuring.TabIndex = 3
        Me.lblDuring.Text = "2009-05-20 ~ 2009-06-20"
        Me.lblDuring.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatusText
        '
        Me.lblStatusText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatusText.AutoSize = True
        Me.lblStatusText.Location = New System.Drawing.Point(3, 46)
        Me.lblStatusText.Name = "lblStatusText"
        Me.lblStatusText.Size = New System.Drawing.Size(64, 23)
        Me.lblStatusText.TabIndex = 4
        Me.lblStatusText.Text = "Status :"
        Me.lblStatusText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatusIcon
        '
        Me.lblStatusIcon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatusIcon.Location = New System.Drawing.Point(73, 46)
        Me.lblStatusIcon.Name = "lblStatusIcon"
        Me.lblStatusIcon.Size = New System.Drawing.Size(14, 23)
        Me.lblStatusIcon.TabIndex = 5
        '
        'lblStatus
        '
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatus.Location = New System.Drawing.Point(93, 46)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(225, 23)
        Me.lblStatus.TabIndex = 6
        Me.lblStatus.Text = "In Progress"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProgressText
        '
        Me.lblProgressText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgressText.AutoSize = True
        Me.lblProgressText.Location = New System.Drawing.Point(3, 69)
        Me.lblProgressText.Name = "lblProgressText"
        Me.lblProgressText.Size = New System.Drawing.Size(64, 23)
        Me.lblProgressText.TabIndex = 7
        Me.lblProgressText.Text = "Progress :"
        Me.lblProgressText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProgress
        '
        Me.lblProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgress.Location = New System.Drawing.Point(73, 69)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(245, 23)
        Me.lblProgress.TabIndex = 8
        Me.lblProgress.Text = "0 %"
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactText
        '
        Me.lblContactText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblContactText.AutoSize = True
        Me.lblContactText.Location = New System.Drawing.Point(3, 100)
        Me.lblContactText.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.lblContactText.Name = "lblContactText"
        Me.lblContactText.Size = New System.Drawing.Size(64, 12)
        Me.lblContactText.TabIndex = 9
        Me.lblContactText.Text = "Contact :"
        Me.lblContactText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Uc_ContactListView1
        '
        Me.Uc_ContactListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_ContactListView1.Location = New System.Drawing.Point(70, 97)
        Me.Uc_ContactListView1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Uc_ContactListView1.Name = "Uc_ContactListView1"
        Me.Uc_ContactListView1.ShowButton = False
        Me.Uc_ContactListView1.Size = New System.Drawing.Size(251, 128)
        Me.Uc_ContactListView1.TabIndex = 10
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(3, 7)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(324, 19)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Project Item"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpOutcome
        '
        Me.tpOutcome.Controls.Add(Me.Uc_RichTextboxOutcome)
        Me.tpOutcome.Location = New System.Drawing.Point(4, 23)
        Me.tpOutcome.Name = "tpOutcome"
        Me.tpOutcome.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOutcome.Size = New System.Drawing.Size(333, 263)
        Me.tpOutcome.TabIndex = 1
        Me.tpOutcome.Text = "Outcome"
        Me.tpOutcome.UseVisualStyleBackColor = True
        '
        'Uc_RichTextboxOutcome
        '
        Me.Uc_RichTextboxOutcome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_RichTextboxOutcome.Editable = False
        Me.Uc_RichTextboxOutcome.Location = New System.Drawing.Point(3, 3)
        Me.Uc_RichTextboxOutcome.Name = "Uc_RichTextboxOutcome"
        Me.Uc_RichTextboxOutcome.Size = New System.Drawing.Size(327, 257)
        Me.Uc_RichTextboxOutcome.TabIndex = 0
        '
        'tpMemo
        '
        Me.tpMemo.Controls.Add(Me.Uc_RichTextboxMemo)
        Me.tpMemo.Location = New System.Drawing.Point(4, 23)
        Me.tpMemo.Name = "tpMemo"
        Me.tpMemo.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMemo.Size = New System.Drawing.Size(333, 263)
        Me.tpMemo.TabIndex = 2
        Me.tpMemo.Text = "Memo"
        Me.tpMemo.UseVisualStyleBackColor = True
        '
        'Uc_RichTextboxMemo
        '
        Me.Uc_RichTextboxMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_RichTextboxMemo.Editable = False
        Me.Uc_RichTextboxMemo.Location = New System.Drawing.Point(3, 3)
        Me.Uc_RichTextboxMemo.Name = "Uc_RichTextboxMemo"
        Me.Uc_RichTextboxMemo.Size = New System.Drawing.Size(327, 257)
        Me.Uc_RichTextboxMemo.TabIndex = 0
        '
        'tpAttach
        '
        Me.tpAttach.Controls.Add(Me.Uc_AttachedListView1)
        Me.tpAttach.Location = New System.Drawing.Point(4, 23)
        Me.tpAttach.Name = "tpAttach"
        Me.tpAttach.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAttach.Size = New System.Drawing.Size(333, 263)
        Me.tpAttach.TabIndex = 3
        Me.tpAttach.Text = "Attach"
        Me.tpAttach.UseVisualStyleBackColor = True
        '
        'Uc_AttachedListView1
        '
        Me.Uc_AttachedListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_AttachedListView1.ItemText = "Item"
        Me.Uc_AttachedListView1.Location = New System.Drawing.Point(3, 3)
        Me.Uc_AttachedListView1.Name = "Uc_AttachedListView1"
        Me.Uc_AttachedListView1.PathText = "Path"
        Me.Uc_AttachedListView1.ShowButton = False
        Me.Uc_AttachedListView1.ShowListHeader = True
        Me.Uc_AttachedListView1.Size = New System.Drawing.Size(327, 257)
        Me.Uc_AttachedListView1.TabIndex = 0
        '
        'lblActions
        '
        Me.lblActions.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.lblActions.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblActions.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblActions.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblActions.Location = New System.Drawing.Point(0, 0)
        Me.lblActions.Name = "lblActions"
        Me.lblActions.Size = New System.Drawing.Size(341, 20)
        Me.lblActions.TabIndex = 0
        Me.lblActions.Text = "Next Action"
        Me.lblActions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rlstActInPrj
        '
        Me.rlstActInPrj.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActInPrj.AlternatingColors = True
        Me.rlstActInPrj.CMenuType = DalvaBex.RListview.ContextMenuType.ActionOnly
        Me.rlstActInPrj.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.rlstActInPrj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rlstActInPrj.DrawSortArrows = False
        Me.rlstActInPrj.DrawToEnd = True
        Me.rlstActInPrj.HideSelection = True
        Me.rlstActInPrj.HorizontalGridLineSize = 0
        Me.rlstActInPrj.ItemHeight = 20
        Me.rlstActInPrj.ItemType = DalvaBex.RListview.MyListType.Action
        Me.rlstActInPrj.Location = New System.Drawing.Point(0, 20)
        Me.rlstActInPrj.MultiSelect = True
        Me.rlstActInPrj.Name = "rlstActInPrj"
        Me.rlstActInPrj.SelectedItemTypeNo = "None"
        Me.rlstActInPrj.SelectedTextColor = System.Drawing.Color.White
        Me.rlstActInPrj.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActInPrj.ShowFocusRect = False
        Me.rlstActInPrj.Size = New System.Drawing.Size(341, 199)
        Me.rlstActInPrj.TabIndex = 1
        Me.rlstActInPrj.Tag = "0"
        Me.rlstActInPrj.Text = "rlstActInPrj"
        Me.rlstActInPrj.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstActInPrj.UnfocusedSelectionTextColor = System.Drawing.SystemColors.ControlText
        Me.rlstActInPrj.VerticalGridLineSize = 0
        '
        'uc_DetailProject
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "uc_DetailProject"
        Me.Size = New System.Drawing.Size(341, 513)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.tbMain.ResumeLayout(False)
        Me.tpProject.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tpOutcome.ResumeLayout(False)
        Me.tpMemo.ResumeLayout(False)
        Me.tpAttach.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblPrivateIcon As System.Windows.Forms.Label
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents tpProject As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCatText As System.Windows.Forms.Label
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents lblDuringText As System.Windows.Forms.Label
    Friend WithEvents lblDuring As System.Windows.Forms.Label
    Friend WithEvents lblStatusText As System.Windows.Forms.Label
    Friend WithEvents lblStatusIcon As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblProgressText As System.Windows.Forms.Label
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents lblContactText As System.Windows.Forms.Label
    Friend WithEvents Uc_ContactListView1 As DalvaBex.uc_ContactListView
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tpOutcome As System.Windows.Forms.TabPage
    Friend WithEvents Uc_RichTextboxOutcome As DalvaBex.uc_RichTextbox
    Friend WithEvents tpMemo As System.Windows.Forms.TabPage
    Friend WithEvents Uc_RichTextboxMemo As DalvaBex.uc_RichTextbox
    Friend WithEvents tpAttach As System.Windows.Forms.TabPage
    Friend WithEvents Uc_AttachedListView1 As DalvaBex.uc_AttachedListView
    Friend WithEvents rlstActInPrj As DalvaBex.RListview
    Friend WithEvents lblActions As DalvaBex.cGredientLabel

End Class

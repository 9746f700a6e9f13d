<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfrmNote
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
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rlstNote = New DalvaBex.RListview
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.lblFilter = New System.Windows.Forms.Label
        Me.txtFilter = New System.Windows.Forms.TextBox
        Me.btnFilter = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblCat = New System.Windows.Forms.Label
        Me.cmbCat = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblPrivateIcon = New System.Windows.Forms.Label
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.tpMemo = New System.Windows.Forms.TabPage
        Me.Uc_RichTextbox1 = New DalvaBex.uc_RichTextbox
        Me.lblModified = New System.Windows.Forms.Label
        Me.tpAttach = New System.Windows.Forms.TabPage
        Me.Uc_AttachedListView1 = New DalvaBex.uc_AttachedListView
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tbMain.SuspendLayout()
        Me.tpMemo.SuspendLayout()
        Me.tpAttach.SuspendLayout()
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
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
        Me.Panel2.Controls.Add(Me.rlstNote)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(647, 513)
        Me.Panel2.TabIndex = 0
        '
        'rlstNote
        '
        Me.rlstNote.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstNote.AlternatingColors = True
        Me.rlstNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rlstNote.CMenuType = DalvaBex.RListview.ContextMenuType.Note
        Me.rlstNote.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.rlstNote.DrawSortArrows = False
        Me.rlstNote.DrawToEnd = True
        Me.rlstNote.HorizontalGridLineSize = 0
        Me.rlstNote.ItemHeight = 20
        Me.rlstNote.ItemType = DalvaBex.RListview.MyListType.Note
        Me.rlstNote.Location = New System.Drawing.Point(3, 35)
        Me.rlstNote.MultiSelect = True
        Me.rlstNote.Name = "rlstNote"
        Me.rlstNote.SelectedItemTypeNo = "None"
        Me.rlstNote.SelectedTextColor = System.Drawing.Color.White
        Me.rlstNote.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstNote.ShowFocusRect = False
        Me.rlstNote.Size = New System.Drawing.Size(639, 473)
        Me.rlstNote.TabIndex = 1
        Me.rlstNote.Text = "rlstNote"
        Me.rlstNote.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstNote.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlstNote.VerticalGridLineSize = 0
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
        Me.TableLayoutPanel2.Controls.Add(Me.btnAdd, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblFilter, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFilter, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFilter, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCat, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbCat, 8, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(639, 28)
        Me.TableLayoutPanel2.TabIndex = 0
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
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(27, 1)
        Me.btnDel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(24, 25)
        Me.btnDel.TabIndex = 1
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'lblFilter
        '
        Me.lblFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFilter.AutoSize = True
        Me.lblFilter.Location = New System.Drawing.Point(207, 0)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(40, 28)
        Me.lblFilter.TabIndex = 2
        Me.lblFilter.Text = "Filter :"
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(253, 3)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(130, 21)
        Me.txtFilter.TabIndex = 3
        '
        'btnFilter
        '
        Me.btnFilter.Location = New System.Drawing.Point(387, 1)
        Me.btnFilter.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(24, 24)
        Me.btnFilter.TabIndex = 4
        Me.btnFilter.TabStop = False
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(413, 1)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(24, 24)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.TabStop = False
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(461, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(64, 28)
        Me.lblCat.TabIndex = 6
        Me.lblCat.Text = "Category :"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbCat
        '
        Me.cmbCat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(531, 3)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(105, 20)
        Me.cmbCat.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.tbMain)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2, 2, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(367, 513)
        Me.Panel1.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.lblPrivateIcon)
        Me.Panel4.Location = New System.Drawing.Point(341, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(23, 18)
        Me.Panel4.TabIndex = 1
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
        Me.tbMain.Controls.Add(Me.tpMemo)
        Me.tbMain.Controls.Add(Me.tpAttach)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(2, 2)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(363, 509)
        Me.tbMain.TabIndex = 0
        '
        'tpMemo
        '
        Me.tpMemo.Controls.Add(Me.Uc_RichTextbox1)
        Me.tpMemo.Controls.Add(Me.lblModified)
        Me.tpMemo.Location = New System.Drawing.Point(4, 23)
        Me.tpMemo.Name = "tpMemo"
        Me.tpMemo.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMemo.Size = New System.Drawing.Size(355, 482)
        Me.tpMemo.TabIndex = 0
        Me.tpMemo.Text = "Note"
        Me.tpMemo.UseVisualStyleBackColor = True
        '
        'Uc_RichTextbox1
        '
        Me.Uc_RichTextbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_RichTextbox1.Editable = False
        Me.Uc_RichTextbox1.Location = New System.Drawing.Point(3, 25)
        Me.Uc_RichTextbox1.Name = "Uc_RichTextbox1"
        Me.Uc_RichTextbox1.Size = New System.Drawing.Size(349, 454)
        Me.Uc_RichTextbox1.TabIndex = 1
        '
        'lblModified
        '
        Me.lblModified.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblModified.Location = New System.Drawing.Point(3, 3)
        Me.lblModified.Name = "lblModified"
        Me.lblModified.Size = New System.Drawing.Size(349, 22)
        Me.lblModified.TabIndex = 0
        Me.lblModified.Text = "Modified: 2009-06-20"
        Me.lblModified.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpAttach
        '
        Me.tpAttach.Controls.Add(Me.Uc_AttachedListView1)
        Me.tpAttach.Location = New System.Drawing.Point(4, 23)
        Me.tpAttach.Name = "tpAttach"
        Me.tpAttach.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAttach.Size = New System.Drawing.Size(355, 482)
        Me.tpAttach.TabIndex = 1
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
        Me.Uc_AttachedListView1.Size = New System.Drawing.Size(349, 476)
        Me.Uc_AttachedListView1.TabIndex = 0
        '
        'cfrmNote
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "cfrmNote"
        Me.Size = New System.Drawing.Size(1024, 520)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.tbMain.ResumeLayout(False)
        Me.tpMemo.ResumeLayout(False)
        Me.tpAttach.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rlstNote As DalvaBex.RListview
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblPrivateIcon As System.Windows.Forms.Label
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents tpMemo As System.Windows.Forms.TabPage
    Friend WithEvents Uc_RichTextbox1 As DalvaBex.uc_RichTextbox
    Friend WithEvents lblModified As System.Windows.Forms.Label
    Friend WithEvents tpAttach As System.Windows.Forms.TabPage
    Friend WithEvents Uc_AttachedListView1 As DalvaBex.uc_AttachedListView

End Class

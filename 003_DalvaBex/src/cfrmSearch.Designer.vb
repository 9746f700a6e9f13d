<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfrmSearch
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim ID As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim Item As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim Private_Renamed As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim Date_Renamed As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim Type As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.RPanel1 = New DalvaBex.RPanel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.rdoSelected = New System.Windows.Forms.RadioButton
        Me.rdoAll = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.btnFind = New System.Windows.Forms.Button
        Me.tblSearchItem = New System.Windows.Forms.TableLayoutPanel
        Me.chkAction = New System.Windows.Forms.CheckBox
        Me.chkCMemo = New System.Windows.Forms.CheckBox
        Me.chkNote = New System.Windows.Forms.CheckBox
        Me.chkContact = New System.Windows.Forms.CheckBox
        Me.chkSMaybe = New System.Windows.Forms.CheckBox
        Me.chkProject = New System.Windows.Forms.CheckBox
        Me.chkJournal = New System.Windows.Forms.CheckBox
        Me.chkInbox = New System.Windows.Forms.CheckBox
        Me.RListview1 = New DalvaBex.RListview
        Me.RPanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.tblSearchItem.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton3.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(123, 16)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Search in All Item"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton4.Location = New System.Drawing.Point(152, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(185, 16)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Search only in selected item"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 499)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(321, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "* Cannot search PRIVATE Items in 'Hide Private' mode."
        '
        'RPanel1
        '
        Me.RPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.RPanel1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RPanel1.BorderSize = 1
        Me.RPanel1.Controls.Add(Me.TableLayoutPanel4)
        Me.RPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.RPanel1.Location = New System.Drawing.Point(6, 7)
        Me.RPanel1.Name = "RPanel1"
        Me.RPanel1.Size = New System.Drawing.Size(988, 135)
        Me.RPanel1.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.rdoSelected, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.rdoAll, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.tblSearchItem, 3, 2)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 8)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(982, 122)
        Me.TableLayoutPanel4.TabIndex = 15
        '
        'rdoSelected
        '
        Me.rdoSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoSelected.AutoSize = True
        Me.rdoSelected.BackColor = System.Drawing.Color.Transparent
        Me.rdoSelected.Location = New System.Drawing.Point(392, 33)
        Me.rdoSelected.Name = "rdoSelected"
        Me.rdoSelected.Size = New System.Drawing.Size(185, 24)
        Me.rdoSelected.TabIndex = 1
        Me.rdoSelected.TabStop = True
        Me.rdoSelected.Text = "Search only in selected item"
        Me.rdoSelected.UseVisualStyleBackColor = False
        '
        'rdoAll
        '
        Me.rdoAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoAll.AutoSize = True
        Me.rdoAll.BackColor = System.Drawing.Color.Transparent
        Me.rdoAll.Location = New System.Drawing.Point(243, 33)
        Me.rdoAll.Name = "rdoAll"
        Me.rdoAll.Size = New System.Drawing.Size(123, 24)
        Me.rdoAll.TabIndex = 0
        Me.rdoAll.TabStop = True
        Me.rdoAll.Text = "Search in All Item"
        Me.rdoAll.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel4.SetColumnSpan(Me.TableLayoutPanel3, 3)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.Controls.Add(Me.btnClear, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtFind, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnFind, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(240, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(502, 30)
        Me.TableLayoutPanel3.TabIndex = 14
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Location = New System.Drawing.Point(427, 0)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 30)
        Me.btnClear.TabIndex = 15
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFind.Location = New System.Drawing.Point(0, 4)
        Me.txtFind.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(342, 21)
        Me.txtFind.TabIndex = 10
        '
        'btnFind
        '
        Me.btnFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFind.Location = New System.Drawing.Point(347, 0)
        Me.btnFind.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(75, 30)
        Me.btnFind.TabIndex = 11
        Me.btnFind.Text = "Find"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'tblSearchItem
        '
        Me.tblSearchItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblSearchItem.BackColor = System.Drawing.Color.Transparent
        Me.tblSearchItem.ColumnCount = 7
        Me.TableLayoutPanel4.SetColumnSpan(Me.tblSearchItem, 2)
        Me.tblSearchItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblSearchItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tblSearchItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblSearchItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tblSearchItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblSearchItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tblSearchItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblSearchItem.Controls.Add(Me.chkAction, 0, 0)
        Me.tblSearchItem.Controls.Add(Me.chkCMemo, 0, 1)
        Me.tblSearchItem.Controls.Add(Me.chkNote, 6, 0)
        Me.tblSearchItem.Controls.Add(Me.chkContact, 4, 0)
        Me.tblSearchItem.Controls.Add(Me.chkSMaybe, 6, 1)
        Me.tblSearchItem.Controls.Add(Me.chkProject, 2, 0)
        Me.tblSearchItem.Controls.Add(Me.chkJournal, 2, 1)
        Me.tblSearchItem.Controls.Add(Me.chkInbox, 4, 1)
        Me.tblSearchItem.Location = New System.Drawing.Point(392, 63)
        Me.tblSearchItem.Name = "tblSearchItem"
        Me.tblSearchItem.RowCount = 2
        Me.tblSearchItem.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSearchItem.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSearchItem.Size = New System.Drawing.Size(587, 51)
        Me.tblSearchItem.TabIndex = 12
        '
        'chkAction
        '
        Me.chkAction.AutoSize = True
        Me.chkAction.BackColor = System.Drawing.Color.Transparent
        Me.chkAction.Location = New System.Drawing.Point(3, 3)
        Me.chkAction.Name = "chkAction"
        Me.chkAction.Size = New System.Drawing.Size(89, 16)
        Me.chkAction.TabIndex = 2
        Me.chkAction.Text = "Next Action"
        Me.chkAction.UseVisualStyleBackColor = False
        '
        'chkCMemo
        '
        Me.chkCMemo.AutoSize = True
        Me.chkCMemo.BackColor = System.Drawing.Color.Transparent
        Me.chkCMemo.Location = New System.Drawing.Point(3, 28)
        Me.chkCMemo.Name = "chkCMemo"
        Me.chkCMemo.Size = New System.Drawing.Size(115, 16)
        Me.chkCMemo.TabIndex = 6
        Me.chkCMemo.Text = "Calendar Memo"
        Me.chkCMemo.UseVisualStyleBackColor = False
        '
        'chkNote
        '
        Me.chkNote.AutoSize = True
        Me.chkNote.BackColor = System.Drawing.Color.Transparent
        Me.chkNote.Location = New System.Drawing.Point(298, 3)
        Me.chkNote.Name = "chkNote"
        Me.chkNote.Size = New System.Drawing.Size(111, 16)
        Me.chkNote.TabIndex = 3
        Me.chkNote.Text = "Reference Note"
        Me.chkNote.UseVisualStyleBackColor = False
        '
        'chkContact
        '
        Me.chkContact.AutoSize = True
        Me.chkContact.BackColor = System.Drawing.Color.Transparent
        Me.chkContact.Location = New System.Drawing.Point(215, 3)
        Me.chkContact.Name = "chkContact"
        Me.chkContact.Size = New System.Drawing.Size(67, 16)
        Me.chkContact.TabIndex = 4
        Me.chkContact.Text = "Contact"
        Me.chkContact.UseVisualStyleBackColor = False
        '
        'chkSMaybe
        '
        Me.chkSMaybe.AutoSize = True
        Me.chkSMaybe.BackColor = System.Drawing.Color.Transparent
        Me.chkSMaybe.Location = New System.Drawing.Point(298, 28)
        Me.chkSMaybe.Name = "chkSMaybe"
        Me.chkSMaybe.Size = New System.Drawing.Size(123, 16)
        Me.chkSMaybe.TabIndex = 8
        Me.chkSMaybe.Text = "Someday/Maybe"
        Me.chkSMaybe.UseVisualStyleBackColor = False
        '
        'chkProject
        '
        Me.chkProject.AutoSize = True
        Me.chkProject.BackColor = System.Drawing.Color.Transparent
        Me.chkProject.Location = New System.Drawing.Point(134, 3)
        Me.chkProject.Name = "chkProject"
        Me.chkProject.Size = New System.Drawing.Size(63, 16)
        Me.chkProject.TabIndex = 5
        Me.chkProject.Text = "Project"
        Me.chkProject.UseVisualStyleBackColor = False
        '
        'chkJournal
        '
        Me.chkJournal.AutoSize = True
        Me.chkJournal.BackColor = System.Drawing.Color.Transparent
        Me.chkJournal.Location = New System.Drawing.Point(134, 28)
        Me.chkJournal.Name = "chkJournal"
        Me.chkJournal.Size = New System.Drawing.Size(65, 16)
        Me.chkJournal.TabIndex = 7
        Me.chkJournal.Text = "Journal"
        Me.chkJournal.UseVisualStyleBackColor = False
        '
        'chkInbox
        '
        Me.chkInbox.AutoSize = True
        Me.chkInbox.BackColor = System.Drawing.Color.Transparent
        Me.chkInbox.Location = New System.Drawing.Point(215, 28)
        Me.chkInbox.Name = "chkInbox"
        Me.chkInbox.Size = New System.Drawing.Size(55, 16)
        Me.chkInbox.TabIndex = 9
        Me.chkInbox.Text = "Inbox"
        Me.chkInbox.UseVisualStyleBackColor = False
        '
        'RListview1
        '
        Me.RListview1.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListview1.AlternatingColors = True
        Me.RListview1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RListview1.CheckBoxImageList = Nothing
        Me.RListview1.CMenuType = DalvaBex.RListview.ContextMenuType.None
        ID.EmbeddedControlTemplateType = Nothing
        ID.ImageIndex = -1
        ID.Name = "ID"
        ID.Text = "ID"
        ID.Visible = False
        ID.Width = 0
        Item.EmbeddedControlTemplateType = Nothing
        Item.ImageIndex = -1
        Item.Name = "Item"
        Item.Text = "Item"
        Item.Width = 630
        Private_Renamed.EmbeddedControlTemplateType = Nothing
        Private_Renamed.ImageIndex = -1
        Private_Renamed.Name = "Private"
        Private_Renamed.Text = "Private"
        Private_Renamed.Width = 21
        Date_Renamed.EmbeddedControlTemplateType = Nothing
        Date_Renamed.ImageIndex = -1
        Date_Renamed.Name = "Date"
        Date_Renamed.Text = "Date"
        Date_Renamed.Width = 144
        Type.EmbeddedControlTemplateType = Nothing
        Type.ImageIndex = -1
        Type.Name = "Type"
        Type.Text = "Type"
        Type.Width = 185
        Me.RListview1.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {ID, Item, Private_Renamed, Date_Renamed, Type})
        Me.RListview1.DataMember = Nothing
        Me.RListview1.DataSource = Nothing
        Me.RListview1.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.RListview1.DrawSortArrows = False
        Me.RListview1.DrawToEnd = True
        Me.RListview1.HorizontalGridLineSize = 0
        Me.RListview1.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.RListview1.ItemHeight = 20
        Me.RListview1.ItemType = DalvaBex.RListview.MyListType.Custom
        Me.RListview1.Location = New System.Drawing.Point(6, 145)
        Me.RListview1.MultiSelect = True
        Me.RListview1.Name = "RListview1"
        Me.RListview1.SelectedItemTypeNo = "None"
        Me.RListview1.SelectedTextColor = System.Drawing.Color.White
        Me.RListview1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListview1.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.PreserveVisibleAreaColors
        Me.RListview1.ShowFocusRect = False
        Me.RListview1.ShowPrjLinkOnActEdit = True
        Me.RListview1.Size = New System.Drawing.Size(988, 343)
        Me.RListview1.SnapLastColumn = True
        Me.RListview1.TabIndex = 1
        Me.RListview1.Text = "RListview1"
        Me.RListview1.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListview1.UnfocusedSelectionTextColor = System.Drawing.Color.White
        '
        'cfrmSearch
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RPanel1)
        Me.Controls.Add(Me.RListview1)
        Me.Name = "cfrmSearch"
        Me.Padding = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.Size = New System.Drawing.Size(1000, 520)
        Me.RPanel1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.tblSearchItem.ResumeLayout(False)
        Me.tblSearchItem.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RPanel1 As DalvaBex.RPanel
    Friend WithEvents RListview1 As DalvaBex.RListview
    Friend WithEvents chkInbox As System.Windows.Forms.CheckBox
    Friend WithEvents chkSMaybe As System.Windows.Forms.CheckBox
    Friend WithEvents chkJournal As System.Windows.Forms.CheckBox
    Friend WithEvents chkCMemo As System.Windows.Forms.CheckBox
    Friend WithEvents chkProject As System.Windows.Forms.CheckBox
    Friend WithEvents chkContact As System.Windows.Forms.CheckBox
    Friend WithEvents chkNote As System.Windows.Forms.CheckBox
    Friend WithEvents chkAction As System.Windows.Forms.CheckBox
    Friend WithEvents rdoSelected As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAll As System.Windows.Forms.RadioButton
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents tblSearchItem As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class

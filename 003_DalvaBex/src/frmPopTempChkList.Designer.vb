<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopTempChkList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopTempChkList))
        Dim RlvColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Dim RlvColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Dim RlvColumn3 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Dim RlvColumn4 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Me.txtDetail = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnItemDel = New System.Windows.Forms.Button()
        Me.btnItemAdd = New System.Windows.Forms.Button()
        Me.pnMoveButton = New System.Windows.Forms.Panel()
        Me.btnMoveDown = New System.Windows.Forms.Button()
        Me.btnMoveUp = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.rlvChkListItem = New DalvaBex.RListview()
        Me.rlvChkList = New DalvaBex.RListview()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnMoveButton.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDetail
        '
        Me.txtDetail.Location = New System.Drawing.Point(206, 340)
        Me.txtDetail.Multiline = True
        Me.txtDetail.Name = "txtDetail"
        Me.txtDetail.ReadOnly = True
        Me.txtDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDetail.Size = New System.Drawing.Size(407, 47)
        Me.txtDetail.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnItemDel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnItemAdd, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnMoveButton, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(206, 11)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(407, 28)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'btnItemDel
        '
        Me.btnItemDel.Image = My.Resources.Resources.ItemDelete
        Me.btnItemDel.Location = New System.Drawing.Point(27, 1)
        Me.btnItemDel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnItemDel.Name = "btnItemDel"
        Me.btnItemDel.Size = New System.Drawing.Size(24, 25)
        Me.btnItemDel.TabIndex = 1
        Me.btnItemDel.UseVisualStyleBackColor = True
        '
        'btnItemAdd
        '
        Me.btnItemAdd.Image = My.Resources.Resources.ItemAdd
        Me.btnItemAdd.Location = New System.Drawing.Point(1, 1)
        Me.btnItemAdd.Margin = New System.Windows.Forms.Padding(1)
        Me.btnItemAdd.Name = "btnItemAdd"
        Me.btnItemAdd.Size = New System.Drawing.Size(24, 25)
        Me.btnItemAdd.TabIndex = 0
        Me.btnItemAdd.UseVisualStyleBackColor = True
        '
        'pnMoveButton
        '
        Me.pnMoveButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnMoveButton.Controls.Add(Me.btnMoveDown)
        Me.pnMoveButton.Controls.Add(Me.btnMoveUp)
        Me.pnMoveButton.Location = New System.Drawing.Point(345, 0)
        Me.pnMoveButton.Margin = New System.Windows.Forms.Padding(0)
        Me.pnMoveButton.Name = "pnMoveButton"
        Me.pnMoveButton.Size = New System.Drawing.Size(62, 28)
        Me.pnMoveButton.TabIndex = 2
        '
        'btnMoveDown
        '
        Me.btnMoveDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMoveDown.Image = CType(resources.GetObject("btnMoveDown.Image"), System.Drawing.Image)
        Me.btnMoveDown.Location = New System.Drawing.Point(32, 7)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(28, 15)
        Me.btnMoveDown.TabIndex = 1
        Me.btnMoveDown.UseVisualStyleBackColor = True
        '
        'btnMoveUp
        '
        Me.btnMoveUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMoveUp.Image = CType(resources.GetObject("btnMoveUp.Image"), System.Drawing.Image)
        Me.btnMoveUp.Location = New System.Drawing.Point(2, 7)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(28, 15)
        Me.btnMoveUp.TabIndex = 0
        Me.btnMoveUp.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnExport, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnImport, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAdd, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(10, 11)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(189, 28)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'btnExport
        '
        Me.btnExport.Image = My.Resources.Resources.FileExport
        Me.btnExport.Location = New System.Drawing.Point(164, 1)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(1)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(24, 25)
        Me.btnExport.TabIndex = 3
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Image = My.Resources.Resources.FileImport
        Me.btnImport.Location = New System.Drawing.Point(138, 1)
        Me.btnImport.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(24, 25)
        Me.btnImport.TabIndex = 2
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Image = My.Resources.Resources.ItemDelete
        Me.btnDel.Location = New System.Drawing.Point(27, 1)
        Me.btnDel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(24, 25)
        Me.btnDel.TabIndex = 1
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.ItemAdd
        Me.btnAdd.Location = New System.Drawing.Point(1, 1)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(24, 25)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(512, 390)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 30)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 399)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(185, 12)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Get More Template Check Lists"
        '
        'rlvChkListItem
        '
        Me.rlvChkListItem.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlvChkListItem.AlternatingColors = True
        RlvColumn1.EmbeddedControlTemplateType = Nothing
        RlvColumn1.ImageIndex = -1
        RlvColumn1.Name = "Column3"
        RlvColumn2.EmbeddedControlTemplateType = Nothing
        RlvColumn2.ImageIndex = -1
        RlvColumn2.Name = "Column4"
        RlvColumn2.Width = 303
        RlvColumn3.EmbeddedControlTemplateType = Nothing
        RlvColumn3.ImageIndex = -1
        RlvColumn3.Name = "Column5"
        RlvColumn3.Visible = False
        RlvColumn3.Width = 0
        Me.rlvChkListItem.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RlvColumn1, RlvColumn2, RlvColumn3})
        Me.rlvChkListItem.DataMember = Nothing
        Me.rlvChkListItem.DataSource = Nothing
        Me.rlvChkListItem.HorizontalGridLineSize = 0
        Me.rlvChkListItem.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlvChkListItem.Location = New System.Drawing.Point(206, 41)
        Me.rlvChkListItem.MultiSelect = True
        Me.rlvChkListItem.Name = "rlvChkListItem"
        Me.rlvChkListItem.SelectedTextColor = System.Drawing.Color.Black
        Me.rlvChkListItem.SelectionColor = System.Drawing.Color.Moccasin
        Me.rlvChkListItem.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.FirstColumn
        Me.rlvChkListItem.ShowFocusRect = False
        Me.rlvChkListItem.Size = New System.Drawing.Size(407, 293)
        Me.rlvChkListItem.SnapLastColumn = True
        Me.rlvChkListItem.TabIndex = 3
        Me.rlvChkListItem.Text = "RListviewBase2"
        Me.rlvChkListItem.UnfocusedSelectionColor = System.Drawing.Color.Moccasin
        Me.rlvChkListItem.UnfocusedSelectionTextColor = System.Drawing.SystemColors.ControlText
        Me.rlvChkListItem.VerticalGridLineSize = 0
        '
        'rlvChkList
        '
        Me.rlvChkList.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlvChkList.AlternatingColors = True
        RlvColumn4.EmbeddedControlTemplateType = Nothing
        RlvColumn4.ImageIndex = -1
        RlvColumn4.Name = "Column1"
        RlvColumn4.Width = 185
        Me.rlvChkList.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RlvColumn4})
        Me.rlvChkList.DataMember = Nothing
        Me.rlvChkList.DataSource = Nothing
        Me.rlvChkList.HorizontalGridLineSize = 0
        Me.rlvChkList.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlvChkList.Location = New System.Drawing.Point(10, 41)
        Me.rlvChkList.Name = "rlvChkList"
        Me.rlvChkList.SelectedTextColor = System.Drawing.Color.Black
        Me.rlvChkList.SelectionColor = System.Drawing.Color.Moccasin
        Me.rlvChkList.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.FirstColumn
        Me.rlvChkList.ShowFocusRect = False
        Me.rlvChkList.Size = New System.Drawing.Size(189, 346)
        Me.rlvChkList.SnapLastColumn = True
        Me.rlvChkList.TabIndex = 1
        Me.rlvChkList.Text = "RListviewBase1"
        Me.rlvChkList.UnfocusedSelectionColor = System.Drawing.Color.Moccasin
        Me.rlvChkList.UnfocusedSelectionTextColor = System.Drawing.SystemColors.ControlText
        Me.rlvChkList.VerticalGridLineSize = 0
        '
        'frmPopTempChkList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(623, 431)
        Me.Controls.Add(Me.rlvChkListItem)
        Me.Controls.Add(Me.rlvChkList)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.txtDetail)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopTempChkList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPopTempChkList"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnMoveButton.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDetail As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnItemDel As System.Windows.Forms.Button
    Friend WithEvents btnItemAdd As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents rlvChkList As DalvaBex.RListview
    Friend WithEvents rlvChkListItem As DalvaBex.RListview
    Friend WithEvents pnMoveButton As System.Windows.Forms.Panel
    Friend WithEvents btnMoveDown As System.Windows.Forms.Button
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
End Class

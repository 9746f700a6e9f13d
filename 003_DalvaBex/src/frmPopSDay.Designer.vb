<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopSDay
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
        Me.components = New System.ComponentModel.Container
        Dim RLVColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn3 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn4 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.btnOK = New System.Windows.Forms.Button
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnItemDel = New System.Windows.Forms.Button
        Me.btnItemAdd = New System.Windows.Forms.Button
        Me.txtDetail = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.rlstbSdayItem = New DalvaBex.RListview
        Me.rlstbSdayCat = New DalvaBex.RListview
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(9, 412)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(165, 12)
        Me.LinkLabel1.TabIndex = 5
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Get More Special Days Data"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(513, 395)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 30)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnExport, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnImport, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAdd, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(11, 12)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(189, 28)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'btnExport
        '
        Me.btnExport.Image = Global.DalvaBex.My.Resources.Resources.FileExport
        Me.btnExport.Location = New System.Drawing.Point(164, 1)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(1)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(24, 25)
        Me.btnExport.TabIndex = 3
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Image = Global.DalvaBex.My.Resources.Resources.FileImport
        Me.btnImport.Location = New System.Drawing.Point(138, 1)
        Me.btnImport.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(24, 25)
        Me.btnImport.TabIndex = 2
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Image = Global.DalvaBex.My.Resources.Resources.ItemDelete
        Me.btnDel.Location = New System.Drawing.Point(27, 1)
        Me.btnDel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(24, 25)
        Me.btnDel.TabIndex = 1
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = Global.DalvaBex.My.Resources.Resources.ItemAdd
        Me.btnAdd.Location = New System.Drawing.Point(1, 1)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(24, 25)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnItemDel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnItemAdd, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(207, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(407, 28)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'btnItemDel
        '
        Me.btnItemDel.Image = Global.DalvaBex.My.Resources.Resources.ItemDelete
        Me.btnItemDel.Location = New System.Drawing.Point(27, 1)
        Me.btnItemDel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnItemDel.Name = "btnItemDel"
        Me.btnItemDel.Size = New System.Drawing.Size(24, 25)
        Me.btnItemDel.TabIndex = 1
        Me.btnItemDel.UseVisualStyleBackColor = True
        '
        'btnItemAdd
        '
        Me.btnItemAdd.Image = Global.DalvaBex.My.Resources.Resources.ItemAdd
        Me.btnItemAdd.Location = New System.Drawing.Point(1, 1)
        Me.btnItemAdd.Margin = New System.Windows.Forms.Padding(1)
        Me.btnItemAdd.Name = "btnItemAdd"
        Me.btnItemAdd.Size = New System.Drawing.Size(24, 25)
        Me.btnItemAdd.TabIndex = 0
        Me.btnItemAdd.UseVisualStyleBackColor = True
        '
        'txtDetail
        '
        Me.txtDetail.Location = New System.Drawing.Point(10, 337)
        Me.txtDetail.Multiline = True
        Me.txtDetail.Name = "txtDetail"
        Me.txtDetail.ReadOnly = True
        Me.txtDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDetail.Size = New System.Drawing.Size(190, 47)
        Me.txtDetail.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 391)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(304, 12)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "Check the Items what you want to show in calendar."
        '
        'rlstbSdayItem
        '
        RLVColumn1.EmbeddedControlTemplateType = Nothing
        RLVColumn1.ImageIndex = -1
        RLVColumn1.Name = "Column2"
        RLVColumn1.Width = 200
        RLVColumn2.EmbeddedControlTemplateType = Nothing
        RLVColumn2.ImageIndex = -1
        RLVColumn2.Name = "Column3"
        RLVColumn2.Width = 200
        Me.rlstbSdayItem.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn1, RLVColumn2})
        Me.rlstbSdayItem.DataMember = Nothing
        Me.rlstbSdayItem.DataSource = Nothing
        Me.rlstbSdayItem.HorizontalGridLineSize = 0
        Me.rlstbSdayItem.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlstbSdayItem.Location = New System.Drawing.Point(206, 42)
        Me.rlstbSdayItem.MultiSelect = True
        Me.rlstbSdayItem.Name = "rlstbSdayItem"
        Me.rlstbSdayItem.SelectedTextColor = System.Drawing.Color.Black
        Me.rlstbSdayItem.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstbSdayItem.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.None
        Me.rlstbSdayItem.ShowFocusRect = False
        Me.rlstbSdayItem.Size = New System.Drawing.Size(407, 342)
        Me.rlstbSdayItem.TabIndex = 4
        Me.rlstbSdayItem.Text = "rlstbSday"
        Me.rlstbSdayItem.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstbSdayItem.UnfocusedSelectionTextColor = System.Drawing.SystemColors.ControlText
        Me.rlstbSdayItem.VerticalGridLineSize = 0
        '
        'rlstbSdayCat
        '
        RLVColumn3.CheckBoxes = True
        RLVColumn3.EmbeddedControlTemplateType = Nothing
        RLVColumn3.ImageIndex = -1
        RLVColumn3.Name = "Column1"
        RLVColumn4.EmbeddedControlTemplateType = Nothing
        RLVColumn4.ImageIndex = -1
        RLVColumn4.Name = "Column10"
        RLVColumn4.Visible = False
        RLVColumn4.Width = 0
        Me.rlstbSdayCat.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn3, RLVColumn4})
        Me.rlstbSdayCat.DataMember = Nothing
        Me.rlstbSdayCat.DataSource = Nothing
        Me.rlstbSdayCat.HeaderHeight = 0
        Me.rlstbSdayCat.HeaderVisible = False
        Me.rlstbSdayCat.HorizontalGridLineSize = 0
        Me.rlstbSdayCat.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlstbSdayCat.Location = New System.Drawing.Point(10, 42)
        Me.rlstbSdayCat.MultiSelect = True
        Me.rlstbSdayCat.Name = "rlstbSdayCat"
        Me.rlstbSdayCat.SelectedTextColor = System.Drawing.Color.Black
        Me.rlstbSdayCat.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstbSdayCat.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.None
        Me.rlstbSdayCat.ShowFocusRect = False
        Me.rlstbSdayCat.Size = New System.Drawing.Size(190, 293)
        Me.rlstbSdayCat.TabIndex = 1
        Me.rlstbSdayCat.Text = "RListviewBase1"
        Me.rlstbSdayCat.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstbSdayCat.UnfocusedSelectionTextColor = System.Drawing.SystemColors.ControlText
        Me.rlstbSdayCat.VerticalGridLineSize = 0
        '
        'frmPopSDay
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(625, 437)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDetail)
        Me.Controls.Add(Me.rlstbSdayItem)
        Me.Controls.Add(Me.rlstbSdayCat)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopSDay"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPopSDay"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnItemDel As System.Windows.Forms.Button
    Friend WithEvents btnItemAdd As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents rlstbSdayCat As DalvaBex.RListview
    Friend WithEvents rlstbSdayItem As DalvaBex.RListview
    Friend WithEvents txtDetail As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class

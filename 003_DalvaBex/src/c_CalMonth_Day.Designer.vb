<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class c_CalMonth_Day
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim RLVColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.RPanel1 = New DalvaBex.RPanel
        Me.rlstDay = New DalvaBex.RListview
        Me.lblDay = New System.Windows.Forms.Label
        Me.RPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RPanel1
        '
        Me.RPanel1.BackColor = System.Drawing.Color.LightGray
        Me.RPanel1.BackColor2 = System.Drawing.Color.LightGray
        Me.RPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RPanel1.BorderSize = 0
        Me.RPanel1.Controls.Add(Me.rlstDay)
        Me.RPanel1.Controls.Add(Me.lblDay)
        Me.RPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RPanel1.Location = New System.Drawing.Point(0, 0)
        Me.RPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.RPanel1.Name = "RPanel1"
        Me.RPanel1.Size = New System.Drawing.Size(108, 102)
        Me.RPanel1.TabIndex = 3
        '
        'rlstDay
        '
        Me.rlstDay.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstDay.AlternatingColors = True
        Me.rlstDay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rlstDay.BackColor = System.Drawing.Color.Transparent
        Me.rlstDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rlstDay.CMenuType = DalvaBex.RListview.ContextMenuType.MonthCal
        RLVColumn1.EmbeddedControlTemplateType = Nothing
        RLVColumn1.ImageIndex = -1
        RLVColumn1.Name = "IDNo"
        RLVColumn1.Width = 0
        RLVColumn2.EmbeddedControlTemplateType = Nothing
        RLVColumn2.ImageIndex = -1
        RLVColumn2.Name = "Item"
        RLVColumn2.Width = 106
        Me.rlstDay.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn1, RLVColumn2})
        Me.rlstDay.DataMember = Nothing
        Me.rlstDay.DataSource = Nothing
        Me.rlstDay.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.rlstDay.DrawSortArrows = False
        Me.rlstDay.HeaderHeight = 0
        Me.rlstDay.HeaderVisible = False
        Me.rlstDay.HideSelection = True
        Me.rlstDay.HorizontalGridLineSize = 0
        Me.rlstDay.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlstDay.ItemHeight = 20
        Me.rlstDay.ItemType = DalvaBex.RListview.MyListType.Custom
        Me.rlstDay.Location = New System.Drawing.Point(1, 14)
        Me.rlstDay.MultiSelect = True
        Me.rlstDay.Name = "rlstDay"
        Me.rlstDay.SelectedItemTypeNo = "None"
        Me.rlstDay.SelectedTextColor = System.Drawing.Color.White
        Me.rlstDay.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstDay.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.None
        Me.rlstDay.ShowFocusRect = False
        Me.rlstDay.Size = New System.Drawing.Size(106, 87)
        Me.rlstDay.SnapLastColumn = True
        Me.rlstDay.TabIndex = 2
        Me.rlstDay.Text = "RListview1"
        Me.rlstDay.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstDay.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlstDay.VerticalGridLineSize = 0
        '
        'lblDay
        '
        Me.lblDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Location = New System.Drawing.Point(1, 1)
        Me.lblDay.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(106, 13)
        Me.lblDay.TabIndex = 1
        Me.lblDay.Text = "1"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'c_CalMonth_Day
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.RPanel1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "c_CalMonth_Day"
        Me.Size = New System.Drawing.Size(108, 102)
        Me.RPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents rlstDay As DalvaBex.RListview
    Friend WithEvents RPanel1 As DalvaBex.RPanel

End Class

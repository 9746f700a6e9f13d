<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class c_CalWeek_Day
    Inherits System.Windows.Forms.UserControl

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

    'Windows Form 設計工具需要使用 
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim RLVColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn10 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn11 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn12 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn13 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn14 As RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn3 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn4 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn5 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn6 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn7 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn8 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn9 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn10 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn11 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn12 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn13 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        RLVColumn14 = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.RPanel1 = New DalvaBex.RPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblLunDay = New System.Windows.Forms.Label
        Me.picDraw = New System.Windows.Forms.PictureBox
        Me.lblDay = New System.Windows.Forms.Label
        Me.RListview1 = New DalvaBex.RListview
        Me.RPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.picDraw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RPanel1
        '
        Me.RPanel1.BackColor2 = System.Drawing.SystemColors.Control
        Me.RPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RPanel1.BorderSize = 1
        Me.RPanel1.Controls.Add(Me.TableLayoutPanel1)
        Me.RPanel1.Controls.Add(Me.RListview1)
        Me.RPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RPanel1.Location = New System.Drawing.Point(0, 0)
        Me.RPanel1.Name = "RPanel1"
        Me.RPanel1.Size = New System.Drawing.Size(350, 150)
        Me.RPanel1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLunDay, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.picDraw, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDay, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 1)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(348, 16)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'lblLunDay
        '
        Me.lblLunDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLunDay.BackColor = System.Drawing.Color.Transparent
        Me.lblLunDay.ForeColor = System.Drawing.Color.Gray
        Me.lblLunDay.Location = New System.Drawing.Point(21, 0)
        Me.lblLunDay.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLunDay.Name = "lblLunDay"
        Me.lblLunDay.Size = New System.Drawing.Size(160, 16)
        Me.lblLunDay.TabIndex = 4
        Me.lblLunDay.Text = "Label1"
        Me.lblLunDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picDraw
        '
        Me.picDraw.BackColor = System.Drawing.Color.Transparent
        Me.picDraw.BackgroundImage = My.Resources.Resources.DrawOut
        Me.picDraw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picDraw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDraw.Location = New System.Drawing.Point(0, 0)
        Me.picDraw.Margin = New System.Windows.Forms.Padding(0)
        Me.picDraw.Name = "picDraw"
        Me.picDraw.Size = New System.Drawing.Size(21, 14)
        Me.picDraw.TabIndex = 2
        Me.picDraw.TabStop = False
        '
        'lblDay
        '
        Me.lblDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Location = New System.Drawing.Point(181, 0)
        Me.lblDay.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(167, 16)
        Me.lblDay.TabIndex = 0
        Me.lblDay.Text = "Label1"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RListview1
        '
        Me.RListview1.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListview1.AlternatingColors = True
        Me.RListview1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RListview1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RListview1.CMenuType = DalvaBex.RListview.ContextMenuType.Action_CMemo
        RLVColumn1.EmbeddedControlTemplateType = Nothing
        RLVColumn1.ImageIndex = -1
        RLVColumn1.Name = "IDNo"
        RLVColumn1.Text = "IDNo"
        RLVColumn1.Visible = False
        RLVColumn1.Width = 0
        RLVColumn2.EmbeddedControlTemplateType = Nothing
        RLVColumn2.ImageIndex = -1
        RLVColumn2.Name = "Project"
        RLVColumn2.Text = "Project"
        RLVColumn2.Width = 80
        RLVColumn3.CheckBoxes = True
        RLVColumn3.EmbeddedControlTemplateType = Nothing
        RLVColumn3.ImageIndex = -1
        RLVColumn3.Name = "Action"
        RLVColumn3.Text = "Action"
        RLVColumn3.Width = 0
        RLVColumn4.EmbeddedControlTemplateType = Nothing
        RLVColumn4.ImageIndex = -1
        RLVColumn4.Name = "DueC"
        RLVColumn4.Text = "DueC"
        RLVColumn4.Visible = False
        RLVColumn4.Width = 0
        RLVColumn5.EmbeddedControlTemplateType = Nothing
        RLVColumn5.ImageIndex = -1
        RLVColumn5.Name = "Due"
        RLVColumn5.Text = "Due"
        RLVColumn5.Width = 84
        RLVColumn6.EmbeddedControlTemplateType = Nothing
        RLVColumn6.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn6.ImageIndex = 26
        RLVColumn6.Name = "Memo"
        RLVColumn6.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn6.Text = "Memo"
        RLVColumn6.Width = 22
        RLVColumn7.EmbeddedControlTemplateType = Nothing
        RLVColumn7.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn7.ImageIndex = 27
        RLVColumn7.Name = "ChkLst"
        RLVColumn7.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn7.Text = "ChkLst"
        RLVColumn7.Width = 22
        RLVColumn8.EmbeddedControlTemplateType = Nothing
        RLVColumn8.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn8.ImageIndex = 14
        RLVColumn8.Name = "icoContact"
        RLVColumn8.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn8.Text = "icoContact"
        RLVColumn8.Width = 22
        RLVColumn9.EmbeddedControlTemplateType = Nothing
        RLVColumn9.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn9.ImageIndex = 19
        RLVColumn9.Name = "icoAttach"
        RLVColumn9.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn9.Text = "icoAttach"
        RLVColumn9.Width = 22
        RLVColumn10.EmbeddedControlTemplateType = Nothing
        RLVColumn10.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn10.ImageIndex = 10
        RLVColumn10.Name = "icoWait"
        RLVColumn10.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn10.Text = "icoWait"
        RLVColumn10.Width = 22
        RLVColumn11.EmbeddedControlTemplateType = Nothing
        RLVColumn11.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn11.ImageIndex = 28
        RLVColumn11.Name = "icoProject"
        RLVColumn11.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn11.Text = "icoProject"
        RLVColumn11.Width = 22
        RLVColumn12.EmbeddedControlTemplateType = Nothing
        RLVColumn12.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn12.ImageIndex = 17
        RLVColumn12.Name = "icoPrivate"
        RLVColumn12.SortType = RicherComponents.Controls.RLVCommon.SortTypes.None
        RLVColumn12.Text = "icoPrivate"
        RLVColumn12.Width = 22
        RLVColumn13.EmbeddedControlTemplateType = Nothing
        RLVColumn13.ImageIndex = -1
        RLVColumn13.Name = "Context"
        RLVColumn13.Text = "Context"
        RLVColumn13.Width = 80
        RLVColumn14.EmbeddedControlTemplateType = Nothing
        RLVColumn14.ImageIndex = -1
        RLVColumn14.Name = "Category"
        RLVColumn14.Text = "Category"
        RLVColumn14.Width = 80
        Me.RListview1.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn1, RLVColumn2, RLVColumn3, RLVColumn4, RLVColumn5, RLVColumn6, RLVColumn7, RLVColumn8, RLVColumn9, RLVColumn10, RLVColumn11, RLVColumn12, RLVColumn13, RLVColumn14})
        Me.RListview1.DataMember = Nothing
        Me.RListview1.DataSource = Nothing
        Me.RListview1.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.RListview1.DrawSortArrows = False
        Me.RListview1.HeaderHeight = 0
        Me.RListview1.HeaderVisible = False
        Me.RListview1.HorizontalGridLineSize = 0
        Me.RListview1.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.RListview1.ItemHeight = 20
        Me.RListview1.ItemType = DalvaBex.RListview.MyListType.Action
        Me.RListview1.Location = New System.Drawing.Point(1, 18)
        Me.RListview1.MultiSelect = True
        Me.RListview1.Name = "RListview1"
        Me.RListview1.SelectedItemTypeNo = "None"
        Me.RListview1.SelectedTextColor = System.Drawing.Color.White
        Me.RListview1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListview1.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.ItemsWithImages
        Me.RListview1.ShowFocusRect = False
        Me.RListview1.Size = New System.Drawing.Size(348, 131)
        Me.RListview1.TabIndex = 1
        Me.RListview1.Text = "RListview1"
        Me.RListview1.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListview1.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.RListview1.VerticalGridLineSize = 0
        '
        'c_CalWeek_Day
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.RPanel1)
        Me.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.Name = "c_CalWeek_Day"
        Me.Size = New System.Drawing.Size(350, 150)
        Me.RPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.picDraw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RPanel1 As DalvaBex.RPanel
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents RListview1 As DalvaBex.RListview
    Friend WithEvents picDraw As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblLunDay As System.Windows.Forms.Label

End Class

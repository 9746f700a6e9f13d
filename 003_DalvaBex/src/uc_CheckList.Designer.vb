<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_CheckList
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_CheckList))
        Dim Column1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Dim Column2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnMoveButton = New System.Windows.Forms.Panel()
        Me.btnMoveDown = New System.Windows.Forms.Button()
        Me.btnMoveUp = New System.Windows.Forms.Button()
        Me.chkShowCompleted = New System.Windows.Forms.CheckBox()
        Me.pbCheck = New System.Windows.Forms.PictureBox()
        Me.Uc_ProcessBar1 = New DalvaBex.uc_ProcessBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.txtDetail = New System.Windows.Forms.TextBox()
        Me.rlvChkList = New RicherComponents.Controls.RichListViewNS.RichListView()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnMoveButton.SuspendLayout()
        CType(Me.pbCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblLine, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDetail, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.rlvChkList, 0, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 3.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(336, 241)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblLine
        '
        Me.lblLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.lblLine.Location = New System.Drawing.Point(3, 27)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(330, 1)
        Me.lblLine.TabIndex = 92
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.pnMoveButton)
        Me.Panel2.Controls.Add(Me.chkShowCompleted)
        Me.Panel2.Controls.Add(Me.pbCheck)
        Me.Panel2.Controls.Add(Me.Uc_ProcessBar1)
        Me.Panel2.Location = New System.Drawing.Point(0, 30)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(336, 23)
        Me.Panel2.TabIndex = 2
        '
        'pnMoveButton
        '
        Me.pnMoveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnMoveButton.Controls.Add(Me.btnMoveDown)
        Me.pnMoveButton.Controls.Add(Me.btnMoveUp)
        Me.pnMoveButton.Location = New System.Drawing.Point(275, 3)
        Me.pnMoveButton.Name = "pnMoveButton"
        Me.pnMoveButton.Size = New System.Drawing.Size(60, 19)
        Me.pnMoveButton.TabIndex = 89
        '
        'btnMoveDown
        '
        Me.btnMoveDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMoveDown.Image = CType(resources.GetObject("btnMoveDown.Image"), System.Drawing.Image)
        Me.btnMoveDown.Location = New System.Drawing.Point(31, 2)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(28, 15)
        Me.btnMoveDown.TabIndex = 2
        Me.btnMoveDown.UseVisualStyleBackColor = True
        '
        'btnMoveUp
        '
        Me.btnMoveUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMoveUp.Image = CType(resources.GetObject("btnMoveUp.Image"), System.Drawing.Image)
        Me.btnMoveUp.Location = New System.Drawing.Point(1, 2)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(28, 15)
        Me.btnMoveUp.TabIndex = 1
        Me.btnMoveUp.UseVisualStyleBackColor = True
        '
        'chkShowCompleted
        '
        Me.chkShowCompleted.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowCompleted.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkShowCompleted.Checked = True
        Me.chkShowCompleted.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowCompleted.Location = New System.Drawing.Point(253, 4)
        Me.chkShowCompleted.Name = "chkShowCompleted"
        Me.chkShowCompleted.Size = New System.Drawing.Size(16, 16)
        Me.chkShowCompleted.TabIndex = 92
        Me.chkShowCompleted.UseVisualStyleBackColor = True
        '
        'pbCheck
        '
        Me.pbCheck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCheck.Location = New System.Drawing.Point(2, 2)
        Me.pbCheck.Name = "pbCheck"
        Me.pbCheck.Size = New System.Drawing.Size(19, 19)
        Me.pbCheck.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCheck.TabIndex = 90
        Me.pbCheck.TabStop = False
        '
        'Uc_ProcessBar1
        '
        Me.Uc_ProcessBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_ProcessBar1.BackColor = System.Drawing.Color.Transparent
        Me.Uc_ProcessBar1.BackColorDark = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Uc_ProcessBar1.BackColorLight = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Uc_ProcessBar1.BarColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Uc_ProcessBar1.BorderColor = System.Drawing.Color.Blue
        Me.Uc_ProcessBar1.Current = 0.0R
        Me.Uc_ProcessBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Uc_ProcessBar1.LeftSide = 0.0R
        Me.Uc_ProcessBar1.Location = New System.Drawing.Point(23, 1)
        Me.Uc_ProcessBar1.Maximum = 100.0R
        Me.Uc_ProcessBar1.Minimum = 0.0R
        Me.Uc_ProcessBar1.Name = "Uc_ProcessBar1"
        Me.Uc_ProcessBar1.SetByManual = False
        Me.Uc_ProcessBar1.Size = New System.Drawing.Size(226, 23)
        Me.Uc_ProcessBar1.TabIndex = 91
        Me.Uc_ProcessBar1.TopSide = 0.0R
        Me.Uc_ProcessBar1.ValueCompleted = 0
        Me.Uc_ProcessBar1.ValueTotal = 0
        Me.Uc_ProcessBar1.ValueType = DalvaBex.uc_ProcessBar.MyValueType.Number
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.btnOpen)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.txtInput)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 22)
        Me.Panel1.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Image = Global.DalvaBex.My.Resources.Resources.Save
        Me.btnSave.Location = New System.Drawing.Point(312, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(24, 23)
        Me.btnSave.TabIndex = 97
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Image = Global.DalvaBex.My.Resources.Resources.Delete
        Me.btnDelete.Location = New System.Drawing.Point(256, 0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(24, 23)
        Me.btnDelete.TabIndex = 96
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.Image = Global.DalvaBex.My.Resources.Resources.Open
        Me.btnOpen.Location = New System.Drawing.Point(287, 0)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(24, 23)
        Me.btnOpen.TabIndex = 95
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Image = Global.DalvaBex.My.Resources.Resources.Add
        Me.btnAdd.Location = New System.Drawing.Point(232, 0)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(24, 23)
        Me.btnAdd.TabIndex = 94
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'txtInput
        '
        Me.txtInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInput.Location = New System.Drawing.Point(3, 1)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(227, 21)
        Me.txtInput.TabIndex = 93
        '
        'txtDetail
        '
        Me.txtDetail.BackColor = System.Drawing.Color.White
        Me.txtDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDetail.Location = New System.Drawing.Point(0, 202)
        Me.txtDetail.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.txtDetail.Multiline = True
        Me.txtDetail.Name = "txtDetail"
        Me.txtDetail.ReadOnly = True
        Me.txtDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDetail.Size = New System.Drawing.Size(336, 39)
        Me.txtDetail.TabIndex = 94
        '
        'rlvChkList
        '
        Me.rlvChkList.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlvChkList.AlternatingColors = True
        Column1.CheckBoxes = True
        Column1.EmbeddedControlTemplateType = Nothing
        Column1.ImageIndex = -1
        Column1.Name = "Column1"
        Column2.EmbeddedControlTemplateType = Nothing
        Column2.ImageIndex = -1
        Column2.Name = "Column2"
        Column2.Visible = False
        Column2.Width = 0
        Me.rlvChkList.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {Column1, Column2})
        Me.rlvChkList.DataMember = Nothing
        Me.rlvChkList.DataSource = Nothing
        Me.rlvChkList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rlvChkList.HeaderHeight = 0
        Me.rlvChkList.HeaderVisible = False
        Me.rlvChkList.HorizontalGridLineSize = 0
        Me.rlvChkList.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlvChkList.Location = New System.Drawing.Point(0, 55)
        Me.rlvChkList.Margin = New System.Windows.Forms.Padding(0)
        Me.rlvChkList.Name = "rlvChkList"
        Me.rlvChkList.SelectedTextColor = System.Drawing.Color.Black
        Me.rlvChkList.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlvChkList.ShadedColumnMode = CType(0, RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes)
        Me.rlvChkList.ShowFocusRect = False
        Me.rlvChkList.Size = New System.Drawing.Size(336, 146)
        Me.rlvChkList.TabIndex = 95
        Me.rlvChkList.Text = "RichListView1"
        Me.rlvChkList.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlvChkList.UnfocusedSelectionTextColor = System.Drawing.Color.Black
        Me.rlvChkList.VerticalGridLineSize = 0
        '
        'uc_CheckList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "uc_CheckList"
        Me.Size = New System.Drawing.Size(336, 241)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnMoveButton.ResumeLayout(False)
        CType(Me.pbCheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents Uc_ProcessBar1 As DalvaBex.uc_ProcessBar
    Friend WithEvents pbCheck As System.Windows.Forms.PictureBox
    Friend WithEvents pnMoveButton As System.Windows.Forms.Panel
    Friend WithEvents btnMoveDown As System.Windows.Forms.Button
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents chkShowCompleted As System.Windows.Forms.CheckBox
    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents txtDetail As System.Windows.Forms.TextBox
    Friend WithEvents rlvChkList As RicherComponents.Controls.RichListViewNS.RichListView

End Class

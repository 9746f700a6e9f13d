<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfrmSMaybe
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
        Me.components = New System.ComponentModel.Container()
        Dim RLVColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Dim RLVColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Dim RLVColumn3 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Dim RLVColumn4 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Dim RLVColumn5 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Dim RLVColumn6 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Dim RLVColumn7 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbCat = New System.Windows.Forms.ComboBox()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lblCat = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnProcess = New System.Windows.Forms.Button()
        Me.pnlProcess = New System.Windows.Forms.Panel()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnList = New System.Windows.Forms.Button()
        Me.pnlSMList = New System.Windows.Forms.Panel()
        Me.rlstSM = New RListview()
        Me.Uc_DetailSM2 = New DalvaBex.uc_DetailSM()
        Me.Uc_DetailSM1 = New DalvaBex.uc_DetailSM()
        Me.Uc_WorkFlow1 = New DalvaBex.uc_WorkFlow()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlProcess.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlSMList.SuspendLayout()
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
        Me.SplitContainer1.Size = New System.Drawing.Size(491, 416)
        Me.SplitContainer1.SplitterDistance = 310
        Me.SplitContainer1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rlstSM)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(307, 409)
        Me.Panel2.TabIndex = 23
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
        Me.TableLayoutPanel2.Controls.Add(Me.cmbCat, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAdd, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCat, 3, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(299, 28)
        Me.TableLayoutPanel2.TabIndex = 21
        '
        'cmbCat
        '
        Me.cmbCat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(96, 3)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(200, 20)
        Me.cmbCat.TabIndex = 30
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(27, 1)
        Me.btnDel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(24, 25)
        Me.btnDel.TabIndex = 6
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(1, 1)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(24, 25)
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(30, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(60, 28)
        Me.lblCat.TabIndex = 31
        Me.lblCat.Text = "Category:"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Uc_DetailSM2)
        Me.Panel1.Controls.Add(Me.btnProcess)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(174, 409)
        Me.Panel1.TabIndex = 8
        '
        'btnProcess
        '
        Me.btnProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProcess.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnProcess.ForeColor = System.Drawing.Color.White
        Me.btnProcess.Image = My.Resources.Resources.ARight
        Me.btnProcess.Location = New System.Drawing.Point(47, 375)
        Me.btnProcess.Margin = New System.Windows.Forms.Padding(3, 1, 0, 1)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(122, 26)
        Me.btnProcess.TabIndex = 9
        Me.btnProcess.Text = "Process"
        Me.btnProcess.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnProcess.UseVisualStyleBackColor = False
        '
        'pnlProcess
        '
        Me.pnlProcess.BackColor = System.Drawing.Color.Transparent
        Me.pnlProcess.Controls.Add(Me.SplitContainer3)
        Me.pnlProcess.Location = New System.Drawing.Point(511, 14)
        Me.pnlProcess.Name = "pnlProcess"
        Me.pnlProcess.Size = New System.Drawing.Size(513, 403)
        Me.pnlProcess.TabIndex = 25
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.Panel3)
        Me.SplitContainer3.Panel1.Padding = New System.Windows.Forms.Padding(2, 2, 0, 0)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnList)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Uc_WorkFlow1)
        Me.SplitContainer3.Size = New System.Drawing.Size(513, 403)
        Me.SplitContainer3.SplitterDistance = 175
        Me.SplitContainer3.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Uc_DetailSM1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(2, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(173, 401)
        Me.Panel3.TabIndex = 2
        '
        'btnList
        '
        Me.btnList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnList.Location = New System.Drawing.Point(209, 370)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 1, 0, 1)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(122, 26)
        Me.btnList.TabIndex = 8
        Me.btnList.Text = "Cancel"
        Me.btnList.UseVisualStyleBackColor = True
        '
        'pnlSMList
        '
        Me.pnlSMList.Controls.Add(Me.SplitContainer1)
        Me.pnlSMList.Location = New System.Drawing.Point(14, 16)
        Me.pnlSMList.Name = "pnlSMList"
        Me.pnlSMList.Size = New System.Drawing.Size(491, 416)
        Me.pnlSMList.TabIndex = 26
        '
        'rlstSM
        '
        Me.rlstSM.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstSM.AlternatingColors = True
        Me.rlstSM.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rlstSM.CMenuType = RListview.ContextMenuType.SMaybe
        RLVColumn1.EmbeddedControlTemplateType = Nothing
        RLVColumn1.ImageIndex = -1
        RLVColumn1.Name = "IDNo"
        RLVColumn1.Text = "IDNo"
        RLVColumn1.Visible = False
        RLVColumn1.Width = 0
        RLVColumn2.EmbeddedControlTemplateType = Nothing
        RLVColumn2.ImageIndex = -1
        RLVColumn2.Name = "Title"
        RLVColumn2.Text = "Title"
        RLVColumn2.Width = 0
        RLVColumn3.EmbeddedControlTemplateType = Nothing
        RLVColumn3.ImageIndex = -1
        RLVColumn3.Name = "InputDate"
        RLVColumn3.Text = "InputDate"
        RLVColumn3.Width = 84
        RLVColumn4.EmbeddedControlTemplateType = Nothing
        RLVColumn4.ImageIndex = -1
        RLVColumn4.Name = "ModifyDate"
        RLVColumn4.Text = "ModifyDate"
        RLVColumn4.Width = 84
        RLVColumn5.EmbeddedControlTemplateType = Nothing
        RLVColumn5.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn5.ImageIndex = 19
        RLVColumn5.Name = "icoAttach"
        RLVColumn5.SortType = RicherComponents.Controls.RLVCommon.SortTypes.Text_NonCaseSensitive
        RLVColumn5.Text = "icoAttach"
        RLVColumn5.Width = 22
        RLVColumn6.EmbeddedControlTemplateType = Nothing
        RLVColumn6.ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        RLVColumn6.ImageIndex = 17
        RLVColumn6.Name = "icoPrivate"
        RLVColumn6.SortType = RicherComponents.Controls.RLVCommon.SortTypes.Text_NonCaseSensitive
        RLVColumn6.Text = "icoPrivate"
        RLVColumn6.Width = 22
        RLVColumn7.EmbeddedControlTemplateType = Nothing
        RLVColumn7.ImageIndex = -1
        RLVColumn7.Name = "Category"
        RLVColumn7.Text = "Category"
        RLVColumn7.Width = 80
        Me.rlstSM.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn1, RLVColumn2, RLVColumn3, RLVColumn4, RLVColumn5, RLVColumn6, RLVColumn7})
        Me.rlstSM.DataMember = Nothing
        Me.rlstSM.DataSource = Nothing
        Me.rlstSM.DateFormat = RListview.DateFormating.yyyymmdd
        Me.rlstSM.DrawSortArrows = False
        Me.rlstSM.DrawToEnd = True
        Me.rlstSM.HorizontalGridLineSize = 0
        Me.rlstSM.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlstSM.ItemHeight = 20
        Me.rlstSM.ItemType = RListview.MyListType.SMaybe
        Me.rlstSM.Location = New System.Drawing.Point(3, 32)
        Me.rlstSM.MultiSelect = True
        Me.rlstSM.Name = "rlstSM"
        Me.rlstSM.SelectedItemTypeNo = "None"
        Me.rlstSM.SelectedTextColor = System.Drawing.Color.White
        Me.rlstSM.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstSM.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.All
        Me.rlstSM.ShowFocusRect = False
        Me.rlstSM.Size = New System.Drawing.Size(299, 373)
        Me.rlstSM.TabIndex = 29
        Me.rlstSM.Text = "rlstSM"
        Me.rlstSM.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstSM.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlstSM.VerticalGridLineSize = 0
        '
        'Uc_DetailSM2
        '
        Me.Uc_DetailSM2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_DetailSM2.Location = New System.Drawing.Point(3, 3)
        Me.Uc_DetailSM2.Name = "Uc_DetailSM2"
        Me.Uc_DetailSM2.Size = New System.Drawing.Size(166, 370)
        Me.Uc_DetailSM2.TabIndex = 0
        '
        'Uc_DetailSM1
        '
        Me.Uc_DetailSM1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_DetailSM1.Location = New System.Drawing.Point(3, 3)
        Me.Uc_DetailSM1.Name = "Uc_DetailSM1"
        Me.Uc_DetailSM1.Size = New System.Drawing.Size(166, 394)
        Me.Uc_DetailSM1.TabIndex = 0
        '
        'Uc_WorkFlow1
        '
        Me.Uc_WorkFlow1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_WorkFlow1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Uc_WorkFlow1.ItemAttach = Nothing
        Me.Uc_WorkFlow1.ItemText = Nothing
        Me.Uc_WorkFlow1.Location = New System.Drawing.Point(0, 3)
        Me.Uc_WorkFlow1.Name = "Uc_WorkFlow1"
        Me.Uc_WorkFlow1.ProcessByStep = False
        Me.Uc_WorkFlow1.ProcessItemTypeNo = "None"
        Me.Uc_WorkFlow1.Size = New System.Drawing.Size(331, 362)
        Me.Uc_WorkFlow1.TabIndex = 0
        Me.Uc_WorkFlow1.WorkflowType = DalvaBex.uc_WorkFlow.MyWorkflowType.SMaybe
        '
        'cfrmSMaybe
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlSMList)
        Me.Controls.Add(Me.pnlProcess)
        Me.Name = "cfrmSMaybe"
        Me.Size = New System.Drawing.Size(1024, 520)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pnlProcess.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlSMList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents rlstSM As RListview
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents pnlProcess As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnList As System.Windows.Forms.Button
    Friend WithEvents Uc_WorkFlow1 As DalvaBex.uc_WorkFlow
    Friend WithEvents pnlSMList As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnProcess As System.Windows.Forms.Button
    Friend WithEvents Uc_DetailSM2 As DalvaBex.uc_DetailSM
    Friend WithEvents Uc_DetailSM1 As DalvaBex.uc_DetailSM

End Class

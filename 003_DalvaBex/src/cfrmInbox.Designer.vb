<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfrmInbox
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
        Me.pnlInboxList = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.lblCollect = New System.Windows.Forms.Label()
        Me.txtCollect = New System.Windows.Forms.TextBox()
        Me.rlstInbox = New DalvaBex.RListview()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Uc_DetailInbox2 = New DalvaBex.uc_DetailInbox()
        Me.btnProcess = New System.Windows.Forms.Button()
        Me.pnlProcess = New System.Windows.Forms.Panel()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Uc_DetailInbox1 = New DalvaBex.uc_DetailInbox()
        Me.btnList = New System.Windows.Forms.Button()
        Me.Uc_WorkFlow1 = New DalvaBex.uc_WorkFlow()
        Me.pnlInboxList.SuspendLayout()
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
        Me.SuspendLayout()
        '
        'pnlInboxList
        '
        Me.pnlInboxList.Controls.Add(Me.SplitContainer1)
        Me.pnlInboxList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInboxList.Location = New System.Drawing.Point(0, 0)
        Me.pnlInboxList.Name = "pnlInboxList"
        Me.pnlInboxList.Size = New System.Drawing.Size(1024, 520)
        Me.pnlInboxList.TabIndex = 0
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
        Me.SplitContainer1.SplitterDistance = 620
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rlstInbox)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(617, 513)
        Me.Panel2.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnAdd, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCollect, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtCollect, 3, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(609, 28)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(1, 1)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(24, 25)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(27, 1)
        Me.btnDel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(24, 25)
        Me.btnDel.TabIndex = 2
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'lblCollect
        '
        Me.lblCollect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCollect.AutoSize = True
        Me.lblCollect.Location = New System.Drawing.Point(55, 0)
        Me.lblCollect.Name = "lblCollect"
        Me.lblCollect.Size = New System.Drawing.Size(45, 28)
        Me.lblCollect.TabIndex = 3
        Me.lblCollect.Text = "Inbox :"
        Me.lblCollect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCollect
        '
        Me.txtCollect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCollect.Location = New System.Drawing.Point(106, 3)
        Me.txtCollect.Name = "txtCollect"
        Me.txtCollect.Size = New System.Drawing.Size(500, 21)
        Me.txtCollect.TabIndex = 0
        '
        'rlstInbox
        '
        Me.rlstInbox.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstInbox.AlternatingColors = True
        Me.rlstInbox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rlstInbox.CMenuType = DalvaBex.RListview.ContextMenuType.Inbox
        Me.rlstInbox.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.rlstInbox.DrawSortArrows = False
        Me.rlstInbox.DrawToEnd = True
        Me.rlstInbox.HorizontalGridLineSize = 0
        Me.rlstInbox.ItemHeight = 20
        Me.rlstInbox.ItemType = DalvaBex.RListview.MyListType.Inbox
        Me.rlstInbox.Location = New System.Drawing.Point(3, 35)
        Me.rlstInbox.MultiSelect = True
        Me.rlstInbox.Name = "rlstInbox"
        Me.rlstInbox.SelectedItemTypeNo = "None"
        Me.rlstInbox.SelectedTextColor = System.Drawing.Color.White
        Me.rlstInbox.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstInbox.ShowFocusRect = False
        Me.rlstInbox.Size = New System.Drawing.Size(609, 473)
        Me.rlstInbox.TabIndex = 1
        Me.rlstInbox.Text = "rlstInbox"
        Me.rlstInbox.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rlstInbox.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlstInbox.VerticalGridLineSize = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Uc_DetailInbox2)
        Me.Panel1.Controls.Add(Me.btnProcess)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(397, 513)
        Me.Panel1.TabIndex = 0
        '
        'Uc_DetailInbox2
        '
        Me.Uc_DetailInbox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_DetailInbox2.Location = New System.Drawing.Point(3, 3)
        Me.Uc_DetailInbox2.Name = "Uc_DetailInbox2"
        Me.Uc_DetailInbox2.Size = New System.Drawing.Size(389, 472)
        Me.Uc_DetailInbox2.TabIndex = 0
        '
        'btnProcess
        '
        Me.btnProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProcess.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnProcess.ForeColor = System.Drawing.Color.White
        Me.btnProcess.Location = New System.Drawing.Point(270, 481)
        Me.btnProcess.Margin = New System.Windows.Forms.Padding(3, 1, 0, 1)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(122, 26)
        Me.btnProcess.TabIndex = 1
        Me.btnProcess.Text = "Process"
        Me.btnProcess.UseVisualStyleBackColor = False
        '
        'pnlProcess
        '
        Me.pnlProcess.BackColor = System.Drawing.Color.Transparent
        Me.pnlProcess.Controls.Add(Me.SplitContainer3)
        Me.pnlProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProcess.Location = New System.Drawing.Point(0, 0)
        Me.pnlProcess.Name = "pnlProcess"
        Me.pnlProcess.Size = New System.Drawing.Size(1024, 520)
        Me.pnlProcess.TabIndex = 1
        Me.pnlProcess.Visible = False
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
        Me.SplitContainer3.Panel1.Padding = New System.Windows.Forms.Padding(3, 4, 0, 3)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnList)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Uc_WorkFlow1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1024, 520)
        Me.SplitContainer3.SplitterDistance = 400
        Me.SplitContainer3.TabIndex = 0
        Me.SplitContainer3.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Uc_DetailInbox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.Panel3.Size = New System.Drawing.Size(397, 513)
        Me.Panel3.TabIndex = 0
        '
        'Uc_DetailInbox1
        '
        Me.Uc_DetailInbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_DetailInbox1.Location = New System.Drawing.Point(3, 3)
        Me.Uc_DetailInbox1.Name = "Uc_DetailInbox1"
        Me.Uc_DetailInbox1.Size = New System.Drawing.Size(392, 508)
        Me.Uc_DetailInbox1.TabIndex = 0
        '
        'btnList
        '
        Me.btnList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnList.Location = New System.Drawing.Point(495, 488)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 1, 0, 1)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(122, 26)
        Me.btnList.TabIndex = 1
        Me.btnList.Text = "Cancel"
        Me.btnList.UseVisualStyleBackColor = True
        '
        'Uc_WorkFlow1
        '
        Me.Uc_WorkFlow1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_WorkFlow1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Uc_WorkFlow1.ItemAttach = Nothing
        Me.Uc_WorkFlow1.ItemText = Nothing
        Me.Uc_WorkFlow1.Location = New System.Drawing.Point(0, 4)
        Me.Uc_WorkFlow1.Name = "Uc_WorkFlow1"
        Me.Uc_WorkFlow1.ProcessByStep = False
        Me.Uc_WorkFlow1.ProcessItemTypeNo = "None"
        Me.Uc_WorkFlow1.Size = New System.Drawing.Size(617, 480)
        Me.Uc_WorkFlow1.TabIndex = 0
        Me.Uc_WorkFlow1.WorkflowType = DalvaBex.uc_WorkFlow.MyWorkflowType.Inbox
        '
        'cfrmInbox
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlInboxList)
        Me.Controls.Add(Me.pnlProcess)
        Me.Name = "cfrmInbox"
        Me.Size = New System.Drawing.Size(1024, 520)
        Me.pnlInboxList.ResumeLayout(False)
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlInboxList As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents lblCollect As System.Windows.Forms.Label
    Friend WithEvents txtCollect As System.Windows.Forms.TextBox
    Friend WithEvents rlstInbox As DalvaBex.RListview
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Uc_DetailInbox2 As DalvaBex.uc_DetailInbox
    Friend WithEvents btnProcess As System.Windows.Forms.Button
    Friend WithEvents pnlProcess As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Uc_DetailInbox1 As DalvaBex.uc_DetailInbox
    Friend WithEvents btnList As System.Windows.Forms.Button
    Friend WithEvents Uc_WorkFlow1 As DalvaBex.uc_WorkFlow

End Class

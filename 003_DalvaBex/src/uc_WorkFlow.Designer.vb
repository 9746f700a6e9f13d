<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_WorkFlow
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
        Me.pnlButtons = New System.Windows.Forms.FlowLayoutPanel
        Me.btnProject = New System.Windows.Forms.Button
        Me.lblAction = New System.Windows.Forms.Label
        Me.btnActDoNow = New System.Windows.Forms.Button
        Me.btnActReminder = New System.Windows.Forms.Button
        Me.btnActDelegate = New System.Windows.Forms.Button
        Me.lblRef = New System.Windows.Forms.Label
        Me.btnRefNote = New System.Windows.Forms.Button
        Me.btnCMemo = New System.Windows.Forms.Button
        Me.btnSM = New System.Windows.Forms.Button
        Me.btnTrash = New System.Windows.Forms.Button
        Me.pnlStep = New System.Windows.Forms.Panel
        Me.lblStepTip = New System.Windows.Forms.Label
        Me.pnlStepButtons = New System.Windows.Forms.Panel
        Me.btnNo = New System.Windows.Forms.Button
        Me.btnYes = New System.Windows.Forms.Button
        Me.lblStepExplain = New System.Windows.Forms.Label
        Me.lblStepTitle = New System.Windows.Forms.Label
        Me.pnlButtons.SuspendLayout()
        Me.pnlStep.SuspendLayout()
        Me.pnlStepButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButtons
        '
        Me.pnlButtons.AutoScroll = True
        Me.pnlButtons.Controls.Add(Me.btnProject)
        Me.pnlButtons.Controls.Add(Me.lblAction)
        Me.pnlButtons.Controls.Add(Me.btnActDoNow)
        Me.pnlButtons.Controls.Add(Me.btnActReminder)
        Me.pnlButtons.Controls.Add(Me.btnActDelegate)
        Me.pnlButtons.Controls.Add(Me.lblRef)
        Me.pnlButtons.Controls.Add(Me.btnRefNote)
        Me.pnlButtons.Controls.Add(Me.btnCMemo)
        Me.pnlButtons.Controls.Add(Me.btnSM)
        Me.pnlButtons.Controls.Add(Me.btnTrash)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlButtons.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.pnlButtons.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Padding = New System.Windows.Forms.Padding(6)
        Me.pnlButtons.Size = New System.Drawing.Size(331, 362)
        Me.pnlButtons.TabIndex = 0
        Me.pnlButtons.WrapContents = False
        '
        'btnProject
        '
        Me.btnProject.Location = New System.Drawing.Point(9, 9)
        Me.btnProject.Name = "btnProject"
        Me.btnProject.Size = New System.Drawing.Size(300, 27)
        Me.btnProject.TabIndex = 0
        Me.btnProject.Text = "Project"
        Me.btnProject.UseVisualStyleBackColor = True
        '
        'lblAction
        '
        Me.lblAction.Location = New System.Drawing.Point(9, 39)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Size = New System.Drawing.Size(300, 20)
        Me.lblAction.TabIndex = 1
        Me.lblAction.Text = "Next Action"
        Me.lblAction.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnActDoNow
        '
        Me.btnActDoNow.Location = New System.Drawing.Point(9, 62)
        Me.btnActDoNow.Name = "btnActDoNow"
        Me.btnActDoNow.Size = New System.Drawing.Size(300, 27)
        Me.btnActDoNow.TabIndex = 2
        Me.btnActDoNow.Text = "Do it Now!"
        Me.btnActDoNow.UseVisualStyleBackColor = True
        '
        'btnActReminder
        '
        Me.btnActReminder.Location = New System.Drawing.Point(9, 95)
        Me.btnActReminder.Name = "btnActReminder"
        Me.btnActReminder.Size = New System.Drawing.Size(300, 27)
        Me.btnActReminder.TabIndex = 3
        Me.btnActReminder.Text = "Defer"
        Me.btnActReminder.UseVisualStyleBackColor = True
        '
        'btnActDelegate
        '
        Me.btnActDelegate.Location = New System.Drawing.Point(9, 128)
        Me.btnActDelegate.Name = "btnActDelegate"
        Me.btnActDelegate.Size = New System.Drawing.Size(300, 27)
        Me.btnActDelegate.TabIndex = 4
        Me.btnActDelegate.Text = "Delegate"
        Me.btnActDelegate.UseVisualStyleBackColor = True
        '
        'lblRef
        '
        Me.lblRef.Location = New System.Drawing.Point(9, 158)
        Me.lblRef.Name = "lblRef"
        Me.lblRef.Size = New System.Drawing.Size(300, 20)
        Me.lblRef.TabIndex = 5
        Me.lblRef.Text = "Reference"
        Me.lblRef.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnRefNote
        '
        Me.btnRefNote.Location = New System.Drawing.Point(9, 181)
        Me.btnRefNote.Name = "btnRefNote"
        Me.btnRefNote.Size = New System.Drawing.Size(300, 27)
        Me.btnRefNote.TabIndex = 6
        Me.btnRefNote.Text = "Reference Note"
        Me.btnRefNote.UseVisualStyleBackColor = True
        '
        'btnCMemo
        '
        Me.btnCMemo.Location = New System.Drawing.Point(9, 214)
        Me.btnCMemo.Name = "btnCMemo"
        Me.btnCMemo.Size = New System.Drawing.Size(300, 27)
        Me.btnCMemo.TabIndex = 7
        Me.btnCMemo.Text = "Calendar Memo"
        Me.btnCMemo.UseVisualStyleBackColor = True
        '
        'btnSM
        '
        Me.btnSM.Location = New System.Drawing.Point(9, 257)
        Me.btnSM.Margin = New System.Windows.Forms.Padding(3, 13, 3, 3)
        Me.btnSM.Name = "btnSM"
        Me.btnSM.Size = New System.Drawing.Size(300, 27)
        Me.btnSM.TabIndex = 8
        Me.btnSM.Text = "Someday/Maybe"
        Me.btnSM.UseVisualStyleBackColor = True
        '
        'btnTrash
        '
        Me.btnTrash.Location = New System.Drawing.Point(9, 290)
        Me.btnTrash.Name = "btnTrash"
        Me.btnTrash.Size = New System.Drawing.Size(300, 27)
        Me.btnTrash.TabIndex = 9
        Me.btnTrash.Text = "Eliminate"
        Me.btnTrash.UseVisualStyleBackColor = True
        '
        'pnlStep
        '
        Me.pnlStep.Controls.Add(Me.lblStepTip)
        Me.pnlStep.Controls.Add(Me.pnlStepButtons)
        Me.pnlStep.Controls.Add(Me.lblStepExplain)
        Me.pnlStep.Controls.Add(Me.lblStepTitle)
        Me.pnlStep.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlStep.Location = New System.Drawing.Point(0, 0)
        Me.pnlStep.Name = "pnlStep"
        Me.pnlStep.Padding = New System.Windows.Forms.Padding(6)
        Me.pnlStep.Size = New System.Drawing.Size(331, 362)
        Me.pnlStep.TabIndex = 1
        Me.pnlStep.Visible = False
        '
        'lblStepTip
        '
        Me.lblStepTip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStepTip.ForeColor = System.Drawing.Color.DimGray
        Me.lblStepTip.Location = New System.Drawing.Point(6, 166)
        Me.lblStepTip.Name = "lblStepTip"
        Me.lblStepTip.Size = New System.Drawing.Size(319, 154)
        Me.lblStepTip.TabIndex = 2
        '
        'pnlStepButtons
        '
        Me.pnlStepButtons.Controls.Add(Me.btnNo)
        Me.pnlStepButtons.Controls.Add(Me.btnYes)
        Me.pnlStepButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlStepButtons.Location = New System.Drawing.Point(6, 320)
        Me.pnlStepButtons.Name = "pnlStepButtons"
        Me.pnlStepButtons.Size = New System.Drawing.Size(319, 36)
        Me.pnlStepButtons.TabIndex = 3
        '
        'btnNo
        '
        Me.btnNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNo.Location = New System.Drawing.Point(216, 5)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(100, 27)
        Me.btnNo.TabIndex = 1
        Me.btnNo.Text = "No"
        Me.btnNo.UseVisualStyleBackColor = True
        '
        'btnYes
        '
        Me.btnYes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnYes.Location = New System.Drawing.Point(110, 5)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(100, 27)
        Me.btnYes.TabIndex = 0
        Me.btnYes.Text = "Yes"
        Me.btnYes.UseVisualStyleBackColor = True
        '
        'lblStepExplain
        '
        Me.lblStepExplain.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblStepExplain.Location = New System.Drawing.Point(6, 46)
        Me.lblStepExplain.Name = "lblStepExplain"
        Me.lblStepExplain.Size = New System.Drawing.Size(319, 120)
        Me.lblStepExplain.TabIndex = 1
        '
        'lblStepTitle
        '
        Me.lblStepTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblStepTitle.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblStepTitle.Location = New System.Drawing.Point(6, 6)
        Me.lblStepTitle.Name = "lblStepTitle"
        Me.lblStepTitle.Size = New System.Drawing.Size(319, 40)
        Me.lblStepTitle.TabIndex = 0
        '
        'uc_WorkFlow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlStep)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "uc_WorkFlow"
        Me.Size = New System.Drawing.Size(331, 362)
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlStep.ResumeLayout(False)
        Me.pnlStepButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnProject As System.Windows.Forms.Button
    Friend WithEvents lblAction As System.Windows.Forms.Label
    Friend WithEvents btnActDoNow As System.Windows.Forms.Button
    Friend WithEvents btnActReminder As System.Windows.Forms.Button
    Friend WithEvents btnActDelegate As System.Windows.Forms.Button
    Friend WithEvents lblRef As System.Windows.Forms.Label
    Friend WithEvents btnRefNote As System.Windows.Forms.Button
    Friend WithEvents btnCMemo As System.Windows.Forms.Button
    Friend WithEvents btnSM As System.Windows.Forms.Button
    Friend WithEvents btnTrash As System.Windows.Forms.Button
    Friend WithEvents pnlStep As System.Windows.Forms.Panel
    Friend WithEvents lblStepTip As System.Windows.Forms.Label
    Friend WithEvents pnlStepButtons As System.Windows.Forms.Panel
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents lblStepExplain As System.Windows.Forms.Label
    Friend WithEvents lblStepTitle As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopHabit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.lblStart = New System.Windows.Forms.Label
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.lblEnd = New System.Windows.Forms.Label
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.lblWeek = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.chkWeek0 = New System.Windows.Forms.CheckBox
        Me.chkWeek1 = New System.Windows.Forms.CheckBox
        Me.chkWeek2 = New System.Windows.Forms.CheckBox
        Me.chkWeek3 = New System.Windows.Forms.CheckBox
        Me.chkWeek4 = New System.Windows.Forms.CheckBox
        Me.chkWeek5 = New System.Windows.Forms.CheckBox
        Me.chkWeek6 = New System.Windows.Forms.CheckBox
        Me.lblItems = New System.Windows.Forms.Label
        Me.txtItems = New System.Windows.Forms.TextBox
        Me.lblMemo = New System.Windows.Forms.Label
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.chkShowInCal = New System.Windows.Forms.CheckBox
        Me.chkPrivate = New System.Windows.Forms.CheckBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTitle, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblStart, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpStart, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEnd, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpEnd, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblWeek, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblItems, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtItems, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMemo, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMemo, 1, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(456, 332)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Title :"
        '
        'txtTitle
        '
        Me.txtTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTitle.MaxLength = 200
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.TabIndex = 2
        '
        'lblStart
        '
        Me.lblStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStart.AutoSize = True
        Me.lblStart.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.TabIndex = 3
        Me.lblStart.Text = "Start Date :"
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Long
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(220, 21)
        Me.dtpStart.TabIndex = 4
        '
        'lblEnd
        '
        Me.lblEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEnd.AutoSize = True
        Me.lblEnd.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.TabIndex = 5
        Me.lblEnd.Text = "End Date :"
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Long
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(220, 21)
        Me.dtpEnd.TabIndex = 6
        '
        'lblWeek
        '
        Me.lblWeek.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWeek.AutoSize = True
        Me.lblWeek.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblWeek.Name = "lblWeek"
        Me.lblWeek.TabIndex = 7
        Me.lblWeek.Text = "Days :"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Controls.Add(Me.chkWeek0)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkWeek1)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkWeek2)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkWeek3)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkWeek4)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkWeek5)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkWeek6)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.TabIndex = 8
        '
        'chkWeek0
        '
        Me.chkWeek0.AutoSize = True
        Me.chkWeek0.Name = "chkWeek0"
        Me.chkWeek0.TabIndex = 0
        Me.chkWeek0.Text = "Sun"
        Me.chkWeek0.UseVisualStyleBackColor = True
        '
        'chkWeek1
        '
        Me.chkWeek1.AutoSize = True
        Me.chkWeek1.Name = "chkWeek1"
        Me.chkWeek1.TabIndex = 1
        Me.chkWeek1.Text = "Mon"
        Me.chkWeek1.UseVisualStyleBackColor = True
        '
        'chkWeek2
        '
        Me.chkWeek2.AutoSize = True
        Me.chkWeek2.Name = "chkWeek2"
        Me.chkWeek2.TabIndex = 2
        Me.chkWeek2.Text = "Tue"
        Me.chkWeek2.UseVisualStyleBackColor = True
        '
        'chkWeek3
        '
        Me.chkWeek3.AutoSize = True
        Me.chkWeek3.Name = "chkWeek3"
        Me.chkWeek3.TabIndex = 3
        Me.chkWeek3.Text = "Wed"
        Me.chkWeek3.UseVisualStyleBackColor = True
        '
        'chkWeek4
        '
        Me.chkWeek4.AutoSize = True
        Me.chkWeek4.Name = "chkWeek4"
        Me.chkWeek4.TabIndex = 4
        Me.chkWeek4.Text = "Thu"
        Me.chkWeek4.UseVisualStyleBackColor = True
        '
        'chkWeek5
        '
        Me.chkWeek5.AutoSize = True
        Me.chkWeek5.Name = "chkWeek5"
        Me.chkWeek5.TabIndex = 5
        Me.chkWeek5.Text = "Fri"
        Me.chkWeek5.UseVisualStyleBackColor = True
        '
        'chkWeek6
        '
        Me.chkWeek6.AutoSize = True
        Me.chkWeek6.Name = "chkWeek6"
        Me.chkWeek6.TabIndex = 6
        Me.chkWeek6.Text = "Sat"
        Me.chkWeek6.UseVisualStyleBackColor = True
        '
        'lblItems
        '
        Me.lblItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItems.AutoSize = True
        Me.lblItems.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblItems.Name = "lblItems"
        Me.lblItems.TabIndex = 9
        Me.lblItems.Text = "Checklist :"
        '
        'txtItems
        '
        Me.txtItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtItems.AcceptsReturn = True
        Me.txtItems.Multiline = True
        Me.txtItems.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtItems.Name = "txtItems"
        Me.txtItems.TabIndex = 10
        '
        'lblMemo
        '
        Me.lblMemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMemo.AutoSize = True
        Me.lblMemo.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.TabIndex = 11
        Me.lblMemo.Text = "Note :"
        '
        'txtMemo
        '
        Me.txtMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.Multiline = True
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.TabIndex = 12
        '
        'chkShowInCal
        '
        Me.chkShowInCal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkShowInCal.AutoSize = True
        Me.chkShowInCal.Location = New System.Drawing.Point(15, 355)
        Me.chkShowInCal.Name = "chkShowInCal"
        Me.chkShowInCal.Size = New System.Drawing.Size(120, 16)
        Me.chkShowInCal.TabIndex = 13
        Me.chkShowInCal.Text = "Show in Calendar"
        Me.chkShowInCal.UseVisualStyleBackColor = True
        '
        'chkPrivate
        '
        Me.chkPrivate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkPrivate.AutoSize = True
        Me.chkPrivate.Location = New System.Drawing.Point(15, 377)
        Me.chkPrivate.Name = "chkPrivate"
        Me.chkPrivate.Size = New System.Drawing.Size(62, 16)
        Me.chkPrivate.TabIndex = 14
        Me.chkPrivate.Text = "Private"
        Me.chkPrivate.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelete.Location = New System.Drawing.Point(231, 370)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 26)
        Me.btnDelete.TabIndex = 17
        Me.btnDelete.Text = "Delete"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave.Location = New System.Drawing.Point(312, 370)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 26)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(393, 370)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "Cancel"
        '
        'frmPopHabit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(480, 408)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.chkPrivate)
        Me.Controls.Add(Me.chkShowInCal)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(420, 360)
        Me.Name = "frmPopHabit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Habit"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblWeek As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkWeek0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeek1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeek2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeek3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeek4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeek5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeek6 As System.Windows.Forms.CheckBox
    Friend WithEvents lblItems As System.Windows.Forms.Label
    Friend WithEvents txtItems As System.Windows.Forms.TextBox
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents chkShowInCal As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrivate As System.Windows.Forms.CheckBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfrmHabit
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rlstHabit = New DalvaBex.RListview()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.C_CalHabit1 = New DalvaBex.c_CalHabit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1018, 513)
        Me.SplitContainer1.SplitterDistance = 310
        Me.SplitContainer1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rlstHabit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel1.Size = New System.Drawing.Size(310, 513)
        Me.Panel1.TabIndex = 0
        '
        'rlstHabit
        '
        Me.rlstHabit.CMenuType = DalvaBex.RListview.ContextMenuType.Habit
        Me.rlstHabit.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.rlstHabit.ItemType = DalvaBex.RListview.MyListType.Habits
        Me.rlstHabit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rlstHabit.Location = New System.Drawing.Point(2, 2)
        Me.rlstHabit.Name = "rlstHabit"
        Me.rlstHabit.SelectedItemTypeNo = "None"
        Me.rlstHabit.Size = New System.Drawing.Size(304, 507)
        Me.rlstHabit.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.C_CalHabit1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(704, 513)
        Me.Panel2.TabIndex = 0
        '
        'C_CalHabit1
        '
        Me.C_CalHabit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C_CalHabit1.Location = New System.Drawing.Point(2, 2)
        Me.C_CalHabit1.Name = "C_CalHabit1"
        Me.C_CalHabit1.Size = New System.Drawing.Size(698, 507)
        Me.C_CalHabit1.TabIndex = 0
        Me.C_CalHabit1.WeekName = "Sun,Mon,Tue,Wed,Thu,Fri,Sat"
        Me.C_CalHabit1.WeekStart = DalvaBex.c_CalHabit.MyWeekStart.Sunday
        '
        'cfrmHabit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "cfrmHabit"
        Me.Padding = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.Size = New System.Drawing.Size(1024, 520)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rlstHabit As DalvaBex.RListview
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents C_CalHabit1 As DalvaBex.c_CalHabit

End Class

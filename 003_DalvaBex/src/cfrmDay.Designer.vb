<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfrmDay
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
        Me.rlstWFor = New DalvaBex.RListview()
        Me.rlstDay = New DalvaBex.RListview()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCat = New System.Windows.Forms.Label()
        Me.cmbCat = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbContext = New System.Windows.Forms.ComboBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.pnlCalendar = New System.Windows.Forms.Panel()
        Me.C_Calendar1 = New DalvaBex.c_Calendar()
        Me.pnActionDetail = New System.Windows.Forms.Panel()
        Me.Uc_ActionDetail1 = New DalvaBex.uc_DetailAction()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.pnlCalendar.SuspendLayout()
        Me.pnActionDetail.SuspendLayout()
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1018, 513)
        Me.SplitContainer1.SplitterDistance = 744
        Me.SplitContainer1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rlstWFor)
        Me.Panel1.Controls.Add(Me.rlstDay)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(744, 513)
        Me.Panel1.TabIndex = 0
        '
        'rlstWFor
        '
        Me.rlstWFor.CMenuType = DalvaBex.RListview.ContextMenuType.None
        Me.rlstWFor.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.rlstWFor.ItemType = DalvaBex.RListview.MyListType.Action
        Me.rlstWFor.Location = New System.Drawing.Point(400, 253)
        Me.rlstWFor.Name = "rlstWFor"
        Me.rlstWFor.SelectedItemTypeNo = "None"
        Me.rlstWFor.Size = New System.Drawing.Size(226, 88)
        Me.rlstWFor.TabIndex = 96
        Me.rlstWFor.TabStop = False
        Me.rlstWFor.Tag = "0"
        Me.rlstWFor.Visible = False
        '
        'rlstDay
        '
        Me.rlstDay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rlstDay.CMenuType = DalvaBex.RListview.ContextMenuType.Action_CMemo
        Me.rlstDay.DateFormat = DalvaBex.RListview.DateFormating.yyyymmdd
        Me.rlstDay.ItemType = DalvaBex.RListview.MyListType.Action
        Me.rlstDay.Location = New System.Drawing.Point(3, 26)
        Me.rlstDay.Name = "rlstDay"
        Me.rlstDay.SelectedItemTypeNo = "None"
        Me.rlstDay.Size = New System.Drawing.Size(736, 482)
        Me.rlstDay.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.lblCat, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCat, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbContext, 4, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 1)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(738, 22)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.Location = New System.Drawing.Point(435, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(72, 22)
        Me.lblCat.TabIndex = 0
        Me.lblCat.Text = "Category :"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbCat
        '
        Me.cmbCat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(510, 0)
        Me.cmbCat.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(100, 20)
        Me.cmbCat.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(618, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 22)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "@"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbContext
        '
        Me.cmbContext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbContext.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbContext.FormattingEnabled = True
        Me.cmbContext.Location = New System.Drawing.Point(638, 0)
        Me.cmbContext.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbContext.Name = "cmbContext"
        Me.cmbContext.Size = New System.Drawing.Size(100, 20)
        Me.cmbContext.TabIndex = 3
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.pnlCalendar)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.pnActionDetail)
        Me.SplitContainer2.Size = New System.Drawing.Size(270, 513)
        Me.SplitContainer2.SplitterDistance = 193
        Me.SplitContainer2.SplitterWidth = 3
        Me.SplitContainer2.TabIndex = 1
        '
        'pnlCalendar
        '
        Me.pnlCalendar.BackColor = System.Drawing.Color.White
        Me.pnlCalendar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCalendar.Controls.Add(Me.C_Calendar1)
        Me.pnlCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCalendar.Location = New System.Drawing.Point(0, 0)
        Me.pnlCalendar.Name = "pnlCalendar"
        Me.pnlCalendar.Size = New System.Drawing.Size(270, 193)
        Me.pnlCalendar.TabIndex = 0
        '
        'C_Calendar1
        '
        Me.C_Calendar1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_Calendar1.BackColor = System.Drawing.Color.White
        Me.C_Calendar1.Location = New System.Drawing.Point(3, 2)
        Me.C_Calendar1.Name = "C_Calendar1"
        Me.C_Calendar1.SelType = DalvaBex.c_Calendar.MySelectionType.SelectByDay
        Me.C_Calendar1.Size = New System.Drawing.Size(261, 187)
        Me.C_Calendar1.TabIndex = 0
        Me.C_Calendar1.WeekName = "Sun,Mon,Tue,Wed,Thu,Fri,Sat"
        Me.C_Calendar1.WeekStart = DalvaBex.c_Calendar.MyWeekStart.Sunday
        '
        'pnActionDetail
        '
        Me.pnActionDetail.BackColor = System.Drawing.Color.White
        Me.pnActionDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnActionDetail.Controls.Add(Me.Uc_ActionDetail1)
        Me.pnActionDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnActionDetail.Location = New System.Drawing.Point(0, 0)
        Me.pnActionDetail.Name = "pnActionDetail"
        Me.pnActionDetail.Padding = New System.Windows.Forms.Padding(2, 2, 0, 0)
        Me.pnActionDetail.Size = New System.Drawing.Size(270, 317)
        Me.pnActionDetail.TabIndex = 0
        '
        'Uc_ActionDetail1
        '
        Me.Uc_ActionDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_ActionDetail1.Location = New System.Drawing.Point(2, 2)
        Me.Uc_ActionDetail1.Name = "Uc_ActionDetail1"
        Me.Uc_ActionDetail1.Size = New System.Drawing.Size(266, 313)
        Me.Uc_ActionDetail1.TabIndex = 0
        Me.Uc_ActionDetail1.Tag = 0
        '
        'cfrmDay
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "cfrmDay"
        Me.Padding = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.Size = New System.Drawing.Size(1024, 520)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.pnlCalendar.ResumeLayout(False)
        Me.pnActionDetail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rlstWFor As DalvaBex.RListview
    Friend WithEvents rlstDay As DalvaBex.RListview
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbContext As System.Windows.Forms.ComboBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlCalendar As System.Windows.Forms.Panel
    Friend WithEvents C_Calendar1 As DalvaBex.c_Calendar
    Friend WithEvents pnActionDetail As System.Windows.Forms.Panel
    Friend WithEvents Uc_ActionDetail1 As DalvaBex.uc_DetailAction

End Class

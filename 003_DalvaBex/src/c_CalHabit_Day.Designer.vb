<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class c_CalHabit_Day
    Inherits System.Windows.Forms.UserControl

    'UserControl 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RPanel1 = New DalvaBex.RPanel
        Me.lblDay = New System.Windows.Forms.Label
        Me.lvDetail = New System.Windows.Forms.ListView
        Me.Item = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.RPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RPanel1
        '
        Me.RPanel1.BackColor = System.Drawing.Color.LightGray
        Me.RPanel1.BackColor2 = System.Drawing.Color.LightGray
        Me.RPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RPanel1.BorderSize = 0
        Me.RPanel1.Controls.Add(Me.lblDay)
        Me.RPanel1.Controls.Add(Me.lvDetail)
        Me.RPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RPanel1.Location = New System.Drawing.Point(0, 0)
        Me.RPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.RPanel1.Name = "RPanel1"
        Me.RPanel1.Size = New System.Drawing.Size(108, 102)
        Me.RPanel1.TabIndex = 2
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
        Me.lblDay.TabIndex = 0
        Me.lblDay.Text = "1"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lvDetail
        '
        Me.lvDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvDetail.BackColor = System.Drawing.Color.White
        Me.lvDetail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvDetail.CheckBoxes = True
        Me.lvDetail.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Item})
        Me.lvDetail.FullRowSelect = True
        Me.lvDetail.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvDetail.Location = New System.Drawing.Point(1, 14)
        Me.lvDetail.MultiSelect = False
        Me.lvDetail.Name = "lvDetail"
        Me.lvDetail.ShowItemToolTips = True
        Me.lvDetail.Size = New System.Drawing.Size(106, 87)
        Me.lvDetail.TabIndex = 1
        Me.lvDetail.UseCompatibleStateImageBehavior = False
        Me.lvDetail.View = System.Windows.Forms.View.Details
        '
        'c_CalHabit_Day
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.RPanel1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "c_CalHabit_Day"
        Me.Size = New System.Drawing.Size(108, 102)
        Me.RPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents lvDetail As System.Windows.Forms.ListView
    Friend WithEvents Item As System.Windows.Forms.ColumnHeader
    Friend WithEvents RPanel1 As DalvaBex.RPanel
End Class

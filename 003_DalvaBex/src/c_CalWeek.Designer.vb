<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class c_CalWeek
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
        Me.tlpWeek = New System.Windows.Forms.TableLayoutPanel
        Me.tlpWeek2 = New System.Windows.Forms.TableLayoutPanel
        Me.tlpWeek1 = New System.Windows.Forms.TableLayoutPanel
        Me.tlpWeek.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpWeek
        '
        Me.tlpWeek.ColumnCount = 2
        Me.tlpWeek.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpWeek.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpWeek.Controls.Add(Me.tlpWeek2, 1, 0)
        Me.tlpWeek.Controls.Add(Me.tlpWeek1, 0, 0)
        Me.tlpWeek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpWeek.Location = New System.Drawing.Point(0, 0)
        Me.tlpWeek.Name = "tlpWeek"
        Me.tlpWeek.RowCount = 1
        Me.tlpWeek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWeek.Size = New System.Drawing.Size(586, 374)
        Me.tlpWeek.TabIndex = 0
        '
        'tlpWeek2
        '
        Me.tlpWeek2.ColumnCount = 1
        Me.tlpWeek2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWeek2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpWeek2.Location = New System.Drawing.Point(293, 0)
        Me.tlpWeek2.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpWeek2.Name = "tlpWeek2"
        Me.tlpWeek2.RowCount = 4
        Me.tlpWeek2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWeek2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWeek2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWeek2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWeek2.Size = New System.Drawing.Size(293, 374)
        Me.tlpWeek2.TabIndex = 1
        '
        'tlpWeek1
        '
        Me.tlpWeek1.ColumnCount = 1
        Me.tlpWeek1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWeek1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpWeek1.Location = New System.Drawing.Point(0, 0)
        Me.tlpWeek1.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpWeek1.Name = "tlpWeek1"
        Me.tlpWeek1.RowCount = 4
        Me.tlpWeek1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWeek1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWeek1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWeek1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpWeek1.Size = New System.Drawing.Size(293, 374)
        Me.tlpWeek1.TabIndex = 0
        '
        'c_CalWeek
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpWeek)
        Me.Name = "c_CalWeek"
        Me.Size = New System.Drawing.Size(586, 374)
        Me.tlpWeek.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpWeek As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpWeek2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpWeek1 As System.Windows.Forms.TableLayoutPanel

End Class

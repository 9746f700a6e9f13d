<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDBBackup
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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
        Dim RLVColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.btnBackupPath = New System.Windows.Forms.Button
        Me.txtBackUpPath = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.RichListView1 = New RicherComponents.Controls.RichListViewNS.RichListView
        Me.SuspendLayout()
        '
        'btnBackupPath
        '
        Me.btnBackupPath.Location = New System.Drawing.Point(411, 43)
        Me.btnBackupPath.Name = "btnBackupPath"
        Me.btnBackupPath.Size = New System.Drawing.Size(34, 23)
        Me.btnBackupPath.TabIndex = 1
        Me.btnBackupPath.Text = "..."
        Me.btnBackupPath.UseVisualStyleBackColor = True
        '
        'txtBackUpPath
        '
        Me.txtBackUpPath.Location = New System.Drawing.Point(25, 45)
        Me.txtBackUpPath.Name = "txtBackUpPath"
        Me.txtBackUpPath.Size = New System.Drawing.Size(380, 21)
        Me.txtBackUpPath.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Default Backup folder"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(300, 95)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(381, 95)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'RichListView1
        '
        Me.RichListView1.CheckBoxImageList = Nothing
        RLVColumn1.EmbeddedControlTemplateType = Nothing
        RLVColumn1.ImageIndex = -1
        RLVColumn1.Name = "Column1"
        RLVColumn1.Width = 177
        RLVColumn2.EmbeddedControlTemplateType = Nothing
        RLVColumn2.ImageIndex = -1
        RLVColumn2.Name = "Column2"
        RLVColumn2.Width = 193
        Me.RichListView1.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn1, RLVColumn2})
        Me.RichListView1.DataMember = Nothing
        Me.RichListView1.DataSource = Nothing
        Me.RichListView1.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.RichListView1.Location = New System.Drawing.Point(25, 151)
        Me.RichListView1.Name = "RichListView1"
        Me.RichListView1.SelectedTextColor = System.Drawing.SystemColors.HighlightText
        Me.RichListView1.SelectionColor = System.Drawing.SystemColors.Highlight
        Me.RichListView1.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.AlwaysShade
        Me.RichListView1.Size = New System.Drawing.Size(416, 223)
        Me.RichListView1.TabIndex = 9
        Me.RichListView1.Text = "RichListView1"
        Me.RichListView1.UnfocusedSelectionColor = System.Drawing.SystemColors.Control
        Me.RichListView1.UnfocusedSelectionTextColor = System.Drawing.SystemColors.ControlText
        Me.RichListView1.Visible = False
        '
        'frmDBBackup
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(468, 133)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.RichListView1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBackupPath)
        Me.Controls.Add(Me.txtBackUpPath)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDBBackup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmBackup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBackupPath As System.Windows.Forms.Button
    Friend WithEvents txtBackUpPath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents RichListView1 As RicherComponents.Controls.RichListViewNS.RichListView
End Class

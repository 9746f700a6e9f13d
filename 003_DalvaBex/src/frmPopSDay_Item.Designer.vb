<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPopSDay_Item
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
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblCat = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.rdoDate = New System.Windows.Forms.RadioButton
        Me.rdoWeek = New System.Windows.Forms.RadioButton
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.cmbCat = New System.Windows.Forms.ComboBox
        Me.chkLunar = New System.Windows.Forms.CheckBox
        Me.cmbDayName = New System.Windows.Forms.ComboBox
        Me.cmbWeekNo = New System.Windows.Forms.ComboBox
        Me.cmbMonth = New System.Windows.Forms.ComboBox
        Me.chkHoliday = New System.Windows.Forms.CheckBox
        Me.grpDate = New System.Windows.Forms.GroupBox
        Me.cmbDayByDate = New System.Windows.Forms.ComboBox
        Me.cmbMonthByDate = New System.Windows.Forms.ComboBox
        Me.cmbLunarType = New System.Windows.Forms.ComboBox
        Me.grpWeek = New System.Windows.Forms.GroupBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.grpDate.SuspendLayout()
        Me.grpWeek.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(410, 47)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(410, 12)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 30)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save && New..."
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblCat, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitle, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTitle, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCat, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(392, 90)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(3, 5)
        Me.lblCat.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(64, 12)
        Me.lblCat.TabIndex = 15
        Me.lblCat.Text = "Category :"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoDate, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoWeek, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(73, 63)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(305, 24)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'rdoDate
        '
        Me.rdoDate.AutoSize = True
        Me.rdoDate.Location = New System.Drawing.Point(3, 3)
        Me.rdoDate.Name = "rdoDate"
        Me.rdoDate.Size = New System.Drawing.Size(67, 16)
        Me.rdoDate.TabIndex = 0
        Me.rdoDate.TabStop = True
        Me.rdoDate.Text = "By Date"
        Me.rdoDate.UseVisualStyleBackColor = True
        '
        'rdoWeek
        '
        Me.rdoWeek.AutoSize = True
        Me.rdoWeek.Location = New System.Drawing.Point(116, 3)
        Me.rdoWeek.Name = "rdoWeek"
        Me.rdoWeek.Size = New System.Drawing.Size(72, 16)
        Me.rdoWeek.TabIndex = 1
        Me.rdoWeek.TabStop = True
        Me.rdoWeek.Text = "By Week"
        Me.rdoWeek.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(30, 35)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(37, 12)
        Me.lblTitle.TabIndex = 9
        Me.lblTitle.Text = "Title :"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Location = New System.Drawing.Point(70, 30)
        Me.txtTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(322, 21)
        Me.txtTitle.TabIndex = 1
        '
        'cmbCat
        '
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(70, 0)
        Me.cmbCat.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(172, 20)
        Me.cmbCat.TabIndex = 0
        '
        'chkLunar
        '
        Me.chkLunar.AutoSize = True
        Me.chkLunar.Location = New System.Drawing.Point(253, 31)
        Me.chkLunar.Name = "chkLunar"
        Me.chkLunar.Size = New System.Drawing.Size(56, 16)
        Me.chkLunar.TabIndex = 2
        Me.chkLunar.Text = "Lunar"
        Me.chkLunar.UseVisualStyleBackColor = True
        '
        'cmbDayName
        '
        Me.cmbDayName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDayName.FormattingEnabled = True
        Me.cmbDayName.Location = New System.Drawing.Point(230, 42)
        Me.cmbDayName.Name = "cmbDayName"
        Me.cmbDayName.Size = New System.Drawing.Size(143, 20)
        Me.cmbDayName.TabIndex = 2
        '
        'cmbWeekNo
        '
        Me.cmbWeekNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWeekNo.FormattingEnabled = True
        Me.cmbWeekNo.Location = New System.Drawing.Point(76, 42)
        Me.cmbWeekNo.Name = "cmbWeekNo"
        Me.cmbWeekNo.Size = New System.Drawing.Size(148, 20)
        Me.cmbWeekNo.TabIndex = 1
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Location = New System.Drawing.Point(76, 16)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(131, 20)
        Me.cmbMonth.TabIndex = 0
        '
        'chkHoliday
        '
        Me.chkHoliday.AutoSize = True
        Me.chkHoliday.Location = New System.Drawing.Point(337, 186)
        Me.chkHoliday.Name = "chkHoliday"
        Me.chkHoliday.Size = New System.Drawing.Size(66, 16)
        Me.chkHoliday.TabIndex = 3
        Me.chkHoliday.Text = "Holiday"
        Me.chkHoliday.UseVisualStyleBackColor = True
        '
        'grpDate
        '
        Me.grpDate.Controls.Add(Me.cmbDayByDate)
        Me.grpDate.Controls.Add(Me.cmbMonthByDate)
        Me.grpDate.Controls.Add(Me.chkLunar)
        Me.grpDate.Location = New System.Drawing.Point(13, 105)
        Me.grpDate.Name = "grpDate"
        Me.grpDate.Size = New System.Drawing.Size(391, 72)
        Me.grpDate.TabIndex = 1
        Me.grpDate.TabStop = False
        '
        'cmbDayByDate
        '
        Me.cmbDayByDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDayByDate.FormattingEnabled = True
        Me.cmbDayByDate.Location = New System.Drawing.Point(177, 27)
        Me.cmbDayByDate.Name = "cmbDayByDate"
        Me.cmbDayByDate.Size = New System.Drawing.Size(64, 20)
        Me.cmbDayByDate.TabIndex = 1
        '
        'cmbMonthByDate
        '
        Me.cmbMonthByDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonthByDate.FormattingEnabled = True
        Me.cmbMonthByDate.Location = New System.Drawing.Point(42, 27)
        Me.cmbMonthByDate.Name = "cmbMonthByDate"
        Me.cmbMonthByDate.Size = New System.Drawing.Size(126, 20)
        Me.cmbMonthByDate.TabIndex = 0
        '
        'cmbLunarType
        '
        Me.cmbLunarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLunarType.FormattingEnabled = True
        Me.cmbLunarType.Location = New System.Drawing.Point(389, 136)
        Me.cmbLunarType.Name = "cmbLunarType"
        Me.cmbLunarType.Size = New System.Drawing.Size(123, 20)
        Me.cmbLunarType.TabIndex = 2
        Me.cmbLunarType.TabStop = False
        Me.cmbLunarType.Visible = False
        '
        'grpWeek
        '
        Me.grpWeek.Controls.Add(Me.cmbDayName)
        Me.grpWeek.Controls.Add(Me.cmbWeekNo)
        Me.grpWeek.Controls.Add(Me.cmbMonth)
        Me.grpWeek.Location = New System.Drawing.Point(12, 208)
        Me.grpWeek.Name = "grpWeek"
        Me.grpWeek.Size = New System.Drawing.Size(391, 72)
        Me.grpWeek.TabIndex = 2
        Me.grpWeek.TabStop = False
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(410, 83)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 30)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'frmPopSDay_Item
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(524, 215)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.cmbLunarType)
        Me.Controls.Add(Me.grpWeek)
        Me.Controls.Add(Me.grpDate)
        Me.Controls.Add(Me.chkHoliday)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmPopSDay_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPopSDay_Item"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.grpDate.ResumeLayout(False)
        Me.grpDate.PerformLayout()
        Me.grpWeek.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents rdoDate As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rdoWeek As System.Windows.Forms.RadioButton
    Friend WithEvents chkHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents chkLunar As System.Windows.Forms.CheckBox
    Friend WithEvents cmbDayName As System.Windows.Forms.ComboBox
    Friend WithEvents cmbWeekNo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents grpDate As System.Windows.Forms.GroupBox
    Friend WithEvents grpWeek As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLunarType As System.Windows.Forms.ComboBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDayByDate As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMonthByDate As System.Windows.Forms.ComboBox
End Class

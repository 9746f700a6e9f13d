<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPref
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
        Me.lblBackupPath = New System.Windows.Forms.Label
        Me.txtBackupPath = New System.Windows.Forms.TextBox
        Me.btnBackupPath = New System.Windows.Forms.Button
        Me.chkBackupOnExit = New System.Windows.Forms.CheckBox
        Me.lblBackupNumber = New System.Windows.Forms.Label
        Me.nudBackupNumber = New System.Windows.Forms.NumericUpDown
        Me.lblFont = New System.Windows.Forms.Label
        Me.txtFont = New System.Windows.Forms.TextBox
        Me.btnFont = New System.Windows.Forms.Button
        Me.lblShowNAin = New System.Windows.Forms.Label
        Me.nudShowNAin = New System.Windows.Forms.NumericUpDown
        Me.lblShowWFin = New System.Windows.Forms.Label
        Me.nudShowWFin = New System.Windows.Forms.NumericUpDown
        Me.chkHideReserved = New System.Windows.Forms.CheckBox
        Me.chkGTDMode = New System.Windows.Forms.CheckBox
        Me.chkShowMainTabText = New System.Windows.Forms.CheckBox
        Me.lblDateFormat = New System.Windows.Forms.Label
        Me.cmbDateFormat = New System.Windows.Forms.ComboBox
        Me.chkTime24 = New System.Windows.Forms.CheckBox
        Me.lblFirstDay = New System.Windows.Forms.Label
        Me.cmbFirstDay = New System.Windows.Forms.ComboBox
        Me.chkShowLunarDate = New System.Windows.Forms.CheckBox
        Me.lblLunarType = New System.Windows.Forms.Label
        Me.cmbLunarType = New System.Windows.Forms.ComboBox
        Me.lblPastDateColor = New System.Windows.Forms.Label
        Me.btnPastDateColor = New System.Windows.Forms.Button
        Me.lblCurrentDateColor = New System.Windows.Forms.Label
        Me.btnCurrentDateColor = New System.Windows.Forms.Button
        Me.lblFutureDateColor = New System.Windows.Forms.Label
        Me.btnFutureDateColor = New System.Windows.Forms.Button
        Me.lblCompleteColor = New System.Windows.Forms.Label
        Me.btnCompleteColor = New System.Windows.Forms.Button
        Me.lblNoDateColor = New System.Windows.Forms.Label
        Me.btnNoDateColor = New System.Windows.Forms.Button
        Me.chkStrikeoutLine = New System.Windows.Forms.CheckBox
        Me.lblPrjProgressColor = New System.Windows.Forms.Label
        Me.btnPrjProgressColor = New System.Windows.Forms.Button
        Me.lblPrjWFColor = New System.Windows.Forms.Label
        Me.btnPrjWFColor = New System.Windows.Forms.Button
        Me.lblPrjReservedColor = New System.Windows.Forms.Label
        Me.btnPrjReservedColor = New System.Windows.Forms.Button
        Me.lblPrjCompletedColor = New System.Windows.Forms.Label
        Me.btnPrjCompletedColor = New System.Windows.Forms.Button
        Me.lblMemoOnCal = New System.Windows.Forms.Label
        Me.btnMemoOnCal = New System.Windows.Forms.Button
        Me.lblAnnColor = New System.Windows.Forms.Label
        Me.btnAnnColor = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.tpGeneral = New System.Windows.Forms.TabPage
        Me.tpDate = New System.Windows.Forms.TabPage
        Me.tpColor = New System.Windows.Forms.TabPage
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.tbMain.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.tpDate.SuspendLayout()
        Me.tpColor.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.nudBackupNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShowNAin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudShowWFin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbMain.Controls.Add(Me.tpGeneral)
        Me.tbMain.Controls.Add(Me.tpDate)
        Me.tbMain.Controls.Add(Me.tpColor)
        Me.tbMain.Location = New System.Drawing.Point(12, 12)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(476, 380)
        Me.tbMain.TabIndex = 0
        '
        'tpGeneral
        '
        Me.tpGeneral.Controls.Add(Me.TableLayoutPanel1)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.Size = New System.Drawing.Size(468, 354)
        Me.tpGeneral.Text = "General"
        Me.tpGeneral.UseVisualStyleBackColor = True
        '
        'tpDate
        '
        Me.tpDate.Controls.Add(Me.TableLayoutPanel2)
        Me.tpDate.Name = "tpDate"
        Me.tpDate.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDate.Size = New System.Drawing.Size(468, 354)
        Me.tpDate.Text = "Date and Time"
        Me.tpDate.UseVisualStyleBackColor = True
        '
        'tpColor
        '
        Me.tpColor.Controls.Add(Me.TableLayoutPanel3)
        Me.tpColor.Name = "tpColor"
        Me.tpColor.Padding = New System.Windows.Forms.Padding(3)
        Me.tpColor.Size = New System.Drawing.Size(468, 354)
        Me.tpColor.Text = "Colors"
        Me.tpColor.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.lblBackupPath, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBackupPath, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBackupPath, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkBackupOnExit, 1, 1)
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkBackupOnExit, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblBackupNumber, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.nudBackupNumber, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFont, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFont, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnFont, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblShowNAin, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.nudShowNAin, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblShowWFin, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.nudShowWFin, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkHideReserved, 1, 6)
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkHideReserved, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkGTDMode, 1, 7)
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkGTDMode, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkShowMainTabText, 1, 8)
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkShowMainTabText, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(6)
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.Controls.Add(Me.lblDateFormat, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbDateFormat, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkTime24, 1, 1)
        Me.TableLayoutPanel2.SetColumnSpan(Me.chkTime24, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblFirstDay, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbFirstDay, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkShowLunarDate, 1, 3)
        Me.TableLayoutPanel2.SetColumnSpan(Me.chkShowLunarDate, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLunarType, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbLunarType, 1, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(6)
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPastDateColor, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnPastDateColor, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblCurrentDateColor, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.btnCurrentDateColor, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblFutureDateColor, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.btnFutureDateColor, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblCompleteColor, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.btnCompleteColor, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.lblNoDateColor, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.btnNoDateColor, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.chkStrikeoutLine, 1, 5)
        Me.TableLayoutPanel3.SetColumnSpan(Me.chkStrikeoutLine, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPrjProgressColor, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.btnPrjProgressColor, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPrjWFColor, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.btnPrjWFColor, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPrjReservedColor, 0, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.btnPrjReservedColor, 1, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPrjCompletedColor, 0, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.btnPrjCompletedColor, 1, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.lblMemoOnCal, 0, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.btnMemoOnCal, 1, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.lblAnnColor, 0, 11)
        Me.TableLayoutPanel3.Controls.Add(Me.btnAnnColor, 1, 11)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Padding = New System.Windows.Forms.Padding(6)
        Me.TableLayoutPanel3.RowCount = 13
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'lblBackupPath
        '
        Me.lblBackupPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBackupPath.AutoSize = True
        Me.lblBackupPath.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblBackupPath.Name = "lblBackupPath"
        Me.lblBackupPath.TabIndex = 1
        Me.lblBackupPath.Text = "Backup Folder :"
        '
        'txtBackupPath
        '
        Me.txtBackupPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBackupPath.Name = "txtBackupPath"
        Me.txtBackupPath.Size = New System.Drawing.Size(250, 21)
        Me.txtBackupPath.TabIndex = 2
        '
        'btnBackupPath
        '
        Me.btnBackupPath.Name = "btnBackupPath"
        Me.btnBackupPath.Size = New System.Drawing.Size(30, 22)
        Me.btnBackupPath.TabIndex = 3
        Me.btnBackupPath.Text = "..."
        Me.btnBackupPath.UseVisualStyleBackColor = True
        '
        'chkBackupOnExit
        '
        Me.chkBackupOnExit.AutoSize = True
        Me.chkBackupOnExit.Name = "chkBackupOnExit"
        Me.chkBackupOnExit.TabIndex = 4
        Me.chkBackupOnExit.Text = "Back up the data file on exit"
        Me.chkBackupOnExit.UseVisualStyleBackColor = True
        '
        'lblBackupNumber
        '
        Me.lblBackupNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBackupNumber.AutoSize = True
        Me.lblBackupNumber.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblBackupNumber.Name = "lblBackupNumber"
        Me.lblBackupNumber.TabIndex = 5
        Me.lblBackupNumber.Text = "Backups to keep :"
        '
        'nudBackupNumber
        '
        Me.nudBackupNumber.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudBackupNumber.Name = "nudBackupNumber"
        Me.nudBackupNumber.Size = New System.Drawing.Size(60, 21)
        Me.nudBackupNumber.TabIndex = 6
        '
        'lblFont
        '
        Me.lblFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFont.AutoSize = True
        Me.lblFont.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.TabIndex = 7
        Me.lblFont.Text = "Font :"
        '
        'txtFont
        '
        Me.txtFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFont.BackColor = System.Drawing.SystemColors.Window
        Me.txtFont.ReadOnly = True
        Me.txtFont.Name = "txtFont"
        Me.txtFont.Size = New System.Drawing.Size(250, 21)
        Me.txtFont.TabIndex = 8
        '
        'btnFont
        '
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(30, 22)
        Me.btnFont.TabIndex = 9
        Me.btnFont.Text = "..."
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'lblShowNAin
        '
        Me.lblShowNAin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShowNAin.AutoSize = True
        Me.lblShowNAin.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblShowNAin.Name = "lblShowNAin"
        Me.lblShowNAin.TabIndex = 10
        Me.lblShowNAin.Text = "Show next actions due within (days) :"
        '
        'nudShowNAin
        '
        Me.nudShowNAin.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudShowNAin.Name = "nudShowNAin"
        Me.nudShowNAin.Size = New System.Drawing.Size(60, 21)
        Me.nudShowNAin.TabIndex = 11
        '
        'lblShowWFin
        '
        Me.lblShowWFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShowWFin.AutoSize = True
        Me.lblShowWFin.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblShowWFin.Name = "lblShowWFin"
        Me.lblShowWFin.TabIndex = 12
        Me.lblShowWFin.Text = "Show waiting-fors due within (days) :"
        '
        'nudShowWFin
        '
        Me.nudShowWFin.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudShowWFin.Name = "nudShowWFin"
        Me.nudShowWFin.Size = New System.Drawing.Size(60, 21)
        Me.nudShowWFin.TabIndex = 13
        '
        'chkHideReserved
        '
        Me.chkHideReserved.AutoSize = True
        Me.chkHideReserved.Name = "chkHideReserved"
        Me.chkHideReserved.TabIndex = 14
        Me.chkHideReserved.Text = "Hide the actions of projects on hold"
        Me.chkHideReserved.UseVisualStyleBackColor = True
        '
        'chkGTDMode
        '
        Me.chkGTDMode.AutoSize = True
        Me.chkGTDMode.Name = "chkGTDMode"
        Me.chkGTDMode.TabIndex = 15
        Me.chkGTDMode.Text = "GTD mode"
        Me.chkGTDMode.UseVisualStyleBackColor = True
        '
        'chkShowMainTabText
        '
        Me.chkShowMainTabText.AutoSize = True
        Me.chkShowMainTabText.Name = "chkShowMainTabText"
        Me.chkShowMainTabText.TabIndex = 16
        Me.chkShowMainTabText.Text = "Show the names on the main tabs"
        Me.chkShowMainTabText.UseVisualStyleBackColor = True
        '
        'lblDateFormat
        '
        Me.lblDateFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDateFormat.AutoSize = True
        Me.lblDateFormat.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblDateFormat.Name = "lblDateFormat"
        Me.lblDateFormat.TabIndex = 17
        Me.lblDateFormat.Text = "Date Format :"
        '
        'cmbDateFormat
        '
        Me.cmbDateFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDateFormat.FormattingEnabled = True
        Me.cmbDateFormat.Items.AddRange(New Object() {"yyyy/MM/dd", "MM/dd/yyyy", "dd/MM/yyyy"})
        Me.cmbDateFormat.Name = "cmbDateFormat"
        Me.cmbDateFormat.Size = New System.Drawing.Size(160, 20)
        Me.cmbDateFormat.TabIndex = 18
        '
        'chkTime24
        '
        Me.chkTime24.AutoSize = True
        Me.chkTime24.Name = "chkTime24"
        Me.chkTime24.TabIndex = 19
        Me.chkTime24.Text = "24-hour time"
        Me.chkTime24.UseVisualStyleBackColor = True
        '
        'lblFirstDay
        '
        Me.lblFirstDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFirstDay.AutoSize = True
        Me.lblFirstDay.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblFirstDay.Name = "lblFirstDay"
        Me.lblFirstDay.TabIndex = 20
        Me.lblFirstDay.Text = "First Day of Week :"
        '
        'cmbFirstDay
        '
        Me.cmbFirstDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFirstDay.FormattingEnabled = True
        Me.cmbFirstDay.Items.AddRange(New Object() {"Sunday", "Monday"})
        Me.cmbFirstDay.Name = "cmbFirstDay"
        Me.cmbFirstDay.Size = New System.Drawing.Size(160, 20)
        Me.cmbFirstDay.TabIndex = 21
        '
        'chkShowLunarDate
        '
        Me.chkShowLunarDate.AutoSize = True
        Me.chkShowLunarDate.Name = "chkShowLunarDate"
        Me.chkShowLunarDate.TabIndex = 22
        Me.chkShowLunarDate.Text = "Lunar date"
        Me.chkShowLunarDate.UseVisualStyleBackColor = True
        '
        'lblLunarType
        '
        Me.lblLunarType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLunarType.AutoSize = True
        Me.lblLunarType.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblLunarType.Name = "lblLunarType"
        Me.lblLunarType.TabIndex = 23
        Me.lblLunarType.Text = "Lunar Calendar :"
        '
        'cmbLunarType
        '
        Me.cmbLunarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLunarType.FormattingEnabled = True
        Me.cmbLunarType.Items.AddRange(New Object() {"Chinese", "Japanese", "Korean", "Taiwanese"})
        Me.cmbLunarType.Name = "cmbLunarType"
        Me.cmbLunarType.Size = New System.Drawing.Size(160, 20)
        Me.cmbLunarType.TabIndex = 24
        '
        'lblPastDateColor
        '
        Me.lblPastDateColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPastDateColor.AutoSize = True
        Me.lblPastDateColor.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblPastDateColor.Name = "lblPastDateColor"
        Me.lblPastDateColor.TabIndex = 25
        Me.lblPastDateColor.Text = "Past Date :"
        '
        'btnPastDateColor
        '
        Me.btnPastDateColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPastDateColor.Name = "btnPastDateColor"
        Me.btnPastDateColor.Size = New System.Drawing.Size(60, 20)
        Me.btnPastDateColor.TabIndex = 26
        Me.btnPastDateColor.UseVisualStyleBackColor = False
        '
        'lblCurrentDateColor
        '
        Me.lblCurrentDateColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrentDateColor.AutoSize = True
        Me.lblCurrentDateColor.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblCurrentDateColor.Name = "lblCurrentDateColor"
        Me.lblCurrentDateColor.TabIndex = 27
        Me.lblCurrentDateColor.Text = "Today :"
        '
        'btnCurrentDateColor
        '
        Me.btnCurrentDateColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCurrentDateColor.Name = "btnCurrentDateColor"
        Me.btnCurrentDateColor.Size = New System.Drawing.Size(60, 20)
        Me.btnCurrentDateColor.TabIndex = 28
        Me.btnCurrentDateColor.UseVisualStyleBackColor = False
        '
        'lblFutureDateColor
        '
        Me.lblFutureDateColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFutureDateColor.AutoSize = True
        Me.lblFutureDateColor.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblFutureDateColor.Name = "lblFutureDateColor"
        Me.lblFutureDateColor.TabIndex = 29
        Me.lblFutureDateColor.Text = "Future Date :"
        '
        'btnFutureDateColor
        '
        Me.btnFutureDateColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFutureDateColor.Name = "btnFutureDateColor"
        Me.btnFutureDateColor.Size = New System.Drawing.Size(60, 20)
        Me.btnFutureDateColor.TabIndex = 30
        Me.btnFutureDateColor.UseVisualStyleBackColor = False
        '
        'lblCompleteColor
        '
        Me.lblCompleteColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCompleteColor.AutoSize = True
        Me.lblCompleteColor.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblCompleteColor.Name = "lblCompleteColor"
        Me.lblCompleteColor.TabIndex = 31
        Me.lblCompleteColor.Text = "Completed :"
        '
        'btnCompleteColor
        '
        Me.btnCompleteColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompleteColor.Name = "btnCompleteColor"
        Me.btnCompleteColor.Size = New System.Drawing.Size(60, 20)
        Me.btnCompleteColor.TabIndex = 32
        Me.btnCompleteColor.UseVisualStyleBackColor = False
        '
        'lblNoDateColor
        '
        Me.lblNoDateColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNoDateColor.AutoSize = True
        Me.lblNoDateColor.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblNoDateColor.Name = "lblNoDateColor"
        Me.lblNoDateColor.TabIndex = 33
        Me.lblNoDateColor.Text = "No Date :"
        '
        'btnNoDateColor
        '
        Me.btnNoDateColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoDateColor.Name = "btnNoDateColor"
        Me.btnNoDateColor.Size = New System.Drawing.Size(60, 20)
        Me.btnNoDateColor.TabIndex = 34
        Me.btnNoDateColor.UseVisualStyleBackColor = False
        '
        'chkStrikeoutLine
        '
        Me.chkStrikeoutLine.AutoSize = True
        Me.chkStrikeoutLine.Name = "chkStrikeoutLine"
        Me.chkStrikeoutLine.TabIndex = 35
        Me.chkStrikeoutLine.Text = "Strike out completed items"
        Me.chkStrikeoutLine.UseVisualStyleBackColor = True
        '
        'lblPrjProgressColor
        '
        Me.lblPrjProgressColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrjProgressColor.AutoSize = True
        Me.lblPrjProgressColor.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblPrjProgressColor.Name = "lblPrjProgressColor"
        Me.lblPrjProgressColor.TabIndex = 36
        Me.lblPrjProgressColor.Text = "In Progress :"
        '
        'btnPrjProgressColor
        '
        Me.btnPrjProgressColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrjProgressColor.Name = "btnPrjProgressColor"
        Me.btnPrjProgressColor.Size = New System.Drawing.Size(60, 20)
        Me.btnPrjProgressColor.TabIndex = 37
        Me.btnPrjProgressColor.UseVisualStyleBackColor = False
        '
        'lblPrjWFColor
        '
        Me.lblPrjWFColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrjWFColor.AutoSize = True
        Me.lblPrjWFColor.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblPrjWFColor.Name = "lblPrjWFColor"
        Me.lblPrjWFColor.TabIndex = 38
        Me.lblPrjWFColor.Text = "Waiting For :"
        '
        'btnPrjWFColor
        '
        Me.btnPrjWFColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrjWFColor.Name = "btnPrjWFColor"
        Me.btnPrjWFColor.Size = New System.Drawing.Size(60, 20)
        Me.btnPrjWFColor.TabIndex = 39
        Me.btnPrjWFColor.UseVisualStyleBackColor = False
        '
        'lblPrjReservedColor
        '
        Me.lblPrjReservedColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrjReservedColor.AutoSize = True
        Me.lblPrjReservedColor.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblPrjReservedColor.Name = "lblPrjReservedColor"
        Me.lblPrjReservedColor.TabIndex = 40
        Me.lblPrjReservedColor.Text = "On Hold :"
        '
        'btnPrjReservedColor
        '
        Me.btnPrjReservedColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrjReservedColor.Name = "btnPrjReservedColor"
        Me.btnPrjReservedColor.Size = New System.Drawing.Size(60, 20)
        Me.btnPrjReservedColor.TabIndex = 41
        Me.btnPrjReservedColor.UseVisualStyleBackColor = False
        '
        'lblPrjCompletedColor
        '
        Me.lblPrjCompletedColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrjCompletedColor.AutoSize = True
        Me.lblPrjCompletedColor.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblPrjCompletedColor.Name = "lblPrjCompletedColor"
        Me.lblPrjCompletedColor.TabIndex = 42
        Me.lblPrjCompletedColor.Text = "Completed :"
        '
        'btnPrjCompletedColor
        '
        Me.btnPrjCompletedColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrjCompletedColor.Name = "btnPrjCompletedColor"
        Me.btnPrjCompletedColor.Size = New System.Drawing.Size(60, 20)
        Me.btnPrjCompletedColor.TabIndex = 43
        Me.btnPrjCompletedColor.UseVisualStyleBackColor = False
        '
        'lblMemoOnCal
        '
        Me.lblMemoOnCal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMemoOnCal.AutoSize = True
        Me.lblMemoOnCal.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblMemoOnCal.Name = "lblMemoOnCal"
        Me.lblMemoOnCal.TabIndex = 44
        Me.lblMemoOnCal.Text = "Calendar Memo :"
        '
        'btnMemoOnCal
        '
        Me.btnMemoOnCal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMemoOnCal.Name = "btnMemoOnCal"
        Me.btnMemoOnCal.Size = New System.Drawing.Size(60, 20)
        Me.btnMemoOnCal.TabIndex = 45
        Me.btnMemoOnCal.UseVisualStyleBackColor = False
        '
        'lblAnnColor
        '
        Me.lblAnnColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAnnColor.AutoSize = True
        Me.lblAnnColor.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblAnnColor.Name = "lblAnnColor"
        Me.lblAnnColor.TabIndex = 46
        Me.lblAnnColor.Text = "Special Day :"
        '
        'btnAnnColor
        '
        Me.btnAnnColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnColor.Name = "btnAnnColor"
        Me.btnAnnColor.Size = New System.Drawing.Size(60, 20)
        Me.btnAnnColor.TabIndex = 47
        Me.btnAnnColor.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(332, 402)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(413, 402)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'FrmPref
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(500, 440)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPref"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        CType(Me.nudBackupNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShowNAin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudShowWFin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.tpGeneral.ResumeLayout(False)
        Me.tpDate.ResumeLayout(False)
        Me.tpColor.ResumeLayout(False)
        Me.tbMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBackupPath As System.Windows.Forms.Label
    Friend WithEvents txtBackupPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBackupPath As System.Windows.Forms.Button
    Friend WithEvents chkBackupOnExit As System.Windows.Forms.CheckBox
    Friend WithEvents lblBackupNumber As System.Windows.Forms.Label
    Friend WithEvents nudBackupNumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents txtFont As System.Windows.Forms.TextBox
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents lblShowNAin As System.Windows.Forms.Label
    Friend WithEvents nudShowNAin As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblShowWFin As System.Windows.Forms.Label
    Friend WithEvents nudShowWFin As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkHideReserved As System.Windows.Forms.CheckBox
    Friend WithEvents chkGTDMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowMainTabText As System.Windows.Forms.CheckBox
    Friend WithEvents lblDateFormat As System.Windows.Forms.Label
    Friend WithEvents cmbDateFormat As System.Windows.Forms.ComboBox
    Friend WithEvents chkTime24 As System.Windows.Forms.CheckBox
    Friend WithEvents lblFirstDay As System.Windows.Forms.Label
    Friend WithEvents cmbFirstDay As System.Windows.Forms.ComboBox
    Friend WithEvents chkShowLunarDate As System.Windows.Forms.CheckBox
    Friend WithEvents lblLunarType As System.Windows.Forms.Label
    Friend WithEvents cmbLunarType As System.Windows.Forms.ComboBox
    Friend WithEvents lblPastDateColor As System.Windows.Forms.Label
    Friend WithEvents btnPastDateColor As System.Windows.Forms.Button
    Friend WithEvents lblCurrentDateColor As System.Windows.Forms.Label
    Friend WithEvents btnCurrentDateColor As System.Windows.Forms.Button
    Friend WithEvents lblFutureDateColor As System.Windows.Forms.Label
    Friend WithEvents btnFutureDateColor As System.Windows.Forms.Button
    Friend WithEvents lblCompleteColor As System.Windows.Forms.Label
    Friend WithEvents btnCompleteColor As System.Windows.Forms.Button
    Friend WithEvents lblNoDateColor As System.Windows.Forms.Label
    Friend WithEvents btnNoDateColor As System.Windows.Forms.Button
    Friend WithEvents chkStrikeoutLine As System.Windows.Forms.CheckBox
    Friend WithEvents lblPrjProgressColor As System.Windows.Forms.Label
    Friend WithEvents btnPrjProgressColor As System.Windows.Forms.Button
    Friend WithEvents lblPrjWFColor As System.Windows.Forms.Label
    Friend WithEvents btnPrjWFColor As System.Windows.Forms.Button
    Friend WithEvents lblPrjReservedColor As System.Windows.Forms.Label
    Friend WithEvents btnPrjReservedColor As System.Windows.Forms.Button
    Friend WithEvents lblPrjCompletedColor As System.Windows.Forms.Label
    Friend WithEvents btnPrjCompletedColor As System.Windows.Forms.Button
    Friend WithEvents lblMemoOnCal As System.Windows.Forms.Label
    Friend WithEvents btnMemoOnCal As System.Windows.Forms.Button
    Friend WithEvents lblAnnColor As System.Windows.Forms.Label
    Friend WithEvents btnAnnColor As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents tpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tpDate As System.Windows.Forms.TabPage
    Friend WithEvents tpColor As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class

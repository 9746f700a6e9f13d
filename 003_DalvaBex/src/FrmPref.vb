''' <summary>
''' The preferences that cMyMethod.GetData.GetPreference reads from the settings file (SYSTEM
''' section of p_PrefFile): backup, font, view, date and time, and colour settings. OK writes
''' them under the keys GetPreference reads, updates the pf_* globals and redraws the view on
''' screen.
''' </summary>
Public Class FrmPref
    Private mFont As Font

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetLanguage()
        SetPreference()
    End Sub

    Private Sub SetLanguage()
        tpGeneral.Text = strLng_Action(26)
        lblBackupPath.Text = strLng_General(57)
        chkShowLunarDate.Text = strLng_Pref(2)
        lblPrjProgressColor.Text = strLng_ProjectStatus(1)
        lblPrjWFColor.Text = strLng_ProjectStatus(2)
        lblPrjReservedColor.Text = strLng_ProjectStatus(3)
        lblPrjCompletedColor.Text = strLng_ProjectStatus(4)
        lblCompleteColor.Text = strLng_Action(12)
        lblMemoOnCal.Text = strLng_General(13)
        lblAnnColor.Text = strLng_Menu(18)

        btnOK.Text = strLng_Btn(3)
        btnCancel.Text = strLng_Btn(1)

        ' The combo boxes hold their items from the designer: date format 1 to 3 as
        ' DBStrToDateStrBySystemFormat reads pf_DateFormat, first day 1 (Sunday) and 2 (Monday) as
        ' the calendars take pf_FirstDay - 1, and lunar type 1 to 4 as SunToLun reads pf_LunarType.
        ' The day and lunar names are taken from the language file when it has them.
        Dim WeekName() As String = Split(strLng_General(33), ",")
        If WeekName.Length >= 2 Then
            cmbFirstDay.Items.Clear()
            cmbFirstDay.Items.Add(Trim(WeekName(0)))
            cmbFirstDay.Items.Add(Trim(WeekName(1)))
        End If

        ' frmPopSDay_Item lists the lunar types with the same texts.
        If strLng_Pref(3) <> "" Then
            cmbLunarType.Items.Clear()
            For i As Integer = 3 To 6
                cmbLunarType.Items.Add(strLng_Pref(i))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows the preferences now in force.
    ''' </summary>
    Private Sub SetPreference()
        txtBackupPath.Text = pf_DBBackupPath
        chkBackupOnExit.Checked = pf_DBBackupOnExit
        nudBackupNumber.Value = pf_DBBackupNumber

        mFont = p_MasterFont
        If mFont Is Nothing Then mFont = SystemFonts.DefaultFont
        ShowFont()

        chkGTDMode.Checked = pf_GTDMode
        chkShowMainTabText.Checked = pf_ShowMainTabText
        chkHideReserved.Checked = pf_HideReserved
        nudShowNAin.Value = pf_ShowNAin
        nudShowWFin.Value = pf_ShowWFin

        cmbDateFormat.SelectedIndex = pf_DateFormat - 1
        chkTime24.Checked = pf_Time24
        cmbFirstDay.SelectedIndex = pf_FirstDay - 1
        chkShowLunarDate.Checked = pf_ShowLunarDate
        cmbLunarType.SelectedIndex = pf_LunarType - 1
        cmbLunarType.Enabled = chkShowLunarDate.Checked

        btnPastDateColor.BackColor = pf_PastDateColor
        btnCurrentDateColor.BackColor = pf_CurrentDateColor
        btnFutureDateColor.BackColor = pf_FutureDateColor
        btnCompleteColor.BackColor = pf_CompleteColor
        btnNoDateColor.BackColor = pf_NoDateColor
        chkStrikeoutLine.Checked = pf_StrikeoutLine
        btnPrjProgressColor.BackColor = pf_PrjProgressColor
        btnPrjWFColor.BackColor = pf_PrjWFColor
        btnPrjReservedColor.BackColor = pf_PrjReservedColor
        btnPrjCompletedColor.BackColor = pf_PrjCompletedColor
        btnMemoOnCal.BackColor = pf_MemoOnCal
        btnAnnColor.BackColor = pf_AnnColor
    End Sub

    Private Sub ShowFont()
        txtFont.Text = mFont.Name & ", " & mFont.SizeInPoints.ToString & "pt"
    End Sub

    Friend Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SavePreference()

        ' The calendars take the first day of the week now; the week view applies its flag on
        ' its next UpdateScreen.
        MainForm.ctrWeek.ChangeWeekOrder = True
        MainForm.ctrDay.C_Calendar1.WeekStart = CType(pf_FirstDay - 1, c_Calendar.MyWeekStart)
        MainForm.ctrMonth.C_CalMonth1.WeekStart = CType(pf_FirstDay - 1, c_CalMonth.MyWeekStart)
        MainForm.ctrHabit.C_CalHabit1.WeekStart = CType(pf_FirstDay - 1, c_CalHabit.MyWeekStart)

        ' Redraw the view on screen with the new settings.
        UpdateList_EachScreen()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Takes the preferences from the controls into the pf_* globals and writes each one to the
    ''' SYSTEM section of p_PrefFile under the key GetPreference reads, in the same text form
    ''' (True/False, numbers, ARGB colour values).
    ''' </summary>
    Friend Sub SavePreference()
        pf_DBBackupPath = txtBackupPath.Text.Trim
        pf_DBBackupOnExit = chkBackupOnExit.Checked
        pf_DBBackupNumber = CInt(nudBackupNumber.Value)

        pf_MasterFontName = mFont.Name
        pf_FontSize = mFont.Size
        pf_FontStyle = mFont.Style
        p_MasterFont = New System.Drawing.Font(pf_MasterFontName, pf_FontSize, pf_FontStyle)

        pf_GTDMode = chkGTDMode.Checked
        pf_ShowMainTabText = chkShowMainTabText.Checked
        pf_HideReserved = chkHideReserved.Checked
        pf_ShowNAin = CInt(nudShowNAin.Value)
        pf_ShowWFin = CInt(nudShowWFin.Value)

        pf_DateFormat = cmbDateFormat.SelectedIndex + 1
        pf_Time24 = chkTime24.Checked
        pf_FirstDay = cmbFirstDay.SelectedIndex + 1
        pf_ShowLunarDate = chkShowLunarDate.Checked
        pf_LunarType = cmbLunarType.SelectedIndex + 1

        pf_PastDateColor = btnPastDateColor.BackColor
        pf_CurrentDateColor = btnCurrentDateColor.BackColor
        pf_FutureDateColor = btnFutureDateColor.BackColor
        pf_CompleteColor = btnCompleteColor.BackColor
        pf_NoDateColor = btnNoDateColor.BackColor
        pf_StrikeoutLine = chkStrikeoutLine.Checked
        pf_PrjProgressColor = btnPrjProgressColor.BackColor
        pf_PrjWFColor = btnPrjWFColor.BackColor
        pf_PrjReservedColor = btnPrjReservedColor.BackColor
        pf_PrjCompletedColor = btnPrjCompletedColor.BackColor
        pf_MemoOnCal = btnMemoOnCal.BackColor
        pf_AnnColor = btnAnnColor.BackColor

        modINIFile.PutIniFileString("SYSTEM", "DBBackupPath", pf_DBBackupPath, p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "DBBackupOnExit", CStr(pf_DBBackupOnExit), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "DBBackupNumber", CStr(pf_DBBackupNumber), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "MasterFontName", pf_MasterFontName, p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "FontSize", CStr(pf_FontSize), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "FontStyle", CStr(CInt(pf_FontStyle)), p_PrefFile)

        modINIFile.PutIniFileString("SYSTEM", "GTDMode", CStr(pf_GTDMode), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "Time24", CStr(pf_Time24), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "DateFormat", CStr(pf_DateFormat), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "ShowMainTabText", CStr(pf_ShowMainTabText), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "ShowWFin", CStr(pf_ShowWFin), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "ShowNAin", CStr(pf_ShowNAin), p_PrefFile)
        ' GetPreference reads pf_HideReserved from the key "Reserved".
        modINIFile.PutIniFileString("SYSTEM", "Reserved", CStr(pf_HideReserved), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "ShowLunarDate", CStr(pf_ShowLunarDate), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "LunarType", CStr(pf_LunarType), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "FirstDay", CStr(pf_FirstDay), p_PrefFile)

        modINIFile.PutIniFileString("SYSTEM", "PastDateColor", CStr(pf_PastDateColor.ToArgb), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "CurrentDateColor", CStr(pf_CurrentDateColor.ToArgb), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "FutureDateColor", CStr(pf_FutureDateColor.ToArgb), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "CompleteColor", CStr(pf_CompleteColor.ToArgb), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "NoDateColor", CStr(pf_NoDateColor.ToArgb), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "StrikeoutLine", CStr(pf_StrikeoutLine), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "PrjProgressColor", CStr(pf_PrjProgressColor.ToArgb), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "PrjWFColor", CStr(pf_PrjWFColor.ToArgb), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "PrjReservedColor", CStr(pf_PrjReservedColor.ToArgb), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "PrjCompletedColor", CStr(pf_PrjCompletedColor.ToArgb), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "MemoOnCal", CStr(pf_MemoOnCal.ToArgb), p_PrefFile)
        modINIFile.PutIniFileString("SYSTEM", "AnnColor", CStr(pf_AnnColor.ToArgb), p_PrefFile)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnBackupPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupPath.Click
        Using MyBrowse As New FolderBrowserDialog
            MyBrowse.Description = strLng_General(57)
            MyBrowse.SelectedPath = txtBackupPath.Text
            If MyBrowse.ShowDialog() = DialogResult.OK Then
                txtBackupPath.Text = MyBrowse.SelectedPath
            End If
        End Using
    End Sub

    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        Using MyFontDlg As New FontDialog
            MyFontDlg.Font = mFont
            If MyFontDlg.ShowDialog() = DialogResult.OK Then
                mFont = MyFontDlg.Font
                ShowFont()
            End If
        End Using
    End Sub

    Private Sub chkShowLunarDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowLunarDate.CheckedChanged
        cmbLunarType.Enabled = chkShowLunarDate.Checked
    End Sub

    ''' <summary>
    ''' Each colour button shows its colour as its back colour; a click picks another one.
    ''' </summary>
    Private Sub ColorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPastDateColor.Click, btnCurrentDateColor.Click, btnFutureDateColor.Click, btnCompleteColor.Click, btnNoDateColor.Click, btnPrjProgressColor.Click, btnPrjWFColor.Click, btnPrjReservedColor.Click, btnPrjCompletedColor.Click, btnMemoOnCal.Click, btnAnnColor.Click
        Dim btn As Button = CType(sender, Button)
        Using MyColorDlg As New ColorDialog
            MyColorDlg.Color = btn.BackColor
            If MyColorDlg.ShowDialog() = DialogResult.OK Then
                btn.BackColor = MyColorDlg.Color
            End If
        End Using
    End Sub
End Class

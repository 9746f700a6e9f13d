''' <summary>
''' Dialog for creating or editing one record held in the shared mAction object: dates, times,
''' alarm, a wait-for follow-up, a repeat preview, a project link, contacts, checklist and
''' attachments. The constructor only stores its arguments. The Load handler sets captions from the
''' strLng_ tables and then either seeds defaults from the main view that is showing (new item) or
''' copies mAction into the controls through SetDetails. Control handlers keep dependent fields in
''' step, and the IsInitializing flag stops one handler's change from setting off another. Saving
''' runs BeforeSave to copy the controls back into mAction, stores the record, and raises
''' RetunResult with ActionType joined to the record number.
''' </summary>
Public Class frmPopAction
    ''' <summary>
    ''' True when the form creates a record: Load calls SetClear, Delete is disabled and save calls
    ''' AddData. False when it edits the record already in mAction: Load calls SetDetails and save
    ''' calls UpdateData.
    ''' </summary>
    Private isNewItem As Boolean
    ''' <summary>
    ''' Either "NA" or "WF" in the code shown. It picks which panel gets the thick border and the
    ''' first focus, and it prefixes the key sent with RetunResult; any other value leaves the
    ''' borders as designed and sets no focus.
    ''' </summary>
    Private ActionType As String
    ''' <summary>
    ''' RTF text for a new item; Load puts it in the memo box and takes the plain title from it.
    ''' </summary>
    Private ItemTitle As String
    Private ItemAttach As String
    ''' <summary>
    ''' For a new item, these two flags switch on the Dated option and the wait-for box after the
    ''' view defaults have been applied; they never switch anything off.
    ''' </summary>
    Private ItemDated As Boolean
    Private ItemWaitFor As Boolean
    ''' <summary>
    ''' False hides the project row together with the category label and combo box.
    ''' </summary>
    Private mShowProjectLink As Boolean
    ''' <summary>
    ''' Raised on save with ProcessType "ADD_EDIT" and on delete with "DELETE". ItemType is
    ''' ActionType followed by the record number, so "NA" and 12 give "NA12". The form never deletes
    ''' the record itself; the handler of this event does that work.
    ''' </summary>
    Public Event RetunResult(ByVal sender As System.Object, ByVal ItemType As String, ByVal ProcessType As String)

    ''' <summary>
    ''' Only copies the arguments into fields and sets the panel borders; captions, lists and data
    ''' are filled later in Load.
    ''' </summary>
    Public Sub New(ByVal isNew As Boolean, ByVal ItemType As String, ByVal ShowProjectLink As Boolean, Optional ByVal MyItemTitle As String = "", Optional ByVal MyitemAttach As String = "None", Optional ByVal MyItemDated As Boolean = False, Optional ByVal MyItemWaitFor As Boolean = False)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent()를 호출한 다음 초기화 코드를 추가하세요.
        isNewItem = isNew
        ActionType = ItemType
        ItemTitle = MyItemTitle
        ItemAttach = MyitemAttach
        ItemDated = MyItemDated
        ItemWaitFor = MyItemWaitFor
        mShowProjectLink = ShowProjectLink

        ' Focus called here runs before the form is visible, so it has no effect there; the
        ' Activated handler repeats it.
        Select Case ActionType
            Case "NA"
                RPanel1.BorderSize = 2
                RPanel2.BorderSize = 0
                txtTitle.Focus()
            Case "WF"
                RPanel1.BorderSize = 0
                RPanel2.BorderSize = 2
                txtWFTitle.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Each time the form becomes active, focus goes to the title box for the current type with the
    ''' caret after the last character, so typing adds to the text instead of replacing it.
    ''' </summary>
    Private Sub frmPopAction_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Select Case ActionType
            Case "NA"
                txtTitle.Focus()
                txtTitle.SelectionStart = txtTitle.TextLength
            Case "WF"
                txtWFTitle.Focus()
                txtWFTitle.SelectionStart = txtWFTitle.TextLength
        End Select
    End Sub

    ''' <summary>
    ''' Sets every caption first, then the combo box contents, date formats and repeat list columns,
    ''' and only then loads data. This order lets SetClear and SetDetails fill controls that are
    ''' already set up.
    ''' </summary>
    Private Sub frmActionPop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = strLng_General(5)
        RPanel1.BorderColor = Color.FromArgb(67, 70, 197)
        RPanel2.BorderColor = Color.FromArgb(67, 70, 197)

        tbMain.TabPages("General").Text = strLng_Action(26)
        tbMain.TabPages("Note").Text = strLng_General(20)
        tbMain.TabPages("ChkList").Text = strLng_Action(29)
        tbMain.TabPages("Repeat").Text = strLng_Action(27)
        tbMain.TabPages("Attach").Text = strLng_Action(23)

        btnSave.Text = strLng_Btn(0)
        btnCancel.Text = strLng_Btn(1)
        btnDelete.Text = strLng_Btn(2)

        lblTitle.Text = strLng_Action(1) & " :"
        lblCat.Text = strLng_Action(2) & " :"
        lblContext.Text = strLng_Action(3) & " :"
        lblDateDue.Text = strLng_Action(4) & " :"
        rdoUndated.Text = strLng_Action(5)
        lblTime.Text = strLng_Action(6) & " :"

        rdoUntimed.Text = strLng_Action(7)
        chkAlarm.Text = strLng_Action(8)

        If mShowProjectLink = False Then
            lblProject.Visible = False
            Panel4.Visible = False
            lblCat.Visible = False
            cmbCat.Visible = False
        End If

        lblProject.Text = strLng_General(6)
        lblContact.Text = strLng_General(9)

        chkWFor.Text = strLng_Action(9) & " (&W)"
        lblWFDate.Text = strLng_Action(10) & ":"
        ' The caption holds a "%d" marker that is replaced by the day count. It starts at 1 to
        ' match the nudDays default set when the wait-for box is ticked, and nudDays_ValueChanged
        ' rewrites it later.
        lblWFLater.Text = strLng_Action(11).Replace("%d", "1")
        lblWFTitle.Text = strLng_Action(1) & " :"
        lblWFTime.Text = strLng_Action(6) & " :"
        rdoWFUntimed.Text = strLng_Action(7)
        chkWFComplete.Text = strLng_Action(12)
        chkComplete.Text = strLng_Action(12)
        chkPrivate.Text = strLng_Action(13)

        lblNote.Text = strLng_General(20)

        lblRepeat.Text = strLng_Action(16) & ": "
        chkRepeat.Text = strLng_Action(14)
        grpRepeatType.Text = strLng_Action(15)
        lblRepeatUntil.Text = strLng_Action(17)
        lblRepAction.Text = strLng_General(5) & " (0)"
        chkAddNo.Text = strLng_Action(18)

        lblAttach.Text = strLng_Action(23)
        lblActAttach.Text = strLng_Action(24)
        athListAct.ItemText = strLng_Action(23)
        athListAct.PathText = strLng_Action(28)

        lblPrjAttach.Text = strLng_Action(25)
        athListPrj.ItemText = strLng_Action(23)
        athListPrj.PathText = strLng_Action(28)


        ' The category list uses group "GE" and the context list group "AT"; BeforeSave maps the
        ' chosen names back through GetCatNoByCatName with the same codes.
        SetComboBox(cmbCat, "GE", 2, True)
        SetComboBox(cmbContext, "AT", 2, True)

        ' The due and wait-for dates share format 9, the alarm date uses 8, and every time picker
        ' uses 0.
        dtpDue.CustomFormat = GetDateFormat(9)
        dtpAlarmDate.CustomFormat = GetDateFormat(8)
        dtpWFDate.CustomFormat = GetDateFormat(9)

        dtpTimeFrom.CustomFormat = GetDateFormat(0)
        dtpTimeTo.CustomFormat = GetDateFormat(0)
        dtpAlarmTime.CustomFormat = GetDateFormat(0)

        dtpWFTime.CustomFormat = GetDateFormat(0)

        With lvRepeat
            .SmallImageList = frmIcons.img16x16
            .Columns.Add(strLng_General(5), 200, HorizontalAlignment.Left)
            .Columns.Add(strLng_Action(4), 100, HorizontalAlignment.Left)
        End With

        If isNewItem Then 'New Item
            ' SetClear runs first so that every control starts from its defaults, which the steps
            ' below then overwrite.
            SetClear()
            If ItemTitle <> "" Then
                Uc_RichTextbox1.RTF_String = ItemTitle
                txtTitle.Text = GetTitle(Uc_RichTextbox1.TEXT_StringIncVBCRLF)
                ' If the trimmed plain text still contains a line break, the whole text stays in
                ' the memo. Text on a single line is used only as the title, and the memo is
                ' cleared.
                If Uc_RichTextbox1.TEXT_StringIncVBCRLF.Trim.Contains(vbCrLf) = True Then

                Else
                    Uc_RichTextbox1.ClearText()
                End If
            End If

            athListAct.SetDataString = ItemAttach

            ' A record that does not exist yet cannot be deleted, so Delete stays disabled.
            btnDelete.Enabled = False

            ' Defaults come from whichever main view IngDisplay names: its category and context
            ' filters, and for the day, week and month views also its current date with the Dated
            ' option on. The month view supplies no context.
            Select Case IngDisplay
                Case MyDisplay.Action
                    cmbCat.Text = MainForm.ctrAction.cmbCat.Text
                    cmbContext.Text = MainForm.ctrAction.cmbContext.Text
                Case MyDisplay.Day
                    cmbCat.Text = MainForm.ctrDay.cmbCat.Text
                    cmbContext.Text = MainForm.ctrDay.cmbContext.Text
                    rdoDated.Checked = True
                    dtpDue.Value = MainForm.ctrDay.C_Calendar1.CurrentDate
                Case MyDisplay.Month
                    cmbCat.Text = MainForm.ctrMonth.cmbCat.Text
                    rdoDated.Checked = True
                    dtpDue.Value = MainForm.ctrMonth.C_CalMonth1.CurrentDate
                Case MyDisplay.Project
                    ' Used only when a project row is selected. The category comes from column 10,
                    ' and the project number is column 0 with its first two characters dropped, so
                    ' a four-character text keeps its last two. That number then fetches the
                    ' project name and attachments.
                    If MainForm.ctrProject.rlstProject.SelectedItems.Count > 0 Then
                        cmbCat.Text = MainForm.ctrProject.rlstProject.SelectedItems(0).SubItems(10).Text
                        llblPrj.Tag = MainForm.ctrProject.rlstProject.SelectedItems(0).SubItems(0).Text.Substring(2, MainForm.ctrProject.rlstProject.SelectedItems(0).SubItems(0).Text.Length - 2)
                        llblPrj.Text = GetPrjNameByPrjNo(llblPrj.Tag)
                        athListPrj.SetDataString = GetPrjAttachNyPrjNo(llblPrj.Tag)
                    End If
                Case MyDisplay.Week
                    cmbCat.Text = MainForm.ctrWeek.cmbCat.Text
                    cmbContext.Text = MainForm.ctrWeek.cmbContext.Text
                    rdoDated.Checked = True
                    dtpDue.Value = MainForm.ctrWeek.C_Calendar1.CurrentDate
            End Select

            ' Applied after the view defaults so that these flags take precedence over them.
            If ItemDated = True Then
                rdoDated.Checked = True
            End If

            If ItemWaitFor = True Then
                chkWFor.Checked = True
            End If
        ElseIf isNewItem = False Then ' Editing
            SetDetails()
        End If

    End Sub

    ''' <summary>
    ''' Puts every control into the empty state for a new record: created today, default category
    ''' and context names, undated, untimed, no alarm, no project, empty lists, no wait-for, no
    ''' repeat, not complete and not private.
    ''' </summary>
    Private Sub SetClear()
        dtpCreate.Value = Now.Date
        lblActHeader.Text = strLng_General(5) & " (" & strLng_Action(0) & ": " & Now.Date.ToShortDateString & ")"

        txtTitle.Text = ""

        cmbCat.Text = strLng_CAT_Unfiled
        cmbContext.Text = strLng_CAT_Anywhere

        dtpDue.Value = Now.Date
        rdoUndated.Checked = True
        rdoUntimed.Checked = True
        chkAlarm.Checked = False
        pnAlarm.Visible = False
        llblPrj.Text = ""
        ' A Tag of 0 means no project; BeforeSave stores the Tag as the project link number.
        llblPrj.Tag = 0

        Uc_ContactListView1.ClearList()
        Uc_ChkList.ClearList()
        athListAct.ClearList()
        athListPrj.ClearList()

        chkWFor.Checked = False
        RPanel2.Visible = False
        rdoWFUntimed.Checked = True

        Uc_RichTextbox1.ClearText()

        chkRepeat.Checked = False
        grpRepeat.Visible = False

        ' chkComplete is unticked while IsInitializing is set, so its handler does not switch the
        ' item to Dated with today's date.
        IsInitializing = True
        chkComplete.Checked = False
        IsInitializing = False
        chkPrivate.Checked = False
    End Sub

    ''' <summary>
    ''' Loads the record in mAction into the controls. SetClear runs first, so any part the record
    ''' leaves empty, such as an unlinked project or a "None" contact link, keeps its cleared state.
    ''' </summary>
    Private Sub SetDetails()
        SetClear()
        With mAction
            txtTitle.Text = .NaTitle
            Uc_RichTextbox1.RTF_String = .NaMemoRTF

            llblPrj.Tag = .NaPrjLinkNo
            ' A link number of 0 means no project, so the name and attachments are fetched only
            ' for other numbers.
            If .NaPrjLinkNo <> 0 Then
                llblPrj.Text = GetPrjNameByPrjNo(.NaPrjLinkNo)
                athListPrj.SetDataString = GetPrjAttachNyPrjNo(.NaPrjLinkNo)
            End If

            cmbCat.Text = GetCatNameByCatNo(.NaCat)
            cmbContext.Text = GetCatNameByCatNo(.NaContext)

            ' The same guard as in SetClear keeps the stored due date from being replaced with
            ' today when Complete is ticked.
            IsInitializing = True
            chkComplete.Checked = .NaCompleteChk
            IsInitializing = False
            dtpCreate.Value = .NaCreateDate
            lblActHeader.Text = strLng_General(5) & " (" & strLng_Action(0) & ": " & dtpCreate.Value.ToShortDateString & ")"

            ' Dated is set before the due date, and its handler enables or disables dtpDue and the
            ' controls that depend on it. An undated record leaves dtpDue at the today value set
            ' by SetClear.
            rdoDated.Checked = .NaDatedChk
            If .NaDatedChk = True Then
                dtpDue.Value = .NaDueDate
            End If
            rdoTimed.Checked = .NaTimedChk
            If .NaTimedChk = True Then
                ' Stored times are the "HH:mm" text written by BeforeSave; TimeStrToTime turns
                ' that text into values for the pickers.
                dtpTimeFrom.Value = TimeStrToTime(.NaStartTime)
                dtpTimeTo.Value = TimeStrToTime(.NaEndTime)
            End If
            chkAlarm.Checked = .NaAlarmChk
            If .NaAlarmChk = True Then
                dtpAlarmDate.Value = .NaAlarmDate
                dtpAlarmTime.Value = TimeStrToTime(.NaAlarmTime)
                cmbSound.Text = .NaAlarmSound
            End If
            ' The text "None" marks a record with no contacts and is not passed to the contact
            ' list.
            If .NaContLink <> "None" Then
                Uc_ContactListView1.SetDataString = .NaContLink
            End If

            ' Ticking chkWFor runs its handler, which sets a default title if the box is empty and
            ' puts the date one day after the due date. Setting the stored date afterwards makes
            ' dtpWFDate_ValueChanged recompute the day count from the due date.
            chkWFor.Checked = .NaWFChk
            If chkWFor.Checked = True Then
                txtWFTitle.Text = .NaWFTitle
                dtpWFDate.Value = .NaWFDate
                rdoWFTimed.Checked = .NaWFTimeChk
                dtpWFTime.Value = TimeStrToTime(.NaWFTime)
                chkWFComplete.Checked = .NaWFCompleteChk
                RPanel2.Visible = True
            Else
                RPanel2.Visible = False
            End If

            ' Ticking chkRepeat runs its handler, which shows the repeat group with no pattern
            ' chosen and an empty preview.
            chkRepeat.Checked = .NaRepChk
            If chkRepeat.Checked = True Then
            End If

            athListAct.SetDataString = .NaAttachLink
            Uc_ChkList.SetDataString = .NaCheckList
            chkPrivate.Checked = .NaPrivateChk

            ' Same repeat-field rules as at the end of BeforeSave, applied to mAction using the
            ' preview list as it stands at this point.
            If isNewItem = True Then
                If lvRepeat.Items.Count > 1 Then
                    .NaRepChk = True
                    .NaRepEndDate = calRepEndDate.SelectionStart
                    .NaRepFNo = .NaNo
                    If rdoRep1.Checked = True Then
                        .NaRepType = 1
                    ElseIf rdoRep2.Checked = True Then
                        .NaRepType = 2
                    ElseIf rdoRep3.Checked = True Then
                        .NaRepType = 3
                    ElseIf rdoRep4.Checked = True Then
                        .NaRepType = 4
                    Else
                        .NaRepType = 0
                    End If
                Else
                    .NaRepChk = False
                    .NaRepEndDate = Nothing
                    .NaRepFNo = 0
                    .NaRepType = 0
                End If
            ElseIf isNewItem = False Then
                If lvRepeat.Items.Count > 1 Or .NaRepChk = True Then
                Else
                    .NaRepChk = False
                    .NaRepEndDate = Nothing
                    .NaRepFNo = 0
                    .NaRepType = 0
                End If
            End If
        End With
    End Sub



    ''' <summary>
    ''' Rebuilds the repeat preview from the due date up to the end date in calRepEndDate, one row
    ''' per occurrence, using whichever rdoRep option is ticked; with none ticked the list ends up
    ''' empty. A change of option fires this for both the unticked and the ticked button, and
    ''' because each run clears and rebuilds the list, the result is the same.
    ''' </summary>
    Private Sub CreateRepeatItems() Handles rdoRep1.CheckedChanged, rdoRep4.CheckedChanged, rdoRep3.CheckedChanged, rdoRep2.CheckedChanged
        If IsInitializing = True Then Exit Sub

        Dim FromDate As Date = dtpDue.Value
        Dim ToDate As Date = calRepEndDate.SelectionStart

        Dim TempDateFrom As Date = FromDate
        lvRepeat.Items.Clear()

        lblRepAction.Text = strLng_General(5) & " (0)"
        Dim Title As String = txtTitle.Text
        Dim CDateStr As String

        Dim TotalCount As Integer
        Dim CountD As Integer
        Dim CountW As Integer
        Dim CountM As Integer
        Dim CountY As Integer
        Dim NewItem As ListViewItem

        If rdoRep1.Checked = True Then
            ' Daily: the difference in days plus one, so both ends count. An end date 2 days after
            ' the due date gives 3 rows, on day 0, 1 and 2.
            TotalCount = DateDiff(DateInterval.Day, FromDate, ToDate) + 1
            For CountD = 1 To TotalCount

                CDateStr = TempDateFrom.ToShortDateString
                ' With chkAddNo ticked, each title gets its position and the total, such as "Call
                ' (2/3)"; otherwise every row carries the plain title.
                If chkAddNo.Checked = True Then
                    Title = txtTitle.Text & " (" & CountD.ToString & "/" & TotalCount.ToString & ")"
                End If
                NewItem = lvRepeat.Items.Add(Title, "Action")
                NewItem.SubItems.Add(CDateStr)
                TempDateFrom = TempDateFrom.AddDays(1)
            Next
        ElseIf rdoRep2.Checked = True Then
            ' Weekly: DateDiff with Weekday counts whole weeks between the dates, plus one. An end
            ' date 15 days after the due date gives 2 + 1 = 3 rows, on day 0, 7 and 14.
            TotalCount = DateDiff(DateInterval.Weekday, FromDate, ToDate) + 1
            For CountW = 1 To TotalCount
                CDateStr = TempDateFrom.ToShortDateString
                If chkAddNo.Checked = True Then
                    Title = txtTitle.Text & " (" & CountW.ToString & "/" & TotalCount.ToString & ")"
                End If
                NewItem = lvRepeat.Items.Add(Title, "Action")
                NewItem.SubItems.Add(CDateStr)
                TempDateFrom = TempDateFrom.AddDays(7)

            Next
        ElseIf rdoRep3.Checked = True Then
            ' Monthly: first counts how many one-month steps from the due date stay on or before
            ' the end date, then builds that many rows.
            TotalCount = 0
            Do While TempDateFrom <= ToDate
                TotalCount += 1
                TempDateFrom = TempDateFrom.AddMonths(1)
            Loop
            TempDateFrom = FromDate
            For CountM = 1 To TotalCount


                CDateStr = TempDateFrom.ToShortDateString
                If chkAddNo.Checked = True Then
                    Title = txtTitle.Text & " (" & CountM.ToString & "/" & TotalCount.ToString & ")"
                End If
                NewItem = lvRepeat.Items.Add(Title, "Action")
                NewItem.SubItems.Add(CDateStr)
                ' Each date is computed from FromDate, not from the previous row. A due day of the
                ' 31st therefore gives the 30th in a 30-day month, then returns to the 31st in the
                ' next month that has one.
                TempDateFrom = FromDate.AddMonths(1 * CountM)
            Next
        ElseIf rdoRep4.Checked = True Then
            ' Yearly: counted the same way with one-year steps, but here each row adds one year to
            ' the previous row's date.
            TotalCount = 0
            Do While TempDateFrom <= ToDate
                TotalCount += 1
                TempDateFrom = TempDateFrom.AddYears(1)
            Loop

            TempDateFrom = FromDate
            For CountY = 1 To TotalCount

                CDateStr = TempDateFrom.ToShortDateString
                If chkAddNo.Checked = True Then
                    Title = txtTitle.Text & " (" & CountY.ToString & "/" & TotalCount.ToString & ")"
                End If
                NewItem = lvRepeat.Items.Add(Title, "Action")
                NewItem.SubItems.Add(CDateStr)
                TempDateFrom = TempDateFrom.AddYears(1)

            Next
        End If

        ' The caption shows the number of preview rows, the same count BeforeSave compares with 1.
        lblRepAction.Text = strLng_General(5) & " (" & lvRepeat.Items.Count.ToString & ")"
    End Sub

    Private Sub chkAlarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlarm.CheckedChanged
        ' Switching the alarm on fills its time with the start time and shows the panel. Switching
        ' it off only hides the panel, and BeforeSave then clears the stored alarm fields.
        If chkAlarm.Checked = True Then
            dtpAlarmTime.Value = dtpTimeFrom.Value
            pnAlarm.Visible = True
        Else
            pnAlarm.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Checks that the title, and the wait-for title when that option is ticked, are not blank; the
    ''' message fills "%s" with that field's label. It then copies the controls into mAction, adds
    ''' or updates the record, and reports the number read from mAction after that call.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtTitle.Text.Trim = "" Then
            MsgError(strLng_Message(19).Replace("%s", lblTitle.Text))
            txtTitle.Select()
            Exit Sub
        End If
        If chkWFor.Checked = True And txtWFTitle.Text.Trim = "" Then
            MsgError(strLng_Message(19).Replace("%s", lblWFTitle.Text))
            txtWFTitle.Select()
            Exit Sub
        End If
        BeforeSave()
        If isNewItem = True Then
            mAction.AddData(True)
        ElseIf isNewItem = False Then
            mAction.UpdateData()
        End If

        RaiseEvent RetunResult(Me, ActionType & mAction.NaNo.ToString, "ADD_EDIT")
        ' Setting DialogResult closes a form shown with ShowDialog; the caller reads OK to learn
        ' that something changed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Deletes nothing here. It only raises RetunResult with "DELETE" and the key, then closes with
    ''' OK.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        RaiseEvent RetunResult(Me, ActionType & mAction.NaNo.ToString, "DELETE")
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Copies every control into mAction without storing it; callers then call AddData or
    ''' UpdateData. When an option is off, its dependent fields are set to Nothing or empty text, so
    ''' values from an earlier state are not kept.
    ''' </summary>
    Private Sub BeforeSave()
        With mAction
            .NaTitle = Trim(txtTitle.Text)
            ' Priority is set to 3 on every save, whatever the record held before.
            .NaPriority = 3
            .NaMemo = Uc_RichTextbox1.TEXT_String
            .NaMemoRTF = Uc_RichTextbox1.RTF_String

            ' The Tag holds 0 or the project number set by Load, PRJRetunValue or btnDelPrj.
            .NaPrjLinkNo = llblPrj.Tag

            .NaCat = GetCatNoByCatName("GE", cmbCat.Text)
            .NaContext = GetCatNoByCatName("AT", cmbContext.Text)
            .NaCompleteChk = chkComplete.Checked


            .NaCreateDate = dtpCreate.Value

            .NaDatedChk = rdoDated.Checked
            If .NaDatedChk = True Then
                .NaDueDate = dtpDue.Value
            Else
                .NaDueDate = Nothing
            End If

            .NaTimedChk = rdoTimed.Checked
            If .NaTimedChk = True Then
                ' Times are stored as 24-hour "HH:mm" text, which SetDetails reads back.
                .NaStartTime = Format(dtpTimeFrom.Value, "HH:mm")
                .NaEndTime = Format(dtpTimeTo.Value, "HH:mm")
            Else
                .NaStartTime = "2500"
                .NaEndTime = ""
            End If

            .NaAlarmChk = chkAlarm.Checked
            If .NaAlarmChk = True Then
                .NaAlarmDate = dtpAlarmDate.Value
                .NaAlarmTime = Format(dtpAlarmTime.Value, "HH:mm")
                .NaAlarmSound = cmbSound.Text
            Else
                .NaAlarmDate = Nothing
                .NaAlarmTime = ""
                .NaAlarmSound = ""
            End If
            .NaContLink = Uc_ContactListView1.GetDataString

            .NaWFChk = chkWFor.Checked
            If chkWFor.Checked = True Then
                .NaWFTitle = Trim(txtWFTitle.Text)
                .NaWFDate = dtpWFDate.Value
                .NaWFTimeChk = rdoWFTimed.Checked
                .NaWFTime = Format(dtpWFTime.Value, "HH:mm")
                .NaWFCompleteChk = chkWFComplete.Checked
            Else
                .NaWFTitle = ""
                .NaWFDate = Nothing
                .NaWFTimeChk = False
                .NaWFTime = ""
                .NaWFCompleteChk = False
            End If

            ' The repeat box is copied first; the block below may then override NaRepChk based on
            ' the preview.
            .NaRepChk = chkRepeat.Checked
            .NaAttachLink = athListAct.GetDataString
            .NaCheckList = Uc_ChkList.GetDataString
            .NaPrivateChk = chkPrivate.Checked

            ' For a new record, the preview decides. More than one row marks the record as
            ' repeating, with the calendar's end date, its own number as the first number, and
            ' type 1 to 4 for the daily, weekly, monthly or yearly option. Zero or one row resets
            ' all repeat fields.
            If isNewItem = True Then
                If lvRepeat.Items.Count > 1 Then
                    .NaRepChk = True
                    .NaRepEndDate = calRepEndDate.SelectionStart
                    .NaRepFNo = .NaNo
                    If rdoRep1.Checked = True Then
                        .NaRepType = 1
                    ElseIf rdoRep2.Checked = True Then
                        .NaRepType = 2
                    ElseIf rdoRep3.Checked = True Then
                        .NaRepType = 3
                    ElseIf rdoRep4.Checked = True Then
                        .NaRepType = 4
                    Else
                        .NaRepType = 0
                    End If
                Else
                    .NaRepChk = False
                    .NaRepEndDate = Nothing
                    .NaRepFNo = 0
                    .NaRepType = 0
                End If
            ElseIf isNewItem = False Then
                ' When an existing item has more than one preview entry or is still marked as
                ' repeating, its stored repeat fields are left as they are.
                If lvRepeat.Items.Count > 1 Or chkRepeat.Checked = True Then
                Else
                    .NaRepChk = False
                    .NaRepEndDate = Nothing
                    .NaRepFNo = 0
                    .NaRepType = 0
                End If
            End If

        End With
    End Sub

    Private Sub cmbCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCat.SelectedIndexChanged
        If IsInitializing = True Then Exit Sub
    End Sub

    Private Sub cmbContext_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbContext.SelectedIndexChanged
        If IsInitializing = True Then Exit Sub
    End Sub

#Region "Date"
    ''' <summary>
    ''' Keeps the repeat caption, the calendar's today marker and, when wait-for is on, the wait-for
    ''' date in step with the due date.
    ''' </summary>
    Private Sub dtpDue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDue.ValueChanged
        If rdoDated.Checked = True Then
            lblRepeat.Text = strLng_Action(16) & ": " & dtpDue.Value.ToShortDateString
            calRepEndDate.TodayDate = dtpDue.Value
        Else
            lblRepeat.Text = strLng_Action(16) & ": "
        End If

        If chkWFor.Checked = True Then
            ' With due date D and nudDays at 2, the wait-for date moves to D+2; that change runs
            ' dtpWFDate_ValueChanged, which arrives at 2 days again.
            dtpWFDate.Value = dtpDue.Value.AddDays(nudDays.Value)
        End If
    End Sub

    ''' <summary>
    ''' Fires for both ticking and unticking. Dated on enables the due date, repeat, wait-for, the
    ''' time options and the alarm.
    ''' </summary>
    Private Sub rdoDATED_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDated.CheckedChanged
        If rdoDated.Checked = True Then
            dtpDue.Enabled = True
            chkRepeat.Enabled = True
            lblRepeat.Text = strLng_Action(16) & ": " & dtpDue.Value.ToShortDateString
            chkWFor.Enabled = True
            rdoTimed.Enabled = True
            rdoUntimed.Enabled = True
            chkAlarm.Enabled = True
        Else
            ' Switching to Undated while a repeat preview exists asks first. Answering no ticks
            ' Dated again, which re-enters this handler in its Dated branch and restores the
            ' enabled state, then leaves with nothing else changed.
            If chkRepeat.Checked = True And lvRepeat.Items.Count > 0 Then
                If MsgQuestion(strLng_Message(2)) = True Then
                    dtpDue.Enabled = False
                    chkRepeat.Checked = False
                    chkRepeat.Enabled = False
                    lblRepeat.Text = strLng_Action(16) & ": "
                Else
                    rdoDated.Checked = True
                    Exit Sub
                End If
            Else
                dtpDue.Enabled = False
                chkRepeat.Checked = False
                chkRepeat.Enabled = False
                lblRepeat.Text = strLng_Action(16) & ": "
            End If
            ' An undated item has no wait-for, no time and no alarm, so these are switched off and
            ' locked.
            chkWFor.Checked = False
            chkWFor.Enabled = False
            rdoTimed.Enabled = False
            rdoUntimed.Checked = True
            rdoUntimed.Enabled = False
            chkAlarm.Enabled = False
            pnAlarm.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Only a timed item can edit its start and end times or open the time picker.
    ''' </summary>
    Private Sub rdoTIMED_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTimed.CheckedChanged
        If rdoTimed.Checked = True Then
            dtpTimeFrom.Enabled = True
            dtpTimeTo.Enabled = True
            Label2.Enabled = True
            btnTime.Enabled = True
        Else
            dtpTimeFrom.Enabled = False
            dtpTimeTo.Enabled = False
            Label2.Enabled = False
            btnTime.Enabled = False
        End If
    End Sub

#End Region

#Region "Wait For"
    ''' <summary>
    ''' Showing the panel fills an empty title with the bracketed strLng_Action(32) text followed by
    ''' the main title, and sets the date one day after the due date. IsInitializing is held so that
    ''' neither nudDays_ValueChanged nor dtpWFDate_ValueChanged pushes changes back.
    ''' </summary>
    Private Sub chkWFor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWFor.CheckedChanged
        If chkWFor.Checked = True Then
            RPanel2.Visible = True
            IsInitializing = True
            If txtWFTitle.Text.Trim = "" Then
                txtWFTitle.Text = "[" & strLng_Action(32) & "]" & txtTitle.Text.Trim
            End If
            nudDays.Value = 1
            dtpWFDate.Value = dtpDue.Value.AddDays(nudDays.Value)
            IsInitializing = False
        Else
            RPanel2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Outside an update, this sets the wait-for date to the due date plus the count, holding
    ''' IsInitializing so dtpWFDate_ValueChanged does not feed the value back. The caption is
    ''' updated in both cases; a count of 3 replaces "%d" with "3".
    ''' </summary>
    Private Sub nudDays_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDays.ValueChanged
        If IsInitializing = True Then
        Else
            IsInitializing = True
            dtpWFDate.Value = dtpDue.Value.AddDays(nudDays.Value)
            IsInitializing = False
        End If

        lblWFLater.Text = strLng_Action(11).Replace("%d", nudDays.Value.ToString)
    End Sub

    ''' <summary>
    ''' The reverse direction. A date before the due date is moved to the due date with a count of
    ''' 0; otherwise the count becomes the day difference, so due D and wait-for D+4 give 4. The
    ''' guard stops nudDays_ValueChanged from recomputing the date this value came from.
    ''' </summary>
    Private Sub dtpWFDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpWFDate.ValueChanged
        If IsInitializing = True Then
        Else
            If dtpWFDate.Value < dtpDue.Value Then
                dtpWFDate.Value = dtpDue.Value
                IsInitializing = True
                nudDays.Value = 0
                IsInitializing = False
            Else
                IsInitializing = True
                nudDays.Value = DateDiff(DateInterval.Day, dtpDue.Value, dtpWFDate.Value)
                IsInitializing = False
            End If
        End If
    End Sub

    Private Sub rdoWFTimed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoWFTimed.CheckedChanged
        If rdoWFTimed.Checked = True Then
            dtpWFTime.Enabled = True
            btnWFTime.Enabled = True
        Else
            dtpWFTime.Enabled = False
            btnWFTime.Enabled = False
        End If
    End Sub
#End Region

#Region "Repeat"
    ''' <summary>
    ''' Ticking Repeat always starts over. The pattern options are unticked under IsInitializing so
    ''' CreateRepeatItems skips them, numbering is switched off, the preview is emptied and the end
    ''' date starts one month after the due date.
    ''' </summary>
    Private Sub chkRepeat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRepeat.CheckedChanged
        If chkRepeat.Checked = True Then
            IsInitializing = True
            rdoRep1.Checked = False
            rdoRep2.Checked = False
            rdoRep3.Checked = False
            rdoRep4.Checked = False
            IsInitializing = False

            lblRepAction.Text = strLng_General(5) & " (0)"

            ' If this unticks chkAddNo, its handler rebuilds the preview, which only empties it
            ' because no pattern is ticked.
            chkAddNo.Checked = False

            lvRepeat.Items.Clear()

            grpRepeat.Visible = True
            calRepEndDate.SelectionStart = dtpDue.Value.AddMonths(1)
            calRepEndDate.TodayDate = dtpDue.Value
        Else
            grpRepeat.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' An end date before the due date is moved to the due date, so the daily and weekly counts
    ''' never fall below one row. The preview is rebuilt only when a pattern is chosen.
    ''' </summary>
    Private Sub calRepEndDate_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles calRepEndDate.DateChanged
        If calRepEndDate.SelectionStart < dtpDue.Value Then
            calRepEndDate.SelectionStart = dtpDue.Value
            lblRepEndDate.Text = calRepEndDate.SelectionStart.ToShortDateString
        Else
            lblRepEndDate.Text = calRepEndDate.SelectionStart.ToShortDateString
        End If
        If rdoRep1.Checked = True Or rdoRep2.Checked = True Or rdoRep3.Checked = True Or rdoRep4.Checked = True Then
            CreateRepeatItems()
        End If
    End Sub

    ''' <summary>
    ''' Switching numbering rebuilds the preview so every title gains or loses its "(n/total)"
    ''' suffix.
    ''' </summary>
    Private Sub chkAddNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAddNo.CheckedChanged
        CreateRepeatItems()
    End Sub
#End Region

#Region "PRJ"
    ''' <summary>
    ''' The selection dialog delivers the chosen project number to PRJRetunValue through its
    ''' RetunValue event while it is open; Using disposes it afterwards.
    ''' </summary>
    Private Sub btnAddPrj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPrj.Click
        Using frm = New frmSelectItem("PRJ")
            AddHandler frm.RetunValue, AddressOf PRJRetunValue
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Value is the project number as text. It goes into the Tag, which BeforeSave stores as the
    ''' link number, and it also fetches the name and the project's attachments.
    ''' </summary>
    Public Sub PRJRetunValue(ByVal sender As Object, ByVal Value As String)
        llblPrj.Text = GetPrjNameByPrjNo(Value)
        llblPrj.Tag = Value
        athListPrj.SetDataString = GetPrjAttachNyPrjNo(Value)
    End Sub


    ''' <summary>
    ''' Removing the link sets the Tag back to 0, the same no-project value SetClear uses.
    ''' </summary>
    Private Sub btnDelPrj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelPrj.Click
        llblPrj.Text = ""
        llblPrj.Tag = 0
        athListPrj.ClearList()
    End Sub

    Private Sub llblPrj_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblPrj.LinkClicked
        ' The confirmation names the project; answering no leaves the form open with nothing
        ' saved.
        If MsgQuestion(strLng_Message(6) & vbCrLf & "[" & llblPrj.Text & "]") = False Then Exit Sub
        BeforeSave()
        If isNewItem = True Then
            mAction.AddData(True)
        Else
            mAction.UpdateData()
        End If
        ' The item is saved first so it has a number to pass on. DoEvents lets the closed dialog
        ' be processed before the project view opens.
        Me.Close()
        Application.DoEvents()
        MainForm.ctrProject.SetProjectFromOutside(llblPrj.Tag, mAction.NaNo)

    End Sub
#End Region

    ''' <summary>
    ''' One handler serves three buttons, told apart by control name. Each change of dtpDue runs
    ''' dtpDue_ValueChanged, so the repeat caption and wait-for date follow.
    ''' </summary>
    Private Sub DayBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDayNext.Click, btnDayPrevious.Click, btnToday.Click
        Select Case DirectCast(sender, Button).Name
            Case "btnToday"
                dtpDue.Value = Now.Date
            Case "btnDayPrevious"
                dtpDue.Value = dtpDue.Value.AddDays(-1)
            Case "btnDayNext"
                dtpDue.Value = dtpDue.Value.AddDays(1)
        End Select
    End Sub

    ''' <summary>
    ''' Fires on both tick and untick. A completed item cannot be made Undated, and any change made
    ''' outside IsInitializing turns an undated item into one due today.
    ''' </summary>
    Private Sub chkComplete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkComplete.CheckedChanged
        If chkComplete.Checked = True Then
            rdoUndated.Enabled = False
        Else
            rdoUndated.Enabled = True
        End If

        If IsInitializing = False Then
            If rdoDated.Checked = False Then
                rdoDated.Checked = True
                dtpDue.Value = Now.Date
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save is enabled only while the title has non-blank text; btnSave_Click checks this again.
    ''' </summary>
    Private Sub txtTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        If txtTitle.Text.Trim <> "" Then
            btnSave.Enabled = True
        Else
            btnSave.Enabled = False
        End If
    End Sub

    Private Sub ESC_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Key character 27 is Escape, which cancels the dialog just as the Cancel button does.
        If Asc(e.KeyChar) = 27 Then
            btnCancel_Click(sender, e)
        End If
    End Sub

    Private Sub btnTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTime.Click
        ' This picker receives both the start and end times; the alarm and wait-for pickers below
        ' receive one time twice.
        Using frm = New frmPopTimePicker(1, True, dtpTimeFrom.Value, dtpTimeTo.Value)
            AddHandler frm.RetunTime, AddressOf ReturnActionTime
            frm.ShowDialog()
        End Using
    End Sub
    Private Sub ReturnActionTime(ByVal sender As Object, ByVal isNotime As Boolean, ByVal TimeFrom As Date, ByVal TimeTo As Date)
        ' A "no time" answer switches the item to untimed and leaves the pickers as they were;
        ' otherwise both pickers take the returned times.
        If isNotime = True Then
            rdoUntimed.Checked = True
        Else
            dtpTimeFrom.Value = TimeFrom
            dtpTimeTo.Value = TimeTo
        End If
    End Sub

    Private Sub btnAlarmTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlarmTime.Click
        Using frm = New frmPopTimePicker(2, False, dtpAlarmTime.Value, dtpAlarmTime.Value)
            AddHandler frm.RetunTime, AddressOf ReturnAlarmTime
            frm.ShowDialog()
        End Using
    End Sub
    Private Sub ReturnAlarmTime(ByVal sender As Object, ByVal isNotime As Boolean, ByVal TimeFrom As Date, ByVal TimeTo As Date)
        ' Only the first returned time is used, because the picker was opened with the same single
        ' time twice.
        dtpAlarmTime.Value = TimeFrom
    End Sub

    Private Sub btnWFTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWFTime.Click
        Using frm = New frmPopTimePicker(2, False, dtpWFTime.Value, dtpWFTime.Value)
            AddHandler frm.RetunTime, AddressOf ReturnWFTime
            frm.ShowDialog()
        End Using
    End Sub
    Private Sub ReturnWFTime(ByVal sender As Object, ByVal isNotime As Boolean, ByVal TimeFrom As Date, ByVal TimeTo As Date)
        dtpWFTime.Value = TimeFrom
    End Sub
End Class

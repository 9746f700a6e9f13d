' Shows a week planner: a month calendar and a week grid kept on the same date, the week grid
' filtered by two category combo boxes, and a side pane showing either the selected item's action
' details or the actions of its project. Loading must run first: it sets texts, fills both combos
' and sets the dates and week start. UpdateScreen later applies any changes requested through
' ChangeCat and ChangeWeekOrder, then reloads the week items. IsInitializing is raised around
' programmatic combo and checkbox changes so their handlers skip them. Each combo's Tag holds its
' last accepted text, so a cancelled pick can be undone.
Imports RicherComponents.Controls

Public Class cfrmWeek
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_WEEK
    ''' <summary>
    ''' Set from outside and consumed once by UpdateCategory, which clears it after refilling the
    ''' combos.
    ''' </summary>
    Private mChangeCat As Boolean = False
    ''' <summary>
    ''' Set from outside and consumed once by UpdateWeekOrderAsPref, which clears it after applying
    ''' the week start.
    ''' </summary>
    Private mChangeWeekOrder As Boolean = False

#Region " PMVC "
    Property ChangeCat() As Boolean
        Get
            Return mChangeCat
        End Get
        Set(ByVal value As Boolean)
            mChangeCat = value
        End Set
    End Property
    Property ChangeWeekOrder() As Boolean
        Get
            Return mChangeWeekOrder
        End Get
        Set(ByVal value As Boolean)
            mChangeWeekOrder = value
        End Set
    End Property
#End Region
#Region " Method "
    ''' <summary>
    ''' Refills both combos but keeps the user's choice: after index 0 is selected, the text saved
    ''' in Tag is put back and Tag is re-read from Text.
    ''' </summary>
    Private Sub UpdateCategory()
        If mChangeCat = True Then
            cMyMethod.Setting.SetComboBox(cmbCat, "GE", 1, True)
            IsInitializing = True
            cmbCat.SelectedIndex = 0
            cmbCat.Text = cmbCat.Tag.ToString
            cmbCat.Tag = cmbCat.Text
            cMyMethod.Setting.SetComboBox(cmbContext, "AT", 1, False)
            IsInitializing = True
            cmbContext.SelectedIndex = 0
            cmbContext.Text = CStr(cmbContext.Tag)
            cmbContext.Tag = cmbContext.Text
            IsInitializing = False

            mChangeCat = False
        End If
    End Sub
    ''' <summary>
    ''' pf_FirstDay of 1 selects Sunday for both calendars, and any other value selects Monday.
    ''' </summary>
    Private Sub UpdateWeekOrderAsPref()
        If mChangeWeekOrder = True Then
            If pf_FirstDay = 1 Then
                C_Calendar1.WeekStart = c_Calendar.MyWeekStart.Sunday
                C_CalWeek1.WeekStart = c_CalWeek.MyWeekStart.Sunday
            Else
                C_Calendar1.WeekStart = c_Calendar.MyWeekStart.Monday
                C_CalWeek1.WeekStart = c_CalWeek.MyWeekStart.Monday
            End If
            mChangeWeekOrder = False
        End If
    End Sub
#End Region

#Region " Controls Event "
    Public Sub Loading()
        '--- Language ----
        C_Calendar1.WeekName = strLng_General(33)
        C_CalWeek1.WeekName = strLng_General(33)
        lblTab1.Text = strLng_General(41)
        lblTab2.Text = strLng_Project(7)
        lblCat.Text = strLng_Action(2) + " :"

        Uc_ActionDetail1.SetText()

        Call cSetLst.SetText(rlstActInPrj)

        ' Column visibility for the project action list is read from the preference file under
        ' SetCol/Act_Act2, with a thirteen-flag comma list also passed in the call.
        cSetLst.SetColVisiable(rlstActInPrj, modINIFile.GetIniFileString("SetCol", "Act_Act2", "0,1,0,0,1,0,0,0,0,0,0,0,0", p_PrefFile))
        cSetLst.ResizeColume(rlstActInPrj)

        cMyMethod.Setting.SetComboBox(cmbCat, "GE", 1, True)
        IsInitializing = True
        cmbCat.SelectedIndex = 0
        ' Tag records the starting selection so that a cancelled category popup can restore it.
        cmbCat.Tag = cmbCat.Text
        IsInitializing = False

        cMyMethod.Setting.SetComboBox(cmbContext, "AT", 1, False)
        IsInitializing = True
        cmbContext.SelectedIndex = 0
        cmbContext.Tag = cmbContext.Text
        IsInitializing = False

        ' The pane starts on the first tab, showing the action details with the second tab greyed
        ' and clickable.
        pnActionDetail.Visible = True
        pnRstActInPrj.Visible = False
        lblTab1.ForeColor = Color.Black
        lblTab2.ForeColor = Color.Gray
        lblTab1.Cursor = Cursors.Default
        lblTab2.Cursor = Cursors.Hand
        ' Checked under IsInitializing so CheckBox3_CheckedChanged does not load the list here.
        IsInitializing = True
        CheckBox3.Checked = True
        IsInitializing = False

        C_Calendar1.CurrentDate = Now.Date
        ' The preference is shifted down by one into the enum, so a pf_FirstDay of 1 gives enum
        ' value 0.
        C_Calendar1.WeekStart = CType(pf_FirstDay - 1, c_Calendar.MyWeekStart)

        ' The week grid filters by numbers, so the selected combo names are turned back into
        ' category numbers.
        C_CalWeek1.CatNo = cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text)
        C_CalWeek1.AtNo = cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text)
        C_CalWeek1.CurrentDate = Now.Date
        C_CalWeek1.WeekStart = CType(pf_FirstDay - 1, c_CalWeek.MyWeekStart)
    End Sub

    ''' <summary>
    ''' Pending category and week-order changes are applied before SetWeekItems, so the reload uses
    ''' the new filters and week start.
    ''' </summary>
    Public Sub UpdateScreen()
        UpdateCategory()
        UpdateWeekOrderAsPref()
        C_CalWeek1.SetWeekItems()
    End Sub

    ''' <summary>
    ''' Handles both combos. Choosing the entry whose text is strLng_General(19) opens the category
    ''' popup for that combo. It exits without refiltering, and on Cancel the text saved in Tag is
    ''' restored.
    ''' </summary>
    Private Sub cmb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCat.SelectedIndexChanged, cmbContext.SelectedIndexChanged
        If IsInitializing Then Exit Sub

        If cmbCat.Text = strLng_General(19) Then
            Dim mFrmPopCategory As New frmPopCategory("GE")
            If mFrmPopCategory.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                IsInitializing = True
                cmbCat.Text = CStr(cmbCat.Tag)
                IsInitializing = False
            End If
            mFrmPopCategory.Dispose()
            Exit Sub
        ElseIf cmbContext.Text = strLng_General(19) Then
            Dim mFrmPopCategory As New frmPopCategory("AT")
            If mFrmPopCategory.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                IsInitializing = True
                cmbContext.Text = CStr(cmbContext.Tag)
                IsInitializing = False
            End If
            mFrmPopCategory.Dispose()
            Exit Sub
        End If

        ' Only a normal selection reaches here: both Tags take the new text, and the filter
        ' numbers are recomputed before the grid reloads.
        cmbCat.Tag = cmbCat.Text
        cmbContext.Tag = cmbContext.Text
        C_CalWeek1.CatNo = cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text)
        C_CalWeek1.AtNo = cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text)

        C_CalWeek1.SetWeekItems()
    End Sub
    ''' <summary>
    ''' These two handlers keep the month calendar and the week grid on the same date, whichever one
    ''' the user clicks.
    ''' </summary>
    Private Sub C_Calendar1_DateSelected() Handles C_Calendar1.DateSelected
        C_CalWeek1.CurrentDate = C_Calendar1.CurrentDate
    End Sub
    Private Sub C_CalWeek1_DateSelected() Handles C_CalWeek1.DateSelected
        C_Calendar1.CurrentDate = C_CalWeek1.CurrentDate
    End Sub


    ''' <summary>
    ''' The first two characters of WeekSelectedTypeNo pick the branch, so the value needs at least
    ''' two characters or Substring throws. Prefixes other than NA and WF clear the pane, and NA or
    ''' WF fill it from mAction.
    ''' </summary>
    Private Sub C_CalWeek1_NeedToUpdateDetails() Handles C_CalWeek1.NeedToUpdateDetails
        If C_CalWeek1.WeekSelectedTypeNo.Substring(0, 2) <> "NA" And _
           C_CalWeek1.WeekSelectedTypeNo.Substring(0, 2) <> "WF" Then

            Uc_ActionDetail1.ClearDetail()
            llblProject.Text = ""
            ' An empty project text later makes AfterDrawRows draw its placeholder message in the
            ' list.
            llblProject.Tag = 0
            lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Status")
            rlstActInPrj.Items.Clear()

        Else
            Uc_ActionDetail1.SetDetail()
            llblProject.Text = cMyMethod.GetData.GetPrjNameByPrjNo(mAction.NaPrjLinkNo)
            llblProject.Tag = mAction.NaPrjLinkNo
            ' Status 0 and the ProjectStatus values each pick an icon, and any other value leaves
            ' the previous icon in place.
            Select Case cMyMethod.GetData.GetPrjStatusByPrjNo(mAction.NaPrjLinkNo)
                Case 0 '-- On Planing
                    lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Status")
                Case ProjectStatus.Progress
                    lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Progress")
                Case ProjectStatus.Waiting
                    lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Waiting")
                Case ProjectStatus.Reserved
                    lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Stop")
                Case ProjectStatus.Complete
                    lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Complete")
            End Select
            rlstActInPrj.SelectedItemTypeNo = C_CalWeek1.WeekSelectedTypeNo
            ' The type number is kept in Tag for llblProject_LinkClicked, which strips its
            ' two-character prefix.
            rlstActInPrj.Tag = C_CalWeek1.WeekSelectedTypeNo
            cSetItemToList.Action.AddActionsRelatedTo(rlstActInPrj, RowSelection.SELECTED_WITHOUT_DETAILS_UPADT, False, 2, CheckBox3.Checked)
        End If
    End Sub
#End Region


    Private Sub lblTab1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTab1.Click
        SetDetailPanel(1)
    End Sub
    Private Sub lblTab2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTab2.Click
        SetDetailPanel(2)
    End Sub
    ''' <summary>
    ''' A tab switches only if the other panel is showing, so clicking the active tab does nothing,
    ''' and values other than 1 or 2 are ignored.
    ''' </summary>
    Private Sub SetDetailPanel(ByVal MyActionList As Int32)
        Select Case MyActionList
            Case 1
                If pnRstActInPrj.Visible = True Then
                    pnActionDetail.Visible = True
                    pnRstActInPrj.Visible = False
                    lblTab1.ForeColor = Color.Black
                    lblTab2.ForeColor = Color.Gray
                    lblTab1.Cursor = Cursors.Default
                    lblTab2.Cursor = Cursors.Hand
                End If
            Case 2
                If pnActionDetail.Visible = True Then
                    pnRstActInPrj.Visible = True
                    pnActionDetail.Visible = False
                    lblTab1.ForeColor = Color.Gray
                    lblTab2.ForeColor = Color.Black
                    lblTab2.Cursor = Cursors.Default
                    lblTab1.Cursor = Cursors.Hand
                End If
        End Select
    End Sub

    ''' <summary>
    ''' When no project is shown, the list is marked finished and a grey message is centered in it.
    ''' For example, a 200-wide client area and an 80-wide message give x = 60 plus ClientRect.X.
    ''' </summary>
    Private Sub rlstActInPrj_AfterDrawRows(ByVal source As Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVDrawArgs) Handles rlstActInPrj.AfterDrawRows
        If llblProject.Text = "" Then
            args.FinishedDrawing = True

            Dim sz As SizeF = args.Graphics.MeasureString(strLng_Message(8), Me.Font)
            Dim x, y As Int32

            x = CInt(((args.ClientRect.Width - CInt(sz.Width)) / 2) + args.ClientRect.X)
            y = CInt(((args.ClientRect.Height - CInt(sz.Height)) / 2) + args.ClientRect.Y)

            args.Graphics.DrawString(strLng_Message(8), Me.Font, System.Drawing.Brushes.Gray, CSng(x), CSng(y))
        End If
    End Sub

    Private Sub llblProject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblProject.LinkClicked
        ' Takes the project number from Tag and the item number from the list Tag minus its first
        ' two characters, so "NA12" gives 12.
        MainForm.ctrProject.SetProjectFromOutside(CInt(llblProject.Tag), CInt(rlstActInPrj.Tag.ToString.Substring(2, rlstActInPrj.Tag.ToString.Length - 2)))
    End Sub

    ''' <summary>
    ''' Reloads the project's action list using the new checkbox state, except during programmatic
    ''' changes.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If Not IsInitializing Then
            cSetItemToList.Action.AddActionsRelatedTo(rlstActInPrj, RowSelection.SELECTED_WITHOUT_DETAILS_UPADT, False, 2, CheckBox3.Checked)
        End If
    End Sub
End Class

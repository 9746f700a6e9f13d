Public Class cfrmDay
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_DAY
    ''' <summary>
    ''' Other screens set this flag. It is applied and reset on the next UpdateScreen.
    ''' </summary>
    Private mChangeCat As Boolean = False

#Region " PMVC "
    Public Property ChangeCat() As Boolean
        Get
            Return mChangeCat
        End Get
        Set(ByVal value As Boolean)
            mChangeCat = value
        End Set
    End Property
#End Region

#Region " Method "
    Private Sub UpdateCategory()
        If mChangeCat = True Then
            cMyMethod.Setting.SetComboBox(cmbCat, "GE", 1, True)
            ' Reloading the list would otherwise raise cmb_SelectedIndexChanged. Tag, set first in
            ' Loading, carries the old name so the choice survives the reload.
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
    ''' Rebuilds the waiting-for list first, because AddTodayList copies its rows into the day
    ''' list under the waiting-for header. Both lists follow the calendar's date and the two
    ''' combos, in the same calls MainForm uses after a project status change.
    ''' </summary>
    Private Sub SetDayList()
        cSetItemToList.Action.AddDayWForList(rlstWFor, ModRecur.MyType.GE, False, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), C_Calendar1.CurrentDate, pf_ShowWFin)
        cSetItemToList.Action.AddTodayList(rlstDay, rlstWFor, ModRecur.MyType.AT, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text), C_Calendar1.CurrentDate, pf_ShowNAin)
    End Sub
#End Region

#Region " Controls Event "
    Public Sub Loading()
        '--- Language ----
        C_Calendar1.WeekName = strLng_General(33)
        lblCat.Text = strLng_Action(2) & " :"

        Uc_ActionDetail1.SetText()

        cSetLst.SetText(rlstDay)
        cSetLst.SetColVisiable(rlstDay, GetIniFileString("SetCol", "Act_Act1", "1,1,0,1,1,1,1,1,1,1,1,1,1", p_PrefFile))
        cSetLst.ResizeColume(rlstDay)

        cMyMethod.Setting.SetComboBox(cmbCat, "GE", 1, True)
        ' Setting SelectedIndex here must not trigger a reload or the category popup.
        IsInitializing = True
        cmbCat.SelectedIndex = 0
        cmbCat.Tag = cmbCat.Text
        IsInitializing = False

        cMyMethod.Setting.SetComboBox(cmbContext, "AT", 1, False)
        IsInitializing = True
        cmbContext.SelectedIndex = 0
        cmbContext.Tag = cmbContext.Text
        IsInitializing = False

        C_Calendar1.CurrentDate = Now.Date
        ' pf_FirstDay is 1-based and the enum takes pf_FirstDay - 1.
        C_Calendar1.WeekStart = CType(pf_FirstDay - 1, c_Calendar.MyWeekStart)
    End Sub

    Public Sub UpdateScreen()
        ' A pending category change must be applied before the category names are looked up.
        UpdateCategory()
        SetDayList()
    End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCat.SelectedIndexChanged, cmbContext.SelectedIndexChanged
        If IsInitializing Then Exit Sub

        ' Choosing the strLng_General(19) entry opens the category popup instead of filtering. On
        ' Cancel the previous name is put back from Tag, under IsInitializing so that no second
        ' event fires.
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

        ' Tag keeps the last name actually used as a filter, and the Cancel path restores it.
        cmbCat.Tag = cmbCat.Text
        cmbContext.Tag = cmbContext.Text
        SetDayList()
    End Sub

    Private Sub C_Calendar1_DateSelected() Handles C_Calendar1.DateSelected
        SetDayList()
    End Sub

    Private Sub rlstDay_ItemDeleted() Handles rlstDay.ItemDeleted
        ' The section headers carry row counts, so they are recounted after a delete.
        cSetItemToList.Action.AddCountDayList(rlstDay)
    End Sub

    Private Sub rlstDay_NeedToUpdateDetails() Handles rlstDay.NeedToUpdateDetails
        ' Only an NA or WF row has an action to show; headers, memos, special days and "None"
        ' clear the detail pane. The list has already loaded mAction for the selected row.
        If rlstDay.SelectedItemTypeNo.Substring(0, 2) = "NA" Or _
           rlstDay.SelectedItemTypeNo.Substring(0, 2) = "WF" Then
            Uc_ActionDetail1.SetDetail()
        Else
            Uc_ActionDetail1.ClearDetail()
        End If
    End Sub
#End Region

End Class

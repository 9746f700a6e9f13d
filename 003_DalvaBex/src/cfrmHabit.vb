Public Class cfrmHabit
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_HABIT

#Region " Controls Event "
    Public Sub Loading()
        '--- Language ----
        C_CalHabit1.WeekName = strLng_General(33)
        ' pf_FirstDay is 1-based and the enum takes pf_FirstDay - 1.
        C_CalHabit1.WeekStart = CType(pf_FirstDay - 1, c_CalHabit.MyWeekStart)

        cSetLst.SetText(rlstHabit)
        cSetLst.ResizeColume(rlstHabit)
    End Sub

    Public Sub UpdateScreen()
        ' The remembered habit is selected again and loaded into mCheckList, and the list then
        ' raises NeedToUpdateDetails, which redraws the calendar.
        cSetItemToList.Chklist.ShowHabitList(rlstHabit, RowSelection.SELECTED, True)
    End Sub

    Private Sub rlstHabit_NeedToUpdateDetails() Handles rlstHabit.NeedToUpdateDetails
        ' The list has already loaded mCheckList for a single selected habit. With no habit, or
        ' several, the calendar shows no checks.
        If rlstHabit.SelectedItems.Count = 1 Then
            C_CalHabit1.SetItem()
        Else
            C_CalHabit1.ClearCalendarItem()
        End If
    End Sub
#End Region

End Class

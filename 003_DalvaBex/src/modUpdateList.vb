' Refreshes the main window after data changes. It puts the open database file name in the title
' bar, then redraws only the one control that matches the current display mode held in IngDisplay.
Imports Microsoft.VisualBasic.Interaction

Module modUpdateList
    Public Sub UpdateList_EachScreen()
        '화면 제목 수정하기
        MainForm.Text = "DalvaBex II 2.14 Beta (" & p_DB_FileName & ")"

        '타입별로 검색하여 화면 출력하기
        Select Case IngDisplay

            Case MyDisplay.Action
                MainForm.ctrAction.UpdateScreen()
            Case MyDisplay.Contact
                MainForm.ctrContact.UpdateScreen()
            Case MyDisplay.Day
                MainForm.ctrDay.UpdateScreen()
            Case MyDisplay.Habit
                MainForm.ctrHabit.UpdateScreen()
            Case MyDisplay.Inbox
                MainForm.ctrInbox.UpdateScreen()
            Case MyDisplay.Journal
                MainForm.ctrJournal.UpdateScreen()
            Case MyDisplay.Month
                MainForm.ctrMonth.UpdateScreen()
            Case MyDisplay.Project
                MainForm.ctrProject.UpdateScreen()
            Case MyDisplay.Note
                MainForm.ctrNote.UpdateScreen()
            ' Search mode has no refresh step, so its screen is left as it is.
            Case MyDisplay.Search

            Case MyDisplay.Someday
                MainForm.ctrSMaybe.UpdateScreen()
            Case MyDisplay.Week
                MainForm.ctrWeek.UpdateScreen()

        End Select
    End Sub
End Module

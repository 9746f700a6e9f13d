Imports System.Linq
Imports DalvaBex

Public Class ViewTests
    ''' <summary>
    ''' The tests read NtNo from the returned note after AddData to build list keys such as "NT"
    ''' &amp; NtNo.
    ''' </summary>
    Private Shared Function AddNote(ByVal memo As String) As cNote
        Dim note As New cNote With {.NtCreateDate = Now.Date, .NtModifiedDate = Now, .NtCat = 3, .NtMemo = memo, .NtMemoRTF = "", .NtAttachLink = "None"}
        note.AddData(True)
        Return note
    End Function

    <Fact>
    Public Sub DayListShowsOnlyActionsDueThatDay()
        TestData.NewDataFile()
        ' The second action falls one day after the first, so a list that showed every action from
        ' the chosen day onward would fail the DoesNotContain check.
        Dim day As Date = Now.Date.AddDays(3)
        Dim due As cAction = AddAction("Pay rent", day)
        Dim later As cAction = AddAction("Book flights", day.AddDays(1))
        Using ctrDay As New cfrmDay
            ctrDay.Loading()
            ctrDay.C_Calendar1.CurrentDate = day
            ctrDay.UpdateScreen()

            Assert.Contains("NA" & due.NaNo, Keys(ctrDay.rlstDay))
            Assert.DoesNotContain("NA" & later.NaNo, Keys(ctrDay.rlstDay))
        End Using
    End Sub

    ' An action edited from the day list (click, double-click, save) is selected again when the
    ' day view is listed anew: RListview.ReturnProcess remembers it for SelectRowAfterListing.
    <Fact>
    Public Sub DayListSelectsTheEditedActionAgain()
        TestData.NewDataFile()
        Dim act As cAction = AddAction("Pay rent", Now.Date)
        Dim main As MainForm = DalvaBex.My.MyProject.Forms.MainForm
        ' The day view is put on the default MainForm instance, and IngDisplay is set to NOW_DAY,
        ' so that the relisting after the dialog's save finds this view as the one on screen.
        main.ctrDay = New cfrmDay With {.Dock = DockStyle.Fill}
        main.ctrDay.Loading()
        IngDisplay = MyDisplay.NOW_DAY
        Using host As New Form With {.Width = 900, .Height = 600}
            host.Controls.Add(main.ctrDay)
            ' ClickRow takes its click point from the row's Bounds, so the list has to sit on a
            ' shown, laid-out form before any row is clicked.
            host.Show()
            main.ctrDay.UpdateScreen()
            Dim lst As RListview = main.ctrDay.rlstDay

            ClickRow(lst, lst.Items.First(Function(i) i.SubItems(0).Text = "NA" & act.NaNo))
            ' The handler is armed before the double-click because the dialog's ShowDialog blocks
            ' Raise until it closes; the timer tick edits the title and presses Save from inside
            ' that modal loop.
            WhenDialogShown(Of frmPopAction)(Sub(dlg)
                                                 dlg.txtTitle.Text = "Pay rent and bills"
                                                 dlg.btnSave.PerformClick()
                                             End Sub)
            Raise(lst, "OnDoubleClick", EventArgs.Empty)

            Assert.Equal({"NA" & act.NaNo}, lst.SelectedItems.Select(Function(i) i.SubItems(0).Text).ToArray())
            ' SubItems(0) holds the key and SubItems(2) the title, so after the save the row "NA"
            ' & NaNo must read "Pay rent and bills".
            Assert.Equal("Pay rent and bills", lst.SelectedItems(0).SubItems(2).Text)

            ' A repeating action stays repeating when it is edited and saved.
            act.Set_m_DataByNo(act.NaNo)
            act.NaRepChk = True
            ' The repeat's first number is the action's own number; the query below counts rows
            ' with that NaRepFNo, so a result of exactly 1 shows the save kept all three repeat
            ' fields on a single row.
            act.NaRepFNo = act.NaNo
            act.NaRepType = 1
            act.NaRepEndDate = Now.Date.AddDays(7)
            act.UpdateData()
            ' SelectedItems(0) is the row reselected after the first edit, so this second click
            ' depends on that reselection.
            ClickRow(lst, lst.SelectedItems(0))
            ' This time the dialog is saved without any change.
            WhenDialogShown(Of frmPopAction)(Sub(dlg) dlg.btnSave.PerformClick())
            Raise(lst, "OnDoubleClick", EventArgs.Empty)

            Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM ActionTable WHERE NaRepChk = True AND NaRepType = 1 AND NaRepFNo = " & act.NaNo))
        End Using
    End Sub

    <Fact>
    Public Sub EnterInCollectBoxAddsInboxItem()
        TestData.NewDataFile()
        Using ctrInbox As New cfrmInbox
            ctrInbox.Loading()
            ' ChrW(13) is Enter; the assertions expect the text stored, the list refilled with
            ' that one item, and the box emptied.
            ctrInbox.txtCollect.Text = "Fix the gate"
            Raise(ctrInbox.txtCollect, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))

            Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM InboxTable WHERE IbMemo = 'Fix the gate'"))
            ' The test holds no object for the new item, so its number is read from mInbox.
            Assert.Equal({"IB" & mInbox.IbNo}, Keys(ctrInbox.rlstInbox))
            Assert.Equal("", ctrInbox.txtCollect.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoteFilterKeepsMatchingNotes()
        TestData.NewDataFile()
        Dim milk As cNote = AddNote("Oat milk brands")
        AddNote("Bike tyre sizes")
        Using ctrNote As New cfrmNote
            ctrNote.Loading()
            ' Both notes are listed before filtering; after "milk" only "Oat milk brands" may
            ' remain.
            Assert.Equal(2, ctrNote.rlstNote.Items.Count)

            ctrNote.txtFilter.Text = "milk"
            Raise(ctrNote.txtFilter, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.Equal({"NT" & milk.NtNo}, Keys(ctrNote.rlstNote))
        End Using
    End Sub

    Private Shared Function AddProject(ByVal autoCalc As Boolean) As cProject
        ' autoCalc is stored as PrAutoCalc; the progress test passes True and reads its 0 % and 50
        ' % labels with that setting, while the status test passes False.
        Dim prj As New cProject With {.PrCreateDate = Now.Date, .PrTitle = "Move house", .PrStatus = 1, .PrMemo = "", .PrMemoRTF = "",
            .PrOutcome = "", .PrOutcomeRTF = "", .PrCat = 1, .PrStartDate = Now.Date, .PrEndDate = Now.Date.AddDays(30),
            .PrColor = -1, .PrContLink = "None", .PrAttachLink = "None", .PrAutoCalc = autoCalc}
        prj.AddData(True)
        Return prj
    End Function

    <Fact>
    Public Sub ProjectStatusChangeIsStored()
        TestData.NewDataFile()
        Dim prj As cProject = AddProject(False)
        Using ctrProject As New cfrmProject
            ctrProject.Loading()
            ' The count below runs after the view is disposed, so the status has to be written by
            ' this call itself and not on closing.
            ctrProject.Uc_DetailProject1.ChangeStatusTo(4)
        End Using
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM ProjectTable WHERE PrNo = " & prj.PrNo & " AND PrStatus = 4"))
    End Sub

    ' A tick in the project's action list stores the completion and shows the progress anew.
    <Fact>
    Public Sub TickingAProjectActionShowsTheNewProgress()
        TestData.NewDataFile()
        Dim prj As cProject = AddProject(True)
        ' Two linked actions make the numbers: none done gives 0 %, one of two ticked gives 50 %.
        For Each title As String In {"Pack books", "Hire a van"}
            Dim act As cAction = AddAction(title, Now.Date)
            ' AddAction has already saved the row, so the project link is written with UpdateData.
            act.NaPrjLinkNo = prj.PrNo
            act.UpdateData()
        Next
        Using ctrProject As New cfrmProject
            ctrProject.Loading()
            Dim detail As uc_DetailProject = ctrProject.Uc_DetailProject1
            Assert.Equal("0 %", detail.lblProgress.Text)

            ' Checked is set directly on the list item, not through a click; this alone is
            ' expected to store the tick and recompute the label.
            detail.rlstActInPrj.Items(0).Checked = True
            Assert.Equal("50 %", detail.lblProgress.Text)
        End Using
    End Sub

    ' MainForm's tab handlers set IngDisplay to the NOW_ names and UpdateList_EachScreen reads the
    ' short aliases: the view on screen, and only that one, is listed again.
    <Fact>
    Public Sub UpdateListEachScreenRefreshesTheViewShown()
        TestData.NewDataFile()
        ' The views MainForm_Load creates, on the default instance the program's code reads.
        Dim main As MainForm = DalvaBex.My.MyProject.Forms.MainForm
        ' Both views are loaded before any rows exist, so their lists start empty and every later
        ' change in count comes from UpdateList_EachScreen.
        main.ctrNote = New cfrmNote
        main.ctrNote.Loading()
        main.ctrInbox = New cfrmInbox
        main.ctrInbox.Loading()
        AddNote("Shoe size 43")
        AddInbox("Return library books")

        IngDisplay = MyDisplay.NOW_REFNOTE
        UpdateList_EachScreen()
        Assert.Equal(1, main.ctrNote.rlstNote.Items.Count)
        ' The inbox staying at 0 shows that the first call listed only the view named by
        ' IngDisplay.
        Assert.Equal(0, main.ctrInbox.rlstInbox.Items.Count)

        IngDisplay = MyDisplay.NOW_INBOX
        UpdateList_EachScreen()
        Assert.Equal(1, main.ctrInbox.rlstInbox.Items.Count)
    End Sub

    ' A tick in the Next Action list stores the action as completed; the list's delete, once
    ' confirmed, removes its row.
    <Fact>
    Public Sub NextActionTickIsStoredAndDeleteRemovesTheRow()
        TestData.NewDataFile()
        Dim act As cAction = AddAction("Water the plants", Now.Date)
        Using host As New Form With {.Width = 900, .Height = 600}, ctrAction As New cfrmAction With {.Dock = DockStyle.Fill}
            host.Controls.Add(ctrAction)
            host.Show()
            ctrAction.Loading()

            ' Setting Checked on the row is expected to write NaCompleteChk = True for that
            ' action.
            ctrAction.rlstAction.Items.First(Function(i) i.SubItems(0).Text = "NA" & act.NaNo).Checked = True
            Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM ActionTable WHERE NaNo = " & act.NaNo & " AND NaCompleteChk = True"))

            ' The handler is armed before the click because the confirmation box blocks; the
            ' button text is compared with any "&" access-key marks removed.
            WhenMessageBoxShown("Yes")
            Raise(ctrAction.btnDel, "OnClick", EventArgs.Empty)
            ' The table held only this action, so a count of zero over the whole ActionTable shows
            ' its row is gone.
            Assert.Equal(0, TestData.Count("SELECT COUNT(*) FROM ActionTable"))
            Assert.DoesNotContain("NA" & act.NaNo, Keys(ctrAction.rlstAction))
        End Using
    End Sub

    <Fact>
    Public Sub SearchListsExactlyTheItemsThatHoldTheWord()
        TestData.NewDataFile()
        ' The note spells it "Kayak", so it is only listed if matching ignores case; "Book a
        ' table" holds no match and must not appear.
        Dim act As cAction = AddAction("Ask about the kayak", Now.Date)
        Dim note As cNote = AddNote("Kayak paddle length")
        Dim item As cInbox = AddInbox("Sell the old kayak")
        AddAction("Book a table", Now.Date)
        Using ctrSearch As New cfrmSearch
            ctrSearch.Loading()
            ctrSearch.txtFind.Text = "kayak"
            Raise(ctrSearch.txtFind, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.Equal({"NA" & act.NaNo, "NT" & note.NtNo, "IB" & item.IbNo}, Keys(ctrSearch.RListview1))

            ' A search with no match must empty the list rather than leave the previous results in
            ' it.
            ctrSearch.txtFind.Text = "canoe"
            Raise(ctrSearch.txtFind, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.Empty(ctrSearch.RListview1.Items)
        End Using
    End Sub

    ' A special day of a category shown on the calendar is listed on its date, every year.
    <Fact>
    Public Sub SpecialDayIsListedInTheDayViewOnItsDateOnly()
        TestData.NewDataFile()
        DialogTests.AddSpecialDay("Birthdays", "Grandma", 3, 14)
        Using ctrDay As New cfrmDay
            ctrDay.Loading()
            ' The lambda is evaluated anew after each UpdateScreen, so it reads the current rows;
            ' only "SD" rows are kept, so actions listed on those days do not matter.
            Dim SpecialDays = Function() ctrDay.rlstDay.Items.Where(Function(i) i.SubItems(0).Text.StartsWith("SD")).Select(Function(i) i.SubItems(2).Text).ToArray()
            ' Both dates use the current year, matching a special day given only by month 3 and
            ' day 14.
            ctrDay.C_Calendar1.CurrentDate = New Date(Now.Year, 3, 14)
            ctrDay.UpdateScreen()
            Assert.Equal({"Grandma"}, SpecialDays())

            ctrDay.C_Calendar1.CurrentDate = New Date(Now.Year, 3, 15)
            ctrDay.UpdateScreen()
            Assert.Empty(SpecialDays())
        End Using
    End Sub

    ' A habit for every day of a week has one day row per day; a tick on today's item is stored, and
    ' so is a category number.
    <Fact>
    Public Sub HabitHasARowForEachDayAndStoresADaysTick()
        TestData.NewDataFile()
        Using dlg As New frmPopHabit(True)
            dlg.txtTitle.Text = "Morning run"
            dlg.txtItems.Text = "Run 5 km"
            ' The asserts expect 7 rows with 7 distinct HiDate values: one item row per day, the
            ' end date six days after today included.
            dlg.dtpEnd.Value = Now.Date.AddDays(6)
            ' The save handler is called directly with no sender, so the dialog is never shown.
            dlg.btnSave_Click(Nothing, EventArgs.Empty)
        End Using
        Assert.Equal(7, TestData.Count("SELECT COUNT(*) FROM HabitItemTable"))
        Assert.Equal(7, TestData.Count("SELECT COUNT(DISTINCT HiDate) FROM HabitItemTable"))

        ' Today is converted with DateToDBStr so that the string comparison in the query matches
        ' the stored HiDate format.
        Dim today As String = cMyMethod.Change.DateToDBStr(Now.Date)
        Using host As New Form With {.Width = 900, .Height = 600}, ctrHabit As New cfrmHabit With {.Dock = DockStyle.Fill}
            host.Controls.Add(ctrHabit)
            host.Show()
            ctrHabit.Loading()
            ctrHabit.UpdateScreen()
            ' The cell is picked by its CurrentDate; the habit has the single item "Run 5 km", so
            ' Items(0) on today's cell is that item.
            Dim cell As c_CalHabit_Day = ctrHabit.C_CalHabit1.tlpCalendar.Controls.OfType(Of c_CalHabit_Day)().First(Function(d) d.CurrentDate = Now.Date)
            cell.lvDetail.Items(0).Checked = True
        End Using
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM HabitItemTable WHERE HiCheck = True AND HiDate = '" & today & "'"))
        ' Together with the count before it, this shows that the tick was stored on today's row
        ' and on no other.
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM HabitItemTable WHERE HiCheck = True"))

        Dim habit As New cCheckList
        ' The only habit in the fresh data file is the one just saved, so MAX(HbNo) gives its
        ' number; Count serves because it returns the scalar as an Integer.
        habit.Set_m_DataByNo(TestData.Count("SELECT MAX(HbNo) FROM HabitTable"))
        habit.HbCat = 3
        habit.UpdateData()
        ' Reloading after UpdateData makes the assertion read the stored category, not the value
        ' set in memory.
        habit.Set_m_DataByNo(habit.HbNo)
        Assert.Equal(3, CInt(habit.HbCat))
    End Sub

    <Fact>
    Public Sub JournalListsItsEntriesAndShowsTheSelectedText()
        TestData.NewDataFile()
        For Each entry As String() In {New String() {"20261201", "Snow at last" & vbCrLf & "The lake froze."}, New String() {"20261202", "Quiet day"}}
            ' OleDb binds "?" placeholders by position, so the parameters have to be added in the
            ' column order of the INSERT; their names are not used for matching.
            Dim cmd As New OleDb.OleDbCommand("INSERT INTO JournalTable (JoDate, JoMemo) VALUES (?, ?)", Program.dbCon)
            cmd.Parameters.Add("JoDate", OleDb.OleDbType.VarWChar, 8).Value = entry(0)
            cmd.Parameters.Add("JoMemo", OleDb.OleDbType.VarWChar).Value = entry(1)
            cmd.ExecuteNonQuery()
        Next
        Using host As New Form, ctrJournal As New cfrmJournal With {.Dock = DockStyle.Fill}
            host.Controls.Add(ctrJournal)
            host.Show()
            ctrJournal.Loading()
            ctrJournal.UpdateScreen()
            Assert.Equal(2, ctrJournal.lstJournal.Items.Count)

            ctrJournal.lstJournal.Items(0).Selected = True
            ' The expected text keeps the vbCrLf, so the memo must reach txtMemo whole, with its
            ' line break.
            Assert.Equal("Snow at last" & vbCrLf & "The lake froze.", ctrJournal.txtMemo.Text)
        End Using
    End Sub

    ' Hide Private takes a private inbox item off the list; Show Private, behind the password
    ' prompt (the test data file has none), lists it again.
    <Fact>
    Public Sub PrivateInboxItemIsHiddenAndShownAgain()
        TestData.NewDataFile()
        Dim main As MainForm = DalvaBex.My.MyProject.Forms.MainForm
        main.ctrSearch = New cfrmSearch
        main.ctrInbox = New cfrmInbox
        main.ctrInbox.Loading()
        IngDisplay = MyDisplay.NOW_INBOX
        Dim secret As cInbox = AddInbox("Plan the surprise party")
        ' AddInbox has already saved the item, so the private flag is written with UpdateData.
        secret.IbPrivateChk = True
        secret.UpdateData()

        main.HidePrivateToolStripMenuItem.PerformClick()
        Assert.Empty(main.ctrInbox.rlstInbox.Items)

        ' The login prompt is modal, so the OK press is armed before the menu click; it is pressed
        ' without any password typed.
        WhenDialogShown(Of frmLogin)(Sub(dlg) dlg.btnOK.PerformClick())
        main.ShowPrivateToolStripMenuItem.PerformClick()
        Assert.Equal({"IB" & secret.IbNo}, Keys(main.ctrInbox.rlstInbox))
    End Sub
End Class

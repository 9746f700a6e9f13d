Imports System.Linq
Imports DalvaBex

Public Class ViewTests
    Private Shared Function Keys(ByVal lst As RListview) As String()
        Return lst.Items.Select(Function(i) i.SubItems(0).Text).ToArray()
    End Function

    Private Shared Function AddNote(ByVal memo As String) As cNote
        Dim note As New cNote With {.NtCreateDate = Now.Date, .NtModifiedDate = Now, .NtCat = 3, .NtMemo = memo, .NtMemoRTF = "", .NtAttachLink = "None"}
        note.AddData(True)
        Return note
    End Function

    <Fact>
    Public Sub DayListShowsOnlyActionsDueThatDay()
        TestData.NewDataFile()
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
        main.ctrDay = New cfrmDay With {.Dock = DockStyle.Fill}
        main.ctrDay.Loading()
        IngDisplay = MyDisplay.NOW_DAY
        Using host As New Form With {.Width = 900, .Height = 600}
            host.Controls.Add(main.ctrDay)
            host.Show()
            main.ctrDay.UpdateScreen()
            Dim lst As RListview = main.ctrDay.rlstDay

            ClickRow(lst, lst.Items.First(Function(i) i.SubItems(0).Text = "NA" & act.NaNo))
            WhenDialogShown(Of frmPopAction)(Sub(dlg)
                                                 dlg.txtTitle.Text = "Pay rent and bills"
                                                 dlg.btnSave.PerformClick()
                                             End Sub)
            Raise(lst, "OnDoubleClick", EventArgs.Empty)

            Assert.Equal({"NA" & act.NaNo}, lst.SelectedItems.Select(Function(i) i.SubItems(0).Text).ToArray())
            Assert.Equal("Pay rent and bills", lst.SelectedItems(0).SubItems(2).Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnterInCollectBoxAddsInboxItem()
        TestData.NewDataFile()
        Using ctrInbox As New cfrmInbox
            ctrInbox.Loading()
            ctrInbox.txtCollect.Text = "Fix the gate"
            Raise(ctrInbox.txtCollect, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))

            Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM InboxTable WHERE IbMemo = 'Fix the gate'"))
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
            Assert.Equal(2, ctrNote.rlstNote.Items.Count)

            ctrNote.txtFilter.Text = "milk"
            Raise(ctrNote.txtFilter, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.Equal({"NT" & milk.NtNo}, Keys(ctrNote.rlstNote))
        End Using
    End Sub

    Private Shared Function AddProject(ByVal autoCalc As Boolean) As cProject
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
            ctrProject.Uc_DetailProject1.ChangeStatusTo(4)
        End Using
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM ProjectTable WHERE PrNo = " & prj.PrNo & " AND PrStatus = 4"))
    End Sub

    ' A tick in the project's action list stores the completion and shows the progress anew.
    <Fact>
    Public Sub TickingAProjectActionShowsTheNewProgress()
        TestData.NewDataFile()
        Dim prj As cProject = AddProject(True)
        For Each title As String In {"Pack books", "Hire a van"}
            Dim act As cAction = AddAction(title, Now.Date)
            act.NaPrjLinkNo = prj.PrNo
            act.UpdateData()
        Next
        Using ctrProject As New cfrmProject
            ctrProject.Loading()
            Dim detail As uc_DetailProject = ctrProject.Uc_DetailProject1
            Assert.Equal("0 %", detail.lblProgress.Text)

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
        main.ctrNote = New cfrmNote
        main.ctrNote.Loading()
        main.ctrInbox = New cfrmInbox
        main.ctrInbox.Loading()
        AddNote("Shoe size 43")
        AddInbox("Return library books")

        IngDisplay = MyDisplay.NOW_REFNOTE
        UpdateList_EachScreen()
        Assert.Equal(1, main.ctrNote.rlstNote.Items.Count)
        Assert.Equal(0, main.ctrInbox.rlstInbox.Items.Count)

        IngDisplay = MyDisplay.NOW_INBOX
        UpdateList_EachScreen()
        Assert.Equal(1, main.ctrInbox.rlstInbox.Items.Count)
    End Sub
End Class

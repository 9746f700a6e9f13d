Imports System.Linq
Imports DalvaBex

''' <summary>
''' Each test drives the real forms and controls directly, calling their click handlers with a
''' Nothing sender, and checks the outcome through the list controls and row counts in the data
''' file.
''' </summary>
Public Class WorkflowTests
    <Fact>
    Public Sub AttachedListDataStringRoundTrips()
        ' Two entries, each ending in CRLF: a file path and a URL. The list shows only the last
        ' path segment of each, while GetDataString must return the stored text unchanged.
        Dim stored As String = "/home/me/docs/plan.odt" & vbCrLf & "http://example.org/guide" & vbCrLf
        Using athList As New uc_AttachedListView
            athList.SetDataString = stored
            Assert.Equal(stored, athList.GetDataString)
            Assert.Equal(New String() {"plan.odt", "guide"}, athList.lvAttach.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())

            ' "None" is the empty form: it clears the list and is given back as "None" rather than
            ' as an empty string.
            athList.SetDataString = "None"
            Assert.Equal(0, athList.lvAttach.Items.Count)
            Assert.Equal("None", athList.GetDataString)
        End Using
    End Sub

    ' The inbox view as MainForm loads it: its list selects the first item and hands it to
    ' Uc_WorkFlow1; the process menu then calls the workflow's buttons, with the inbox shown.
    Private Shared Function LoadedInbox() As cfrmInbox
        Dim ctrInbox As New cfrmInbox
        ctrInbox.Loading()
        IngDisplay = MyDisplay.NOW_INBOX
        Return ctrInbox
    End Function

    <Fact>
    Public Sub InboxItemBecomesNextAction()
        ' A fresh data file makes the row counts below start from zero.
        TestData.NewDataFile()
        AddInbox("Renew passport")
        Using ctrInbox As cfrmInbox = LoadedInbox()
            ' The handler is set up before the click because the click is what opens the dialog;
            ' pressing Save keeps the values the dialog was given.
            WhenDialogShown(Of frmPopAction)(Sub(dlg) dlg.btnSave.PerformClick())
            ctrInbox.Uc_WorkFlow1.btnActReminder_Click(Nothing, EventArgs.Empty)

            Assert.Equal(0, TestData.Count("SELECT COUNT(*) FROM InboxTable"))
            ' The item must leave InboxTable, arrive in ActionTable under its text as title with
            ' the dated flag set, and drop out of the inbox list.
            Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM ActionTable WHERE NaTitle = 'Renew passport' AND NaDatedChk = True"))
            Assert.Equal(0, ctrInbox.rlstInbox.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub InboxItemBecomesReferenceNote()
        TestData.NewDataFile()
        AddInbox("Wifi password is on the router")
        Using ctrInbox As cfrmInbox = LoadedInbox()
            WhenDialogShown(Of frmPopNote)(Sub(dlg) dlg.btnSave.PerformClick())
            ctrInbox.Uc_WorkFlow1.btnRefNote_Click(Nothing, EventArgs.Empty)

            Assert.Equal(0, TestData.Count("SELECT COUNT(*) FROM InboxTable"))
            ' The trailing wildcard allows for more text after the inbox words in the saved memo.
            Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM NoteTable WHERE NtMemo LIKE 'Wifi password is on the router%'"))
        End Using

        ' Only the first line is split off as the title; the same words later in the text stay as
        ' they were.
        AddInbox("Call Anna" & vbLf & "Call Anna back about the gate")
        ' The second item is added to the same data file, so a newly loaded view is used, and the
        ' note count below is filtered by text rather than taken as a total.
        Using ctrInbox As cfrmInbox = LoadedInbox()
            WhenDialogShown(Of frmPopNote)(Sub(dlg) dlg.btnSave.PerformClick())
            ctrInbox.Uc_WorkFlow1.btnRefNote_Click(Nothing, EventArgs.Empty)

            ' Wildcards on both sides, since the memo text follows the first line, which becomes
            ' the title.
            Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM NoteTable WHERE NtMemo LIKE '%Call Anna back about the gate%'"))
        End Using
    End Sub

    ' A cancelled dialog saves nothing and leaves the inbox item where it was.
    <Fact>
    Public Sub CancelledDialogKeepsTheInboxItem()
        TestData.NewDataFile()
        AddInbox("Maybe learn Welsh")
        Using ctrInbox As cfrmInbox = LoadedInbox()
            ' Cancel instead of Save; both tables must be left as they were.
            WhenDialogShown(Of frmPopNote)(Sub(dlg) dlg.btnCancel.PerformClick())
            ctrInbox.Uc_WorkFlow1.btnRefNote_Click(Nothing, EventArgs.Empty)

            Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM InboxTable"))
            Assert.Equal(0, TestData.Count("SELECT COUNT(*) FROM NoteTable"))
        End Using
    End Sub

    ' A someday/maybe item from the New menu is listed in its view; processed into a next action
    ' through the view's workflow, it leaves SMaybeTable.
    <Fact>
    Public Sub SomedayItemIsListedAndBecomesNextAction()
        TestData.NewDataFile()
        Dim main As MainForm = DalvaBex.My.MyProject.Forms.MainForm
        ' A newly loaded someday view replaces the form's own, so that the menu handler below adds
        ' to a list that starts empty.
        main.ctrSMaybe = New cfrmSMaybe
        main.ctrSMaybe.Loading()
        IngDisplay = MyDisplay.NOW_SM
        ' The dialog opens with no text, so the test fills it before saving.
        WhenDialogShown(Of frmPopSMaybe)(Sub(dlg)
                                             dlg.Uc_RichTextbox1.TEXT_String = "Learn to sail"
                                             dlg.btnSave.PerformClick()
                                         End Sub)
        main.SomedayMaybeToolStripMenuItem_Click(Nothing, EventArgs.Empty)
        ' The list holds one key, "SM" followed by the number of the record just saved, as read
        ' from mSMaybe.
        Assert.Equal({"SM" & mSMaybe.SmNo}, Keys(main.ctrSMaybe.rlstSM))

        WhenDialogShown(Of frmPopAction)(Sub(dlg) dlg.btnSave.PerformClick())
        main.ctrSMaybe.Uc_WorkFlow1.btnActReminder_Click(Nothing, EventArgs.Empty)
        ' The item leaves SMaybeTable, shows up in ActionTable under its text as title, and drops
        ' out of the someday list.
        Assert.Equal(0, TestData.Count("SELECT COUNT(*) FROM SMaybeTable"))
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM ActionTable WHERE NaTitle = 'Learn to sail'"))
        Assert.Empty(main.ctrSMaybe.rlstSM.Items)
    End Sub

    <Fact>
    Public Sub ContactShownNameChoicesFollowTheNameBoxes()
        TestData.NewDataFile()
        IngDisplay = MyDisplay.NOW_DAY ' not the contact view, whose category a new contact takes
        Using frm As New frmPopContact(True)
            frm.Show()
            frm.txtName1.Text = "Ada"
            frm.txtName2.Text = "Lovelace"
            ' The leave event is raised by name because no focus change takes place in the test;
            ' it rebuilds the shown-name choices.
            Raise(frm.txtName2, "OnLeave", EventArgs.Empty)
            ' Two name forms, "first, second" and "second first", with the first one selected.
            Assert.Equal(New Object() {"Ada, Lovelace", "Lovelace Ada"}, frm.cmbShowName.Items.Cast(Of Object).ToArray())
            Assert.Equal("Ada, Lovelace", frm.cmbShowName.Text)

            frm.txtCompany.Text = "Analytical Engines"
            Raise(frm.txtCompany, "OnLeave", EventArgs.Empty)
            ' With a company filled in there are five choices, and the fifth is the company
            ' followed by the first name form in brackets.
            Assert.Equal(5, frm.cmbShowName.Items.Count)
            Assert.Equal("Analytical Engines (Ada, Lovelace)", frm.cmbShowName.Items(4))
        End Using
    End Sub
End Class

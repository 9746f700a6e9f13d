' Handles the main window's right-click menus for the project, action and simple lists, builds
' every view at startup, creates new items through dialogs, and shuts the program down. The menu
' handlers work on the selected rows of rlvRightMenu. The first subitem of each row holds a
' two-letter type prefix followed by the record number, and the handlers parse that number to
' write changes through cMyMethod.SaveData or through direct SQL. After saving, the handlers
' update the rows in place or rebuild the lists of the view shown, which IngDisplay names.
' MainForm_Load creates ctrDay and ctrProject, so the handlers that use them need Load to have run
' first.
Imports System.Data.OleDb
Imports RicherComponents.Controls.RichListViewNS

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both views are created in MainForm_Load and stay Nothing until then; the project and action
    ''' handlers refresh lists or detail panes on them.
    ''' </summary>
    Public ctrDay As cfrmDay
    Public ctrProject As cfrmProject

    ''' <summary>
    ''' These are declared WithEvents so the Handles clauses below can bind to them. The handlers
    ''' choose their branch by the item's Name, so each Name must match its Case string exactly.
    ''' </summary>
    Friend WithEvents cmsAction_NewAction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAction_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAction_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAction_NewCMemo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAction_GotoProject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAction_Change2TodayDue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProject_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProject_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProject_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProject_Progress As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProject_Waiting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProject_Reserved As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProject_Completed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProject_CreateCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProject_SetColor_UserColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProject_SetColor_DefaultColor As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Serves every project menu item through one Select on the sender's Name. Each branch acts on
    ''' the selected rows of rlvRightMenu, taking the project number from subitem 0 after its
    ''' two-letter prefix: "PR17" gives Substring(2, 2) = "17", so 17 is passed on.
    ''' </summary>
    Private Sub cmsProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsProject_New.Click, cmsProject_Edit.Click, cmsProject_Delete.Click, cmsProject_Progress.Click, cmsProject_Waiting.Click, cmsProject_Reserved.Click, cmsProject_Completed.Click, cmsProject_SetColor_UserColor.Click, cmsProject_SetColor_DefaultColor.Click, cmsProject_CreateCopy.Click
        Dim cms As ToolStripMenuItem
        Dim RLI1 As RLVItem, RLI2 As RLVItem, RLI3 As RLVItem, RLI4 As RLVItem
        Dim strProjectSaveName As String
        Dim RLI As RLVItem
        Dim ColorDialog1 As ColorDialog
        cms = sender

        Select Case cms.Name
            Case "cmsProject_New"
                ProjectToolStripMenuItem_Click(sender, e)
            Case "cmsProject_Edit"
                rlvRightMenu.RListview_Base_DoubleClick(Me, e)
            Case "cmsProject_Delete"
                rlvRightMenu.DeleteSelecetdItemInList_DB(True)

            ' The four status items are checked one at a time, so they act as a radio group that
            ' shows the status just set.
            Case "cmsProject_Progress"
                cmsProject_Progress.Checked = True
                cmsProject_Waiting.Checked = False
                cmsProject_Reserved.Checked = False
                cmsProject_Completed.Checked = False

                For Each RLI1 In rlvRightMenu.SelectedItems
                    ' Subitem 9 stores the status number as text (1 to 4 here) together with its
                    ' icon. Tag -1 marks a project with no user colour, so only those rows take
                    ' the status colour; a row whose Tag holds a user ARGB keeps its colour.
                    cMyMethod.SaveData.UpdateProjectStatus(CInt(RLI1.SubItems(0).Text.Substring(2, RLI1.SubItems(0).Text.Length - 2)), ProjectStatus.Progress)
                    RLI1.SubItems(9).Text = "1"
                    RLI1.SubItems(9).ImageIndex = rlvRightMenu.ImageList.Images.IndexOfKey("Progress")
                    If CInt(RLI1.Tag) = -1 Then
                        RLI1.SubItems(1).ForeColor = pf_PrjProgressColor
                    End If
                Next
                ' In the project view the detail pane is told the new status too, so it matches
                ' the list.
                If IngDisplay = MyDisplay.NOW_PROJECT Then
                    ctrProject.Uc_DetailProject1.ChangeStatusTo(ProjectStatus.Progress)
                End If
                ' In the day view, the waiting-for and today lists are rebuilt from the database,
                ' using the category and context picked in the combo boxes and the calendar's
                ' current date.
                If IngDisplay = MyDisplay.NOW_DAY Then
                    cSetItemToList.Action.AddDayWForList(ctrDay.rlstWFor, ModRecur.MyType.GE, False, cMyMethod.GetData.GetCatNoByCatName("GE", ctrDay.cmbCat.Text), ctrDay.C_Calendar1.CurrentDate, pf_ShowWFin)
                    cSetItemToList.Action.AddTodayList(ctrDay.rlstDay, ctrDay.rlstWFor, ModRecur.MyType.AT, True, cMyMethod.GetData.GetCatNoByCatName("GE", ctrDay.cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", ctrDay.cmbContext.Text), ctrDay.C_Calendar1.CurrentDate, pf_ShowNAin)
                End If

            ' Same steps as Progress, but with status 2, the "Waiting" icon and the waiting-for
            ' colour.
            Case "cmsProject_Waiting"
                cmsProject_Progress.Checked = False
                cmsProject_Waiting.Checked = True
                cmsProject_Reserved.Checked = False
                cmsProject_Completed.Checked = False

                For Each RLI2 In rlvRightMenu.SelectedItems
                    cMyMethod.SaveData.UpdateProjectStatus(CInt(RLI2.SubItems(0).Text.Substring(2, RLI2.SubItems(0).Text.Length - 2)), ProjectStatus.Waiting)
                    RLI2.SubItems(9).Text = "2"
                    RLI2.SubItems(9).ImageIndex = rlvRightMenu.ImageList.Images.IndexOfKey("Waiting")
                    If CInt(RLI2.Tag) = -1 Then
                        RLI2.SubItems(1).ForeColor = pf_PrjWFColor
                    End If
                Next
                If IngDisplay = MyDisplay.NOW_PROJECT Then
                    ctrProject.Uc_DetailProject1.ChangeStatusTo(ProjectStatus.Waiting)
                End If
                If IngDisplay = MyDisplay.NOW_DAY Then
                    cSetItemToList.Action.AddDayWForList(ctrDay.rlstWFor, ModRecur.MyType.GE, False, cMyMethod.GetData.GetCatNoByCatName("GE", ctrDay.cmbCat.Text), ctrDay.C_Calendar1.CurrentDate, pf_ShowWFin)
                    cSetItemToList.Action.AddTodayList(ctrDay.rlstDay, ctrDay.rlstWFor, ModRecur.MyType.AT, True, cMyMethod.GetData.GetCatNoByCatName("GE", ctrDay.cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", ctrDay.cmbContext.Text), ctrDay.C_Calendar1.CurrentDate, pf_ShowNAin)
                End If

            ' Same steps with status 3. Its icon key is "Stop", not a key named after the status.
            Case "cmsProject_Reserved"
                cmsProject_Progress.Checked = False
                cmsProject_Waiting.Checked = False
                cmsProject_Reserved.Checked = True
                cmsProject_Completed.Checked = False

                For Each RLI3 In rlvRightMenu.SelectedItems
                    cMyMethod.SaveData.UpdateProjectStatus(CInt(RLI3.SubItems(0).Text.Substring(2, RLI3.SubItems(0).Text.Length - 2)), ProjectStatus.Reserved)
                    RLI3.SubItems(9).Text = "3"
                    RLI3.SubItems(9).ImageIndex = rlvRightMenu.ImageList.Images.IndexOfKey("Stop")
                    If CInt(RLI3.Tag) = -1 Then
                        RLI3.SubItems(1).ForeColor = pf_PrjReservedColor
                    End If
                Next

                If IngDisplay = MyDisplay.NOW_PROJECT Then
                    ctrProject.Uc_DetailProject1.ChangeStatusTo(ProjectStatus.Reserved)
                End If
                If IngDisplay = MyDisplay.NOW_DAY Then
                    cSetItemToList.Action.AddDayWForList(ctrDay.rlstWFor, ModRecur.MyType.GE, False, cMyMethod.GetData.GetCatNoByCatName("GE", ctrDay.cmbCat.Text), ctrDay.C_Calendar1.CurrentDate, pf_ShowWFin)
                    cSetItemToList.Action.AddTodayList(ctrDay.rlstDay, ctrDay.rlstWFor, ModRecur.MyType.AT, True, cMyMethod.GetData.GetCatNoByCatName("GE", ctrDay.cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", ctrDay.cmbContext.Text), ctrDay.C_Calendar1.CurrentDate, pf_ShowNAin)
                End If

            ' Same steps with status 4, the "Complete" icon and the completed colour.
            Case "cmsProject_Completed"
                cmsProject_Progress.Checked = False
                cmsProject_Waiting.Checked = False
                cmsProject_Reserved.Checked = False
                cmsProject_Completed.Checked = True

                For Each RLI4 In rlvRightMenu.SelectedItems
                    cMyMethod.SaveData.UpdateProjectStatus(CInt(RLI4.SubItems(0).Text.Substring(2, RLI4.SubItems(0).Text.Length - 2)), ProjectStatus.Complete)
                    RLI4.SubItems(9).Text = "4"
                    RLI4.SubItems(9).ImageIndex = rlvRightMenu.ImageList.Images.IndexOfKey("Complete")
                    If CInt(RLI4.Tag) = -1 Then
                        RLI4.SubItems(1).ForeColor = pf_PrjCompletedColor
                    End If
                Next

                If IngDisplay = MyDisplay.NOW_PROJECT Then
                    ctrProject.Uc_DetailProject1.ChangeStatusTo(ProjectStatus.Complete)
                End If
                If IngDisplay = MyDisplay.NOW_DAY Then
                    cSetItemToList.Action.AddDayWForList(ctrDay.rlstWFor, ModRecur.MyType.GE, False, cMyMethod.GetData.GetCatNoByCatName("GE", ctrDay.cmbCat.Text), ctrDay.C_Calendar1.CurrentDate, pf_ShowWFin)
                    cSetItemToList.Action.AddTodayList(ctrDay.rlstDay, ctrDay.rlstWFor, ModRecur.MyType.AT, True, cMyMethod.GetData.GetCatNoByCatName("GE", ctrDay.cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", ctrDay.cmbContext.Text), ctrDay.C_Calendar1.CurrentDate, pf_ShowNAin)
                End If

            Case "cmsProject_CreateCopy"
                ' The name box starts from mProject.PrTitle. An empty or blank answer ends the
                ' handler with nothing copied; the InputBox function also returns an empty string
                ' on Cancel.
                strProjectSaveName = InputBox(strLng_Message(53), strLng_Menu(34), mProject.PrTitle)
                If strProjectSaveName.Trim = "" Then
                    Exit Sub
                Else
                    ' Only the first selected row is copied, even when several are selected.
                    cMyMethod.SaveData.CopyProject(CInt(rlvRightMenu.SelectedItems(0).SubItems(0).Text.Substring(2, rlvRightMenu.SelectedItems(0).SubItems(0).Text.Length - 2)), strProjectSaveName)

                    ' When the project view is not showing its list tab, it is switched to that
                    ' tab. Tab 1 turns black with a default cursor, and tab 2 turns grey with a
                    ' hand cursor to show it can be clicked.
                    If ctrProject.IngProjectList = False Then
                        ctrProject.IngProjectList = True
                        ctrProject.lblTab1.ForeColor = Color.Black
                        ctrProject.lblTab2.ForeColor = Color.Gray
                        ctrProject.lblTab1.Cursor = Cursors.Default
                        ctrProject.lblTab2.Cursor = Cursors.Hand
                    End If
                    ' The list's selected key is set to "PR" plus mProject.PrNo before the project
                    ' list is filled again from the database.
                    rlvRightMenu.SelectedItemTypeNo = "PR" & mProject.PrNo.ToString
                    cSetItemToList.Project.AddProjectList(rlvRightMenu, ModRecur.MyType.AT, False, cMyMethod.GetData.GetCatNoByCatName("GE", ctrProject.cmbCat.Text), False, 0)
                End If
            Case "cmsProject_SetColor_UserColor"
                ' The dialog opens on the row's current colour. With Tag -1 that is the colour of
                ' its status in subitem 9; otherwise Tag holds the ARGB integer saved from an
                ' earlier choice.
                ColorDialog1 = New ColorDialog()
                If CInt(rlvRightMenu.SelectedItems(0).Tag) = -1 Then
                    Select Case CInt(rlvRightMenu.SelectedItems(0).SubItems(9).Text)
                        Case ProjectStatus.Progress
                            ColorDialog1.Color = pf_PrjProgressColor
                        Case ProjectStatus.Waiting
                            ColorDialog1.Color = pf_PrjWFColor
                        Case ProjectStatus.Reserved
                            ColorDialog1.Color = pf_PrjReservedColor
                        Case ProjectStatus.Complete
                            ColorDialog1.Color = pf_PrjCompletedColor
                    End Select

                Else
                    ColorDialog1.Color = Color.FromArgb(CInt(rlvRightMenu.SelectedItems(0).Tag))
                End If

                ' If the user cancels, nothing changes. On OK, every selected row gets the colour
                ' on screen, in its Tag and in the database, so all three stay in step.
                If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    For Each RLI In rlvRightMenu.SelectedItems
                        RLI.SubItems(1).ForeColor = ColorDialog1.Color
                        RLI.Tag = ColorDialog1.Color.ToArgb

                        cMyMethod.SaveData.UpdateProjectColor(CInt(RLI.SubItems(0).Text.Substring(2, RLI.SubItems(0).Text.Length - 2)), ColorDialog1.Color.ToArgb)
                    Next

                End If
            ' Undoes a user colour: each row goes back to its status colour, and both Tag and the
            ' stored colour become -1, the value the status branches above test for.
            Case "cmsProject_SetColor_DefaultColor"
                ' This loop variable is declared as Object, so its SubItems and Tag are bound
                ' late, at run time.
                Dim objItem As Object

                For Each objItem In rlvRightMenu.SelectedItems
                    Select Case CInt(objItem.SubItems(9).Text)
                        Case ProjectStatus.Progress
                            objItem.SubItems(1).ForeColor = pf_PrjProgressColor
                        Case ProjectStatus.Waiting
                            objItem.SubItems(1).ForeColor = pf_PrjWFColor
                        Case ProjectStatus.Reserved
                            objItem.SubItems(1).ForeColor = pf_PrjReservedColor
                        Case ProjectStatus.Complete
                            objItem.SubItems(1).ForeColor = pf_PrjCompletedColor
                    End Select
                    objItem.Tag = -1
                    cMyMethod.SaveData.UpdateProjectColor(CInt(objItem.SubItems(0).Text.Substring(2, objItem.SubItems(0).Text.Length - 2)), -1)
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Serves every action-list menu item through a Select on the sender's Name. Edit and Delete go
    ''' to the list control itself, and the New items reuse the main menu handlers.
    ''' </summary>
    Private Sub cmsAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsAction_NewAction.Click, cmsAction_NewCMemo.Click, cmsAction_Edit.Click, cmsAction_Delete.Click, cmsAction_GotoProject.Click, cmsAction_Change2TodayDue.Click
        Dim cms As ToolStripMenuItem
        Dim RLI As RLVItem
        Dim strType As String, sqlQuery As String, strNo As String
        cms = sender

        Select Case cms.Name
            Case "cmsAction_NewAction"
                NextActionToolStripMenuItem_Click(Me, e)
            Case "cmsAction_NewCMemo"
                CalendarMemoToolStripMenuItem_Click(Me, e)
            Case "cmsAction_Edit"
                rlvRightMenu.RListview_Base_DoubleClick(Me, e)
            Case "cmsAction_Delete"
                rlvRightMenu.DeleteSelecetdItemInList_DB(True)

            Case "cmsAction_GotoProject"
                ' Subitem 10 of the first selected row holds the project number. It is passed to
                ' the project view together with mAction.NaNo.
                ctrProject.SetProjectFromOutside(CInt(rlvRightMenu.SelectedItems(0).SubItems(10).Text), mAction.NaNo)
            Case "cmsAction_Change2TodayDue"
                ' The two-letter prefix picks the table and the date column set to today. For
                ' "NA42", strType is "NA" and strNo is "42", so ActionTable row 42 is marked
                ' dated, with its due date set to today. Rows with any other prefix are skipped.
                For Each RLI In rlvRightMenu.SelectedItems
                    strType = RLI.SubItems(0).Text.Substring(0, 2)
                    strNo = RLI.SubItems(0).Text.Substring(2, RLI.SubItems(0).Text.Length - 2)
                    Select Case strType
                        Case "NA"
                            ' The SQL text is built by joining strings. The Boolean True is joined
                            ' in as text, and the date comes from cMyMethod.Change.DateToDBStr.
                            sqlQuery = "UPDATE ActionTable Set NaDatedChk = " & True & ", NaDueDate = " & cMyMethod.Change.DateToDBStr(Now.Date) & " Where NaNo =" & CInt(strNo)
                            sqlCmd = New OleDbCommand(sqlQuery, dbCon)
                            sqlCmd.ExecuteNonQuery()
                        Case "WF"
                            sqlQuery = "UPDATE ActionTable Set NaWFDate = " & cMyMethod.Change.DateToDBStr(Now.Date) & " Where NaNo =" & CInt(strNo)
                            sqlCmd = New OleDbCommand(sqlQuery, dbCon)
                            sqlCmd.ExecuteNonQuery()
                        Case "CM"
                            sqlQuery = "UPDATE CalMemoTable Set CmDate = " & cMyMethod.Change.DateToDBStr(Now.Date) & " Where CmNo =" & CInt(strNo)
                            sqlCmd = New OleDbCommand(sqlQuery, dbCon)
                            sqlCmd.ExecuteNonQuery()
                        Case "SM"
                            sqlQuery = "UPDATE SMaybeTable Set SmRemindDate = " & cMyMethod.Change.DateToDBStr(Now.Date) & " Where SmNo =" & CInt(strNo)
                            sqlCmd = New OleDbCommand(sqlQuery, dbCon)
                            sqlCmd.ExecuteNonQuery()
                    End Select
                Next
                ' The screen is refreshed once, after all the rows are updated, and then the
                ' menu's list reference is cleared.
                UpdateList_EachScreen()
                rlvRightMenu = Nothing

        End Select
    End Sub

    ''' <summary>
    ''' Puts each view on its tab page and prepares it while the splash shows the progress; the
    ''' window appears once every view is ready.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One instance of each view is created here. The handlers above reach the views through
        ' these fields.
        ctrDay = New cfrmDay
        ctrWeek = New cfrmWeek
        ctrMonth = New cfrmMonth
        ctrProject = New cfrmProject
        ctrAction = New cfrmAction
        ctrContact = New cfrmContact
        ctrJournal = New cfrmJournal
        ctrHabit = New cfrmHabit
        ctrNote = New cfrmNote
        ctrInbox = New cfrmInbox
        ctrSMaybe = New cfrmSMaybe
        ctrSearch = New cfrmSearch

        ' The views are in the order of the pages in sTab.
        Dim Views() As Control = {ctrDay, ctrWeek, ctrMonth, ctrProject, ctrAction, ctrContact, ctrJournal, ctrHabit, ctrNote, ctrInbox, ctrSMaybe, ctrSearch}
        ' Each view fills its tab page, and its page is the one at the same index as the view in
        ' Views. Its public Loading method is then called late-bound by name, so every view must
        ' have one. The splash bar moves up in whole steps: with 12 views, i = 0 gives 90 \ 12 = 7
        ' and i = 11 gives 90.
        For i As Integer = 0 To Views.Length - 1
            Views(i).Dock = DockStyle.Fill
            sTab.Tabs(i).Controls.Add(Views(i))
            CallByName(Views(i), "Loading", CallType.Method)
            frmSplash.SetProg((i + 1) * 90 \ Views.Length)
        Next

        ' These steps come only after every view has loaded. The alarm timer starts,
        ' PreparingFinished is set, the day view becomes the view shown and is drawn, and the
        ' splash reaches 100.
        SetPrivateGUI()
        TimerAlarm.Start()
        PreparingFinished = True
        IngDisplay = MyDisplay.NOW_DAY
        ctrDay.UpdateScreen()
        frmSplash.SetProg(100)
        ' Opacity 1 makes the form fully visible once the views are ready.
        Me.Opacity = 1
    End Sub

    ''' <summary>
    ''' Closing the window runs the same shutdown as ExitDalvaBex.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ExitDalvaBex()
    End Sub

    ''' <summary>
    ''' Makes the backup the preferences ask for on exit, closes the data file and ends the program.
    ''' </summary>
    Public Sub ExitDalvaBex()
        ' The backup form is shown without waiting for it (Show, not ShowDialog), and the
        ' preference decides whether it appears at all.
        If pf_DBBackupOnExit Then
            Dim fBackup As New frmDBBackup(False)
            fBackup.Show()
        End If
        ' The tray icon is hidden before the process ends, so it does not stay behind in the
        ' notification area.
        NotifyIcon1.Visible = False
        ' After the data file is closed, End stops the process at once, so no later form events
        ' run.
        CloseDataFile()
        End
    End Sub

    ' New items from the New button and the right-click menus: each dialog saves its item, then the
    ' view on screen is listed again.
    Private Sub ShowNewItemDialog(ByVal frm As Form)
        ' Using disposes the dialog once it closes. The screen is listed again whatever the
        ' dialog's result, even after Cancel.
        Using frm
            frm.ShowDialog()
        End Using
        UpdateList_EachScreen()
    End Sub
    ''' <summary>
    ''' These handlers are Public and also called by the right-click menus, as cmsProject_New and
    ''' cmsAction_NewAction do, so they must not depend on their sender.
    ''' </summary>
    Public Sub InboxItemToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InboxItemToolStripMenuItem.Click
        ShowNewItemDialog(New frmPopInbox(True))
    End Sub
    Public Sub NextActionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextActionToolStripMenuItem.Click
        ' The arguments choose the dialog's mode and the "NA" item type.
        ShowNewItemDialog(New frmPopAction(True, "NA", True))
    End Sub
    Public Sub ProjectToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProjectToolStripMenuItem.Click
        ShowNewItemDialog(New frmPopProject(True, False))
    End Sub
    Public Sub ContactToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContactToolStripMenuItem.Click
        ShowNewItemDialog(New frmPopContact(True))
    End Sub
    Public Sub CalendarMemoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalendarMemoToolStripMenuItem.Click
        ' The calendar memo dialog is opened with an empty string as its second argument.
        ShowNewItemDialog(New frmPopCalMemo(True, ""))
    End Sub
    Public Sub MemoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoToolStripMenuItem.Click
        ShowNewItemDialog(New frmPopNote(True))
    End Sub
    Public Sub SomedayMaybeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SomedayMaybeToolStripMenuItem.Click
        ShowNewItemDialog(New frmPopSMaybe(True))
    End Sub

    ''' <summary>
    ''' The right-click menu of the contact, note and habit lists.
    ''' </summary>
    Private Sub cmsSimple_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsSimple_New.Click, cmsSimple_Edit.Click, cmsSimple_Delete.Click
        ' New depends on the view shown: contact, reference note or habit. In any other view, New
        ' does nothing. Habits have no main-menu handler, so their dialog is opened here.
        Select Case CType(sender, ToolStripMenuItem).Name
            Case "cmsSimple_New"
                Select Case IngDisplay
                    Case MyDisplay.NOW_CONTACT
                        ContactToolStripMenuItem_Click(sender, e)
                    Case MyDisplay.NOW_REFNOTE
                        MemoToolStripMenuItem_Click(sender, e)
                    Case MyDisplay.NOW_HABIT
                        ShowNewItemDialog(New frmPopHabit(True))
                End Select
            Case "cmsSimple_Edit"
                rlvRightMenu.RListview_Base_DoubleClick(Me, e)
            Case "cmsSimple_Delete"
                rlvRightMenu.DeleteSelecetdItemInList_DB(True)
        End Select
    End Sub

End Class

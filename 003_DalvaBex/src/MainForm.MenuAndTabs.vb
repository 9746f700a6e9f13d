' Connects the main window's menu bar, toolbar buttons, processing context menu, tab strip and
' status bar to the screens and data-file routines of the application. Each tab's activation
' handler records the active screen in IngDisplay, and the context-menu and file handlers read
' that value to decide which screen to forward to or redraw. Opening and restoring a data file
' both close the current file, check the chosen file's signature, password and version, and reopen
' the current file if any check fails. The private-item toggles keep a shared flag and two menu
' pairs in step through SetPrivateGUI.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Data.OleDb

Imports System.Runtime.InteropServices
Imports JRO


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Const Define"

#End Region

#Region "Prepare Global Variables"

    'Define Forms.
    Public ctrAction As cfrmAction
    ''' <summary>
    ''' Screen objects for each tab, public so the handlers here and elsewhere can call
    ''' UpdateScreen, set ChangeCat or reach their child controls.
    ''' </summary>
    Public ctrContact As cfrmContact
    Public ctrHabit As cfrmHabit
    Public ctrInbox As cfrmInbox
    Public ctrJournal As cfrmJournal
    Public ctrMonth As cfrmMonth
    Public ctrNote As cfrmNote
    Public ctrSMaybe As cfrmSMaybe
    Public ctrWeek As cfrmWeek
    Public ctrSearch As cfrmSearch

    ''' <summary>
    ''' The split button's face toggles private items, while its drop-down holds the show and hide
    ''' items declared just below.
    ''' </summary>
    Friend WithEvents Private_ToolStripButton As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ShowPrivateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HidePrivateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sTab As Boot.UI.SimpleTabControl
    ''' <summary>
    ''' A second show and hide pair for another menu; SetPrivateGUI sets both pairs together so
    ''' their check marks always agree.
    ''' </summary>
    Friend WithEvents ShowPrivateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HidePrivateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripStatusLabel_Time As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_Date As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Items of the processing context menu, all routed to cmsProcess_Click, which tells them apart
    ''' by their Name strings.
    ''' </summary>
    Friend WithEvents cmsProcess_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess_Prcs_Planning As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess_Prcs_Action_DoNow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess_Prcs_Action_Defer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess_Prcs_Action_Delegate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess_Prcs_Ref_Note As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess_Prcs_Ref_CMemo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess_Prcs_Incubate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess_Prcs_Trash As System.Windows.Forms.ToolStripMenuItem

#End Region

#Region "Handle Events - Screen captured Mouse, Keyboard Events etc"

    'Processing Contextmenu that was selected from process menu strip.
    Private Sub cmsProcess_Click(sender As Object, e As EventArgs) Handles cmsProcess_New.Click, cmsProcess_Edit.Click, cmsProcess_Delete.Click, cmsProcess_Prcs_Planning.Click, cmsProcess_Prcs_Action_DoNow.Click, cmsProcess_Prcs_Action_Defer.Click, cmsProcess_Prcs_Action_Delegate.Click, cmsProcess_Prcs_Ref_Note.Click, cmsProcess_Prcs_Ref_CMemo.Click, cmsProcess_Prcs_Incubate.Click, cmsProcess_Prcs_Trash.Click

        ' The sender is cast so its Name can pick the action; renaming any of these menu items in
        ' the designer stops its case below from matching, and the click then does nothing.
        Dim ctl As ToolStripMenuItem
        ctl = CType(sender, ToolStripMenuItem)

        Select Case ctl.Name
            Case "cmsProcess_New"
                ' New and every workflow action are forwarded only for the Inbox and Someday/Maybe
                ' screens; on any other value of IngDisplay these cases fall through without
                ' effect.
                Select Case IngDisplay
                    Case MyDisplay.NOW_INBOX
                        ' Set new item to the Inbox.
                        InboxItemToolStripMenuItem_Click(sender, e)
                    Case MyDisplay.NOW_SM
                        ' Set new item to the Someday/Maybe.
                        SomedayMaybeToolStripMenuItem_Click(sender, e)
                End Select
            ' Edit and Delete go to rlvRightMenu whatever screen is active, reusing its
            ' double-click path to open the selected item's editor.
            Case "cmsProcess_Edit"
                ' Editing Processing.
                rlvRightMenu.RListview_Base_DoubleClick(Me, e)
            Case "cmsProcess_Delete"
                ' Delete Selecetd item in List from DB.
                rlvRightMenu.DeleteSelecetdItemInList_DB(True)
            Case "cmsProcess_Prcs_Planning"
                ' Move to Planning to Project.
                Select Case IngDisplay
                    Case MyDisplay.NOW_INBOX
                        ' Each workflow choice calls the matching button handler on the active
                        ' screen's workflow control, so the menu and the on-screen buttons run the
                        ' same code.
                        ctrInbox.Uc_WorkFlow1.btnProject_Click(sender, e)
                    Case MyDisplay.NOW_SM
                        ctrSMaybe.Uc_WorkFlow1.btnProject_Click(sender, e)
                End Select
            Case "cmsProcess_Prcs_Action_DoNow"
                ' Move to Next Action as DoNow.
                Select Case IngDisplay
                    Case MyDisplay.NOW_INBOX
                        ctrInbox.Uc_WorkFlow1.btnActDoNow_Click(sender, e)
                    Case MyDisplay.NOW_SM
                        ctrSMaybe.Uc_WorkFlow1.btnActDoNow_Click(sender, e)
                End Select
            Case "cmsProcess_Prcs_Action_Defer"
                ' Move to Next Action as Defer.
                Select Case IngDisplay
                    Case MyDisplay.NOW_INBOX
                        ctrInbox.Uc_WorkFlow1.btnActReminder_Click(sender, e)
                    Case MyDisplay.NOW_SM
                        ctrSMaybe.Uc_WorkFlow1.btnActReminder_Click(sender, e)
                End Select
            Case "cmsProcess_Prcs_Action_Delegate"
                ' Move to Next Action as Delegate.
                Select Case IngDisplay
                    Case MyDisplay.NOW_INBOX
                        ctrInbox.Uc_WorkFlow1.btnActDelegate_Click(sender, e)
                    Case MyDisplay.NOW_SM
                        ctrSMaybe.Uc_WorkFlow1.btnActDelegate_Click(sender, e)
                End Select
            Case "cmsProcess_Prcs_Ref_Note"
                ' Move to Reference Note.
                Select Case IngDisplay
                    Case MyDisplay.NOW_INBOX
                        ctrInbox.Uc_WorkFlow1.btnRefNote_Click(sender, e)
                    Case MyDisplay.NOW_SM
                        ctrSMaybe.Uc_WorkFlow1.btnRefNote_Click(sender, e)
                End Select
            Case "cmsProcess_Prcs_Ref_CMemo"
                ' Move to Contact Memo.
                Select Case IngDisplay
                    Case MyDisplay.NOW_INBOX
                        ctrInbox.Uc_WorkFlow1.btnCMemo_Click(sender, e)
                    Case MyDisplay.NOW_SM
                        ctrSMaybe.Uc_WorkFlow1.btnCMemo_Click(sender, e)
                End Select
            Case "cmsProcess_Prcs_Incubate"
                ' Move to Someday/Maybe.
                Select Case IngDisplay
                    Case MyDisplay.NOW_INBOX
                        ctrInbox.Uc_WorkFlow1.btnSM_Click(sender, e)
                    Case MyDisplay.NOW_SM
                        ctrSMaybe.Uc_WorkFlow1.btnSM_Click(sender, e)
                End Select
            Case "cmsProcess_Prcs_Trash"
                ' Move to Trashbox.
                Select Case IngDisplay
                    Case MyDisplay.NOW_INBOX
                        ctrInbox.Uc_WorkFlow1.btnTrash_Click(sender, e)
                    Case MyDisplay.NOW_SM
                        ctrSMaybe.Uc_WorkFlow1.btnTrash_Click(sender, e)
                End Select

        End Select

    End Sub

#Region "Tab Selected Event"
    ''' <summary>
    ''' Every tab handler sets IngDisplay before refreshing, because cmsProcess_Click and the redraw
    ''' step after opening a file route by that value.
    ''' </summary>
    Private Sub stAction_ActivatedTab(sender As Object, e As EventArgs) Handles stAction.ActivatedTab
        IngDisplay = MyDisplay.NOW_ACTION
        ctrAction.rlstAction.Focus()
        ctrAction.UpdateScreen()
    End Sub
    Private Sub stContact_ActivatedTab(sender As Object, e As EventArgs) Handles stContact.ActivatedTab
        IngDisplay = MyDisplay.NOW_CONTACT
        ctrContact.txtFilter.Focus()
        ctrContact.UpdateScreen()
    End Sub
    ''' <summary>
    ''' The Day screen is refreshed only once PreparingFinished is set, so an activation before then
    ''' only records the display.
    ''' </summary>
    Private Sub stDay_ActivatedTab(sender As Object, e As EventArgs) Handles stDay.ActivatedTab
        IngDisplay = MyDisplay.NOW_DAY
        If PreparingFinished Then
            ctrDay.UpdateScreen()
        End If
    End Sub
    Private Sub stHabit_ActivatedTab(sender As Object, e As EventArgs) Handles stHabit.ActivatedTab
        IngDisplay = MyDisplay.NOW_HABIT
        ctrHabit.UpdateScreen()
    End Sub
    Private Sub stInbox_ActivatedTab(sender As Object, e As EventArgs) Handles stInbox.ActivatedTab
        IngDisplay = MyDisplay.NOW_INBOX
        ctrInbox.txtCollect.Focus()
        ctrInbox.UpdateScreen()
    End Sub
    Private Sub stJournal_ActivatedTab(sender As Object, e As EventArgs) Handles stJournal.ActivatedTab
        IngDisplay = MyDisplay.NOW_JOURNAL
        ctrJournal.UpdateScreen()
    End Sub
    Private Sub stMonth_ActivatedTab(sender As Object, e As EventArgs) Handles stMonth.ActivatedTab
        IngDisplay = MyDisplay.NOW_MONTH
        ctrMonth.UpdateScreen()
    End Sub
    Private Sub stNote_ActivatedTab(sender As Object, e As EventArgs) Handles stNote.ActivatedTab
        IngDisplay = MyDisplay.NOW_REFNOTE
        ctrNote.txtFilter.Focus()
        ctrNote.UpdateScreen()
    End Sub
    Private Sub stProject_ActivatedTab(sender As Object, e As EventArgs) Handles stProject.ActivatedTab
        IngDisplay = MyDisplay.NOW_PROJECT
        ctrProject.UpdateScreen()
    End Sub
    ''' <summary>
    ''' The Search tab only records the display and focuses the find box; unlike the other tabs it
    ''' is not refreshed on activation.
    ''' </summary>
    Private Sub stSearch_ActivatedTab(sender As Object, e As EventArgs) Handles stSearch.ActivatedTab
        IngDisplay = MyDisplay.NOW_SEARCH
        ctrSearch.txtFind.Focus()
    End Sub
    Private Sub stSMaybe_ActivatedTab(sender As Object, e As EventArgs) Handles stSMaybe.ActivatedTab
        IngDisplay = MyDisplay.NOW_SM
        ctrSMaybe.UpdateScreen()
    End Sub
    Private Sub stWeek_ActivatedTab(sender As Object, e As EventArgs) Handles stWeek.ActivatedTab
        IngDisplay = MyDisplay.NOW_WEEK
        ctrWeek.UpdateScreen()
    End Sub
#End Region

#End Region

#Region "Menu Strip Event"

    ''' <summary>
    ''' Switches to another data file: asks for a .gmd file, closes the current one, validates the
    ''' new file and either reopens the previous file or adopts the new one.
    ''' </summary>
    Private Sub OpenDatabaseToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles OpenDatabaseToolStripMenuItem.Click
        Dim cDBI As DBInfo
        Dim myFileDlg As New OpenFileDialog
        Dim mStrFile As String, mStrFileName As String

        With myFileDlg
            .Filter = "DalvaBex Database (*.gmd) | *.gmd"
            .FilterIndex = 1
            ' The dialog starts in the folder of the data file currently in use.
            .InitialDirectory = p_DB_FilePath
            .Title = strLng_Menu(8) '  "Open Data File(.gmd)"
        End With

        Try
            If myFileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                mStrFile = myFileDlg.FileName
            Else
                Exit Sub
            End If
        Catch ex As Exception
            ' Only an exception thrown while showing the dialog lands here; a cancel leaves
            ' through the Else branch above without touching the open file.
            MsgError("Can't Load the File")
            Exit Sub
        End Try

        mStrFile = myFileDlg.FileName
        mStrFileName = Path.GetFileName(myFileDlg.FileName)
        Dim mstrCurPath = Path.GetDirectoryName(myFileDlg.FileName)

        ' DB File Sequrity Check
        Call CloseDataFile()
        cDBI = CheckDBInfo(mStrFile)
        ' CheckDBInfo reports a file that is not a data file of this program by setting DBVer to
        ' this marker string, so it must be tested before DBVer is parsed as a number.
        If cDBI.DBVer = "NOT_LMDATA" Then
            ' No Dalvabex Data File
            MsgError(strLng_Message(41).Replace("%s", mStrFile)) ' "The file is no Dalvabex data file.%s")
            ' p_DB_FilePath, p_DB_FileName and p_DB_FileFullName are still unchanged at this
            ' point, so this OpenDataFile call comes before the switch to the new file.
            OpenDataFile()
            Exit Sub
        End If

        ' Password Check
        If cDBI.AskPassword Then
            ' The password prompt is shown only when the file asks for one; a failed or cancelled
            ' check reopens the current file and leaves.
            If Not cMyMethod.GetData.CheckPassword(cDBI.DBPassword, cDBI.DBPassHint, strLng_Message(30), mStrFile) Then
                OpenDataFile()
                Exit Sub
            End If
        End If

        ' Version Check.
        If CDbl(cDBI.DBVer.Trim) > CDbl(CURRENT_DB_VERSION) Then
            ' If db is hight version, then Lifemanger is must upgraded.
            MsgError("Cannot open the data file." & vbNewLine & mStrFile & vbNewLine & vbNewLine & "Please upgrade the DalvaBex.")
            ' The versions must be equal to go on: with a current version of 3, a file at 4 stops
            ' here, a file at 2 stops in the branch below after its notice, and only a file at 3
            ' reaches the assignments further down.
            OpenDataFile()
            Exit Sub
        ElseIf CDbl(cDBI.DBVer.Trim) < CDbl(CURRENT_DB_VERSION) Then
            ' File is need to upgrade.
            MsgNotice(strLng_Message(54)) ' "The data file is older format. It will be updated with this opening.")
            OpenDataFile()
            Exit Sub
        End If

        ' The globals change only after every check has passed, so each failure path above works
        ' with the previous file's values.
        p_DB_FilePath = mstrCurPath
        p_DB_FileName = mStrFileName
        p_DB_FileFullName = mStrFile

        ' Save information to Preference File.
        Call PutIniFileString("SYSTEM", "DBFilePath", mstrCurPath, p_PrefFile)
        Call PutIniFileString("SYSTEM", "DBFileName", mStrFileName, p_PrefFile)

        ' The file is opened again, and then its stored preferences and the language-dependent
        ' category names are loaded, before any screen is redrawn.
        Call OpenDataFile()
        cMyMethod.GetData.GetPreferenceFromDB()
        cMyMethod.Setting.UpdateCategoryNameByLanguage()

        ' Prepare screen at Next time.
        ctrDay.ChangeCat = True
        ctrAction.ChangeCat = True
        ctrContact.ChangeCat = True
        ctrMonth.ChangeCat = True
        ctrNote.ChangeCat = True
        ctrProject.ChangeCat = True
        ctrSMaybe.ChangeCat = True
        ctrWeek.ChangeCat = True

        ' Redraw Current List.
        Select Case IngDisplay
            Case ctrDay.cNoW, _
                 ctrWeek.cNoW, _
                 ctrMonth.cNoW, _
                 ctrAction.cNoW, _
                 ctrProject.cNoW, _
                 ctrContact.cNoW, _
                 ctrJournal.cNoW, _
                 ctrNote.cNoW, _
                 ctrInbox.cNoW, _
                 ctrSMaybe.cNoW
                UpdateList_EachScreen()
        End Select

        ' The window title is rebuilt to end with the name of the file just opened.
        Me.Text = "DalvaBex II 2.14 Beta" & " (" & p_DB_FileName & ")"
    End Sub
    Private Sub BlankDBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BlankDBToolStripMenuItem.Click
        Dim frmNewDB As New frmCreateNewDB
        frmNewDB.ShowDialog()
    End Sub
    Private Sub DBInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DBInfoToolStripMenuItem.Click, DBInfo_ToolStripButton.Click
        Dim fDBInfo As New frmDBINFO
        fDBInfo.ShowDialog()
    End Sub
    Private Sub BackupDBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupDBToolStripMenuItem.Click, Backup_ToolStripButton.Click
        Dim cbackup As New frmDBBackup(True)
        cbackup.ShowDialog()
    End Sub

    ''' <summary>
    ''' Replaces the current data file with a chosen .gbk backup, after keeping a timestamped copy
    ''' of the file being replaced.
    ''' </summary>
    Private Sub RestoreDBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestoreDBToolStripMenuItem.Click, Restore_ToolStripButton.Click
        Dim mStrFileBK As String
        Dim myFileDlg As New OpenFileDialog
        With myFileDlg
            .Filter = "DalvaBex Backup Database (*.gbk) | *.gbk"
            .FilterIndex = 1
            ' When the backup folder does not exist, the dialog starts in My Documents.
            If Not My.Computer.FileSystem.DirectoryExists(pf_DBBackupPath) Then
                .InitialDirectory = p_MyDocPath
            Else
                .InitialDirectory = pf_DBBackupPath
            End If
            .Title = strLng_General(67) '  "Restore DB File"
        End With

        Try
            If myFileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                mStrFileBK = myFileDlg.FileName
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgError("Can't Load the Backup File")
            Exit Sub
        End Try

        ' The confirmation shows the backup's file name and creation date and time, and nothing is
        ' closed or copied unless the user accepts.
        If MsgQuestion(strLng_Menu(7) & ": " & My.Computer.FileSystem.GetFileInfo(mStrFileBK).Name & vbNewLine & strLng_General(68) & ": " & My.Computer.FileSystem.GetFileInfo(mStrFileBK).CreationTime.ToLongDateString & " " & My.Computer.FileSystem.GetFileInfo(mStrFileBK).CreationTime.ToLongTimeString & vbNewLine & vbNewLine & strLng_Message(39)) Then

            Dim cDBI As DBInfo
            Dim mStrFileCp As String
            ' The current file is closed first, so neither copy below runs against an open data
            ' file.
            Call CloseDataFile()

            ' DB File Sequrity Check
            cDBI = CheckDBInfo(mStrFileBK)
            ' The safety copy goes next to the current file: for life.gmd it is named
            ' Copy_life_BeforeRestore_ followed by a fourteen-digit yyyyMMddHHmmss stamp, and it
            ' has no extension because Replace removes ".gmd".
            mStrFileCp = p_DB_FilePath & "\Copy_" & p_DB_FileName.Replace(".gmd", "") & "_BeforeRestore_" & Format(Now(), "yyyyMMddHHmmss")

            ' The backup gets the same signature, password and version checks as a file opened
            ' from the menu; each failure reopens the current file, which has not yet been
            ' overwritten.
            If cDBI.DBVer = "NOT_LMDATA" Then
                ' No Dalvabex Data File
                MsgError(strLng_Message(41).Replace("%s", mStrFileBK)) ' "The file is no Dalvabex data file.%s")
                OpenDataFile()
                Exit Sub
            End If

            ' Password Check
            If cDBI.AskPassword Then
                If Not cMyMethod.GetData.CheckPassword(cDBI.DBPassword, cDBI.DBPassHint, strLng_Message(30), mStrFileBK) Then
                    OpenDataFile()
                    Exit Sub
                End If
            End If

            ' Version Check.
            If CDbl(cDBI.DBVer.Trim) > CDbl(CURRENT_DB_VERSION) Then
                ' If db is hight version, then Lifemanger is must upgraded.
                MsgError("Cannot open the data file." & vbNewLine & mStrFileBK & vbNewLine & vbNewLine & "Please upgrade the DalvaBex.")
                OpenDataFile()
                Exit Sub
            ElseIf CDbl(cDBI.DBVer.Trim) < CDbl(CURRENT_DB_VERSION) Then
                ' File is need to upgrade.
                MsgNotice(strLng_Message(54)) ' "The data file is older format. It will be updated with this opening.")
                OpenDataFile()
                Exit Sub
            End If

            ' The order matters: the current file is copied aside first, and only then is it
            ' overwritten by the backup, with overwrite set to True on both copies.
            My.Computer.FileSystem.CopyFile(p_DB_FileFullName, mStrFileCp, True)
            My.Computer.FileSystem.CopyFile(mStrFileBK, p_DB_FileFullName, True)

            ' Reopening, reloading preferences, flagging categories and redrawing follow the same
            ' steps as opening a file from the menu.
            Call OpenDataFile()
            cMyMethod.GetData.GetPreferenceFromDB()
            cMyMethod.Setting.UpdateCategoryNameByLanguage()

            ' Prepare screen at Next time.
            ctrDay.ChangeCat = True
            ctrAction.ChangeCat = True
            ctrContact.ChangeCat = True
            ctrMonth.ChangeCat = True
            ctrNote.ChangeCat = True
            ctrProject.ChangeCat = True
            ctrSMaybe.ChangeCat = True
            ctrWeek.ChangeCat = True

            ' Redraw Current List.
            Select Case IngDisplay
                Case ctrDay.cNoW, _
                     ctrWeek.cNoW, _
                     ctrMonth.cNoW, _
                     ctrAction.cNoW, _
                     ctrProject.cNoW, _
                     ctrContact.cNoW, _
                     ctrJournal.cNoW, _
                     ctrNote.cNoW, _
                     ctrInbox.cNoW, _
                     ctrSMaybe.cNoW
                    UpdateList_EachScreen()
            End Select

            MsgNotice(strLng_Message(40)) ' "The new data file will be opened from next launching.")

        End If
    End Sub

    Private Sub ContactImportExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContactImportExportToolStripMenuItem.Click

    End Sub

    Private Sub CSVFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CSVFileToolStripMenuItem.Click

    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click

    End Sub
    ''' <summary>
    ''' Focus is moved to the menu strip before exiting, so the control that had focus loses it
    ''' before ExitDalvaBex runs.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        'Ending Program
        MenuStrip1.Focus()
        ExitDalvaBex()
    End Sub

    ''' <summary>
    ''' The menu items select tabs by fixed position, and the order is not the menu order: Project
    ''' is index 3, Next Action is 4 and Search is 11, so reordering the tab strip means updating
    ''' every index here.
    ''' </summary>
    Private Sub DayViewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DayViewToolStripMenuItem.Click
        sTab.SelectedIndex() = 0
    End Sub

    Private Sub WeekViewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeekViewToolStripMenuItem.Click
        sTab.SelectedIndex() = 1
    End Sub

    Private Sub MonthViewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonthViewToolStripMenuItem.Click
        sTab.SelectedIndex() = 2
    End Sub

    Private Sub NextActionListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NextActionListToolStripMenuItem.Click
        sTab.SelectedIndex() = 4
    End Sub

    Private Sub ProjectListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProjectListToolStripMenuItem.Click
        sTab.SelectedIndex() = 3
    End Sub

    Private Sub ContactListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContactListToolStripMenuItem.Click
        sTab.SelectedIndex() = 5
    End Sub

    Private Sub JournalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JournalToolStripMenuItem.Click
        sTab.SelectedIndex() = 6
    End Sub

    Private Sub HabitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HabitToolStripMenuItem.Click
        sTab.SelectedIndex() = 7
    End Sub

    Private Sub RefeerenceNoteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefeerenceNoteToolStripMenuItem.Click
        sTab.SelectedIndex() = 8
    End Sub

    Private Sub InboxListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InboxListToolStripMenuItem.Click
        sTab.SelectedIndex() = 9
    End Sub

    Private Sub SomedayMaybeListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SomedayMaybeListToolStripMenuItem.Click
        sTab.SelectedIndex() = 10
    End Sub

    Private Sub AnniversaryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnniversaryToolStripMenuItem.Click, SDay_ToolStripButton.Click
        Dim fs As New frmPopSDay
        fs.ShowDialog()
    End Sub

    Private Sub CategoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CategoryToolStripMenuItem.Click, Cat_ToolStripButton.Click
        ' The category dialog is opened with the "GE" argument from both the menu and the toolbar.
        Dim fs As New frmPopCategory("GE")
        fs.ShowDialog()
    End Sub

    Private Sub TemplateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TemplateToolStripMenuItem.Click, Template_ToolStripButton.Click
        Dim fs As New frmPopTempChkList
        fs.ShowDialog()
    End Sub
    Private Sub ChangePasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        Dim fs As New frmSetPass
        fs.ShowDialog()
    End Sub

    Private Sub FindToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FindToolStripMenuItem.Click, Search_ToolStripButton.Click
        sTab.SelectedIndex() = 11
    End Sub

    Private Sub InstallToUSBDriveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstallToUSBDriveToolStripMenuItem.Click

    End Sub

    Private Sub LanguageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LanguageToolStripMenuItem.Click
        Dim cfrmSelectLang As New frmSelectLang

        ' Cancel only disposes the dialog; when the dialog ends any other way, the language file
        ' in use is compared with the path built from the preference entry, whose default is
        ' English(US).lng.
        If cfrmSelectLang.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            ' Canceled Change Language
            cfrmSelectLang.Dispose()
        ElseIf Not (p_LngFile = Application.StartupPath & "\language\" & GetIniFileString("SYSTEM", "LngFileName", "English(US).lng", p_PrefFile)) Then
            ' When language file was changed. Exit DalvaBex.
            MsgNotice(strLng_Message(18)) ' "Complete changing the Language File." & vbNewLine & "Start DalvaBex again when you close this notice.")
            ' A different language file ends the program, so the new strings are loaded at the
            ' next start; picking the same file leaves everything as it is.
            ExitDalvaBex()
        End If
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click, Pref_ToolStripButton.Click
        ' As on Exit, focus leaves the current control before the preferences dialog opens.
        MenuStrip1.Focus()
        Dim fs As New FrmPref
        fs.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clicking the button face toggles private items: showing them needs the stored password,
    ''' while hiding them needs no check.
    ''' </summary>
    Private Sub Private_ToolStripSplitButton_ButtonClick(sender As Object, e As EventArgs) Handles Private_ToolStripButton.ButtonClick

        If p_HidePrivateCurrent Then
            ' An empty string is passed where the file checks pass a path, because this check is
            ' made against the database already open through pf_MyDBInfo.
            If cMyMethod.GetData.CheckPassword(pf_MyDBInfo.DBPassword, pf_MyDBInfo.DBPassHint, strLng_Message(30), "") Then
                p_HidePrivateCurrent = False
            Else
                ' A failed password leaves the flag, the GUI and the list unchanged.
                Exit Sub
            End If
        Else
            p_HidePrivateCurrent = True
        End If

        ' The flag is set before SetPrivateGUI and the redraw, because both read
        ' p_HidePrivateCurrent.
        SetPrivateGUI()
        ' Redraw Current List.
        UpdateList_EachScreen()

    End Sub

    ''' <summary>
    ''' Both show items share this handler, and nothing changes unless the password check succeeds.
    ''' </summary>
    Private Sub ShowPrivateItem(sender As Object, e As EventArgs) Handles ShowPrivateToolStripMenuItem.Click, ShowPrivateToolStripMenuItem1.Click

        If cMyMethod.GetData.CheckPassword(pf_MyDBInfo.DBPassword, pf_MyDBInfo.DBPassHint, strLng_Message(30), "") Then
            p_HidePrivateCurrent = False
            SetPrivateGUI()
            ' Redraw Current List.
            UpdateList_EachScreen()
        End If

    End Sub

    ''' <summary>
    ''' Hiding needs no password and always sets the flag, updates the menus and redraws the list.
    ''' </summary>
    Private Sub HidePrivateItem(sender As Object, e As EventArgs) Handles HidePrivateToolStripMenuItem.Click, HidePrivateToolStripMenuItem1.Click

        p_HidePrivateCurrent = True
        SetPrivateGUI()
        ' Redraw Current List.
        UpdateList_EachScreen()

    End Sub

    Private Sub ContentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContentsToolStripMenuItem.Click

    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click

        System.Diagnostics.Process.Start("http://homepage.example")

    End Sub
    Private Sub AboutDalvaBexToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutDalvaBexToolStripMenuItem.Click
        Dim fs As New frmAbout
        fs.ShowDialog()
    End Sub

#End Region
    ''' <summary>
    ''' Makes both menu pairs, the lock image and the search screen's journal checkbox match
    ''' p_HidePrivateCurrent, so that flag stays the only value the others follow.
    ''' </summary>
    Public Sub SetPrivateGUI()

        If p_HidePrivateCurrent Then
            ShowPrivateToolStripMenuItem1.Checked = False
            ShowPrivateToolStripMenuItem.Checked = False
            HidePrivateToolStripMenuItem1.Checked = True
            HidePrivateToolStripMenuItem.Checked = True
            Private_ToolStripButton.Image = My.Resources.LockOn
            ' Journal search is disabled while private items are hidden, and re-enabled when they
            ' are shown.
            ctrSearch.chkJournal.Enabled = False
        Else
            ShowPrivateToolStripMenuItem1.Checked = True
            ShowPrivateToolStripMenuItem.Checked = True
            HidePrivateToolStripMenuItem1.Checked = False
            HidePrivateToolStripMenuItem.Checked = False
            Private_ToolStripButton.Image = My.Resources.LockOff
            ctrSearch.chkJournal.Enabled = True
        End If

    End Sub

    ' Setting for Timer
    Private Sub TimerAlarm_Tick(sender As Object, e As EventArgs) Handles TimerAlarm.Tick
        ' On each tick the status bar's date and time are redrawn from Now, using the date and
        ' time formats from the settings, so the display changes when those settings change.
        ToolStripStatusLabel_Date.Text = Now.ToString(cMyMethod.Setting.GetDateFormat(DateFormat.JST))
        ToolStripStatusLabel_Time.Text = Now.ToString(cMyMethod.Setting.GetDateFormat(DateFormat.T))
    End Sub

    Private Sub ToolStripStatusLabel4_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel4.Click
        ' The status label opens the home page only when it holds non-blank text, so clicking it
        ' while it is empty does nothing.
        If ToolStripStatusLabel4.Text.Trim <> "" Then
            Process.Start("http://homepage.example")
        End If
    End Sub

End Class

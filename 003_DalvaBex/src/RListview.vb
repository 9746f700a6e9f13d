' Extends RichListView into a list whose rows are each identified by the text of their first
' sub-item: a two-letter type code followed by a record number. Clicks, arrow keys and check-box
' changes copy that key into mSelectedItemTypeNo, load the matching record into a shared per-type
' object (mContact, mAction, mProject and so on) through Set_m_Data, and raise
' NeedToUpdateDetails. A right-click configures one of the context menu strips owned by MainForm
' to fit CMenuType and the current selection, then shows it. Double-click or Enter opens a modal
' edit form whose RetunResult event returns to ReturnProcess, which either refreshes the lists or
' deletes the selected rows. DeleteSelecetdItemInList_DB removes the records and the rows, then
' reselects a nearby row so that the key and the loaded record stay in step.
Imports RicherComponents.Controls.RichListViewNS
Imports System.Drawing.Drawing2D
Public Class RListview : Inherits RichListView
#Region " **VIEW List Control Base Code** "

    ''' <summary>
    ''' Raised whenever the selected row or its loaded record may have changed: after a click, an Up
    ''' or Down key, a check change, a deletion, an empty listing, or the first-row and found-row
    ''' paths of SelectRowAfterListing.
    ''' </summary>
    Public Event NeedToUpdateDetails()
    ''' <summary>
    ''' Raised only from KeyDown, when Escape is pressed.
    ''' </summary>
    Public Event ESCEvent()
    ''' <summary>
    ''' Raised on right mouse-up before the Select Case reads CMenuType, so a handler that changes
    ''' CMenuType changes which menu is built and shown.
    ''' </summary>
    Public Event MouseRClick(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Raised last in the ItemCheck handler, after NeedToUpdateDetails and after the action record
    ''' has been saved.
    ''' </summary>
    Public Event ActionCheckChanged()
    ''' <summary>
    ''' Raised by ReturnProcess after an add or edit when mShowPrjLinkOnActEdit is False; otherwise
    ''' UpdateList_EachScreen runs instead.
    ''' </summary>
    Public Event RefreshOutliner()
    ''' <summary>
    ''' Raised as the final step of DeleteSelecetdItemInList_DB, but not when that method exits
    ''' early on an HD row, an empty selection or a declined confirmation.
    ''' </summary>
    Public Event ItemDeleted()
    ''' <summary>
    ''' The menu items belong to MainForm and are shared by every list, so each right-click sets
    ''' their Visible, Enabled and Checked states again for this list. It then assigns one strip to
    ''' ContextMenuStrip and shows it.
    ''' </summary>
    Private Sub RListview_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.Focus()
            ' Stores this control in the shared rlvRightMenu field before any menu is configured
            ' or shown.
            rlvRightMenu = Me
            RaiseEvent MouseRClick(Me, e)
            Select Case CMenuType
                ' Both types use cmsAction. The only difference between them is the visibility of
                ' NewCMemo, which is set further down.
                Case ContextMenuType.ActionOnly, ContextMenuType.Action_CMemo
                    MainForm.cmsAction_GotoProject.Visible = True
                    MainForm.cmsAction_Change2TodayDue.Visible = True
                    MainForm.ToolStripMenuItem3.Visible = True
                    MainForm.ToolStripMenuItem4.Visible = True
                    ' There are three cases: an empty list, exactly one selected row, and items
                    ' with zero or several rows selected. In the last case Delete and
                    ' Change2TodayDue stay enabled, but Edit and GotoProject do not.
                    If Me.Items.Count > 0 Then
                        If Me.SelectedItems.Count = 1 Then
                            MainForm.cmsAction_NewAction.Enabled = True
                            MainForm.cmsAction_NewCMemo.Enabled = True

                            ' GotoProject is enabled only for NA or WF rows whose column 10 holds
                            ' a non-zero integer. For example, a row keyed "NA7" with "0" in
                            ' column 10 disables it, and any other type code disables it too.
                            ' Column 10 must parse with CInt.
                            If Me.SelectedItems(0).SubItems(0).Text.Substring(0, 2) = "NA" Or _
                            Me.SelectedItems(0).SubItems(0).Text.Substring(0, 2) = "WF" Then
                                If CInt(Me.SelectedItems(0).SubItems(10).Text) = 0 Then 'PrNo = 0
                                    MainForm.cmsAction_GotoProject.Enabled = False
                                Else
                                    MainForm.cmsAction_GotoProject.Enabled = True
                                End If
                            Else
                                MainForm.cmsAction_GotoProject.Enabled = False
                            End If
                            ' Only NA, WF, CM and SM rows can be edited, deleted or moved to
                            ' today. A row keyed, for example, "PR5" disables all three.
                            Select Case Me.SelectedItems(0).SubItems(0).Text.Substring(0, 2)
                                Case "NA", "WF", "CM", "SM"
                                    MainForm.cmsAction_Change2TodayDue.Enabled = True
                                    MainForm.cmsAction_Edit.Enabled = True
                                    MainForm.cmsAction_Delete.Enabled = True

                                Case Else
                                    MainForm.cmsAction_Change2TodayDue.Enabled = False
                                    MainForm.cmsAction_Edit.Enabled = False
                                    MainForm.cmsAction_Delete.Enabled = False
                            End Select
                        Else
                            MainForm.cmsAction_NewAction.Enabled = True
                            MainForm.cmsAction_NewCMemo.Enabled = True
                            MainForm.cmsAction_Edit.Enabled = False
                            MainForm.cmsAction_Delete.Enabled = True
                            MainForm.cmsAction_GotoProject.Enabled = False
                            MainForm.cmsAction_Change2TodayDue.Enabled = True
                        End If
                    Else
                        MainForm.cmsAction_NewAction.Enabled = True
                        MainForm.cmsAction_NewCMemo.Enabled = True
                        MainForm.cmsAction_Edit.Enabled = False
                        MainForm.cmsAction_Delete.Enabled = False
                        MainForm.cmsAction_GotoProject.Enabled = False
                        MainForm.cmsAction_Change2TodayDue.Enabled = False
                    End If
                    ' The same cmsAction strip serves both types, so NewCMemo has to be shown or
                    ' hidden on every right-click.
                    If CMenuType = ContextMenuType.ActionOnly Then
                        MainForm.cmsAction_NewCMemo.Visible = False
                    Else
                        MainForm.cmsAction_NewCMemo.Visible = True
                    End If
                    ' This overrides the Visible values set at the top of this case. In the
                    ' NOW_PROJECT display, GotoProject and ToolStripMenuItem3 are hidden together.
                    If IngDisplay = MyDisplay.NOW_PROJECT Then
                        MainForm.cmsAction_GotoProject.Visible = False
                        MainForm.ToolStripMenuItem3.Visible = False
                    Else
                        MainForm.cmsAction_GotoProject.Visible = True
                        MainForm.ToolStripMenuItem3.Visible = True
                    End If
                    Me.ContextMenuStrip = MainForm.cmsAction

                ' The calendar variant hides four action-only items. With exactly one selected
                ' row, it disables Edit and Delete only for rows whose code is "SD".
                Case ContextMenuType.MonthCal
                    MainForm.cmsAction_GotoProject.Visible = False
                    MainForm.cmsAction_Change2TodayDue.Visible = False
                    MainForm.ToolStripMenuItem3.Visible = False
                    MainForm.ToolStripMenuItem4.Visible = False
                    If Me.Items.Count > 0 Then
                        If Me.SelectedItems.Count = 1 Then
                            If Not Me.SelectedItems(0).SubItems(0).Text.Substring(0, 2) = "SD" Then
                                MainForm.cmsAction_NewAction.Enabled = True
                                MainForm.cmsAction_NewCMemo.Enabled = True
                                MainForm.cmsAction_Edit.Enabled = True
                                MainForm.cmsAction_Delete.Enabled = True
                            Else
                                MainForm.cmsAction_NewAction.Enabled = True
                                MainForm.cmsAction_NewCMemo.Enabled = True
                                MainForm.cmsAction_Edit.Enabled = False
                                MainForm.cmsAction_Delete.Enabled = False
                            End If
                        Else
                            MainForm.cmsAction_NewAction.Enabled = True
                            MainForm.cmsAction_NewCMemo.Enabled = True
                            MainForm.cmsAction_Edit.Enabled = False
                            MainForm.cmsAction_Delete.Enabled = False
                        End If
                    Else
                        MainForm.cmsAction_NewAction.Enabled = True
                        MainForm.cmsAction_NewCMemo.Enabled = True
                        MainForm.cmsAction_Edit.Enabled = False
                        MainForm.cmsAction_Delete.Enabled = False
                    End If
                    Me.ContextMenuStrip = MainForm.cmsAction
                ' These three list types share cmsSimple. Edit needs exactly one selected row,
                ' while Delete only needs at least one.
                Case ContextMenuType.Contact, ContextMenuType.Note, ContextMenuType.Habit
                    If Me.Items.Count > 0 Then
                        If Me.SelectedItems.Count = 1 Then
                            MainForm.cmsSimple_New.Enabled = True
                            MainForm.cmsSimple_Edit.Enabled = True
                            MainForm.cmsSimple_Delete.Enabled = True
                        Else
                            MainForm.cmsSimple_New.Enabled = True
                            MainForm.cmsSimple_Edit.Enabled = False
                            MainForm.cmsSimple_Delete.Enabled = True
                        End If
                    Else
                        MainForm.cmsSimple_New.Enabled = True
                        MainForm.cmsSimple_Edit.Enabled = False
                        MainForm.cmsSimple_Delete.Enabled = False
                    End If
                    Me.ContextMenuStrip = MainForm.cmsSimple
                ' All four status check marks are cleared first, so at most one of them ends up
                ' checked, taken from the single selected row.
                Case ContextMenuType.Project
                    If Me.Items.Count > 0 Then
                        MainForm.cmsProject_Progress.Checked = False
                        MainForm.cmsProject_Waiting.Checked = False
                        MainForm.cmsProject_Reserved.Checked = False
                        MainForm.cmsProject_Completed.Checked = False
                        ' NOW_DAY hides the copy item and ToolStripMenuItem8, and NOW_PROJECT
                        ' shows them. Any other display leaves their visibility as the previous
                        ' right-click set it.
                        If IngDisplay = MyDisplay.NOW_DAY Then
                            MainForm.ToolStripMenuItem8.Visible = False
                            MainForm.cmsProject_CreateCopy.Visible = False
                        ElseIf IngDisplay = MyDisplay.NOW_PROJECT Then
                            MainForm.ToolStripMenuItem8.Visible = True
                            MainForm.cmsProject_CreateCopy.Visible = True
                        Else

                        End If
                        If Me.SelectedItems.Count = 1 Then
                            ' Column 9 must hold an integer. A value that matches none of the four
                            ' ProjectStatus members leaves every status unchecked.
                            Select Case CInt(Me.SelectedItems(0).SubItems(9).Text)
                                Case [ProgressStatus].ProjectStatus.Progress
                                    MainForm.cmsProject_Progress.Checked = True
                                Case [ProgressStatus].ProjectStatus.Waiting
                                    MainForm.cmsProject_Waiting.Checked = True
                                Case [ProgressStatus].ProjectStatus.Reserved
                                    MainForm.cmsProject_Reserved.Checked = True
                                Case [ProgressStatus].ProjectStatus.Complete
                                    MainForm.cmsProject_Completed.Checked = True
                                Case Else
                            End Select

                            MainForm.cmsProject_New.Enabled = True
                            MainForm.cmsProject_Edit.Enabled = True
                            MainForm.cmsProject_Delete.Enabled = True
                            MainForm.cmsProject_Progress.Enabled = True
                            MainForm.cmsProject_Waiting.Enabled = True
                            MainForm.cmsProject_Reserved.Enabled = True
                            MainForm.cmsProject_Completed.Enabled = True
                            MainForm.cmsProject_CreateCopy.Enabled = True
                            MainForm.cmsProject_SetColor.Enabled = True
                        Else
                            MainForm.cmsProject_New.Enabled = True
                            MainForm.cmsProject_Edit.Enabled = False
                            MainForm.cmsProject_Delete.Enabled = True
                            MainForm.cmsProject_Progress.Enabled = True
                            MainForm.cmsProject_Waiting.Enabled = True
                            MainForm.cmsProject_Reserved.Enabled = True
                            MainForm.cmsProject_Completed.Enabled = True
                            MainForm.cmsProject_CreateCopy.Enabled = False
                            MainForm.cmsProject_SetColor.Enabled = False
                        End If
                    Else
                        MainForm.cmsProject_New.Enabled = True
                        MainForm.cmsProject_Edit.Enabled = False
                        MainForm.cmsProject_Delete.Enabled = False
                        MainForm.cmsProject_Progress.Enabled = False
                        MainForm.cmsProject_Waiting.Enabled = False
                        MainForm.cmsProject_Reserved.Enabled = False
                        MainForm.cmsProject_Completed.Enabled = False
                        MainForm.cmsProject_CreateCopy.Enabled = False
                        MainForm.cmsProject_SetColor.Enabled = False
                        MainForm.cmsProject_Progress.Checked = False
                        MainForm.cmsProject_Waiting.Checked = False
                        MainForm.cmsProject_Reserved.Checked = False
                        MainForm.cmsProject_Completed.Checked = False
                    End If
                    Me.ContextMenuStrip = MainForm.cmsProject
                ' Inbox and SMaybe share cmsProcess, and Incubate is hidden only for SMaybe.
                ' Processing and editing need exactly one selected row.
                Case ContextMenuType.SMaybe, ContextMenuType.Inbox
                    If CMenuType = ContextMenuType.SMaybe Then
                        MainForm.cmsProcess_Prcs_Incubate.Visible = False
                    Else
                        MainForm.cmsProcess_Prcs_Incubate.Visible = True
                    End If
                    If Me.Items.Count > 0 Then
                        If Me.SelectedItems.Count = 1 Then
                            MainForm.cmsProcess_New.Enabled = True
                            MainForm.cmsProcess_Edit.Enabled = True
                            MainForm.cmsProcess_Delete.Enabled = True
                            MainForm.cmsProcess_Prcs.Enabled = True
                        Else
                            MainForm.cmsProcess_New.Enabled = True
                            MainForm.cmsProcess_Edit.Enabled = False
                            MainForm.cmsProcess_Delete.Enabled = True
                            MainForm.cmsProcess_Prcs.Enabled = False
                        End If
                    Else
                        MainForm.cmsProcess_New.Enabled = True
                        MainForm.cmsProcess_Edit.Enabled = False
                        MainForm.cmsProcess_Delete.Enabled = False
                        MainForm.cmsProcess_Prcs.Enabled = False
                    End If
                    Me.ContextMenuStrip = MainForm.cmsProcess
                ' No strip is assigned for None, and the check below keeps it from being shown.
                Case ContextMenuType.None

            End Select
            If Not Me.CMenuType = ContextMenuType.None Then
                ' The point is in the list's client coordinates, so the menu opens at the cursor.
                Me.ContextMenuStrip.Show(Me, New Point(e.X, e.Y))
            End If
        End If
    End Sub
    Private Sub RListview_Base_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Column widths are recalculated by cSetLst whenever the control changes size.
        cSetLst.ResizeColume(Me)
    End Sub
    ''' <summary>
    ''' Deletes the record behind every selected row and then removes the rows. It exits early when
    ''' the only selected row is an HD row, or, when ConfirmDelete is set, when nothing is selected
    ''' or the user answers no to MsgQuestion.
    ''' </summary>
    Public Sub DeleteSelecetdItemInList_DB(ByVal ConfirmDelete As Boolean)
        '리스트 몇개선택한 경우 DB에서도 삭제
        If Me.SelectedItems.Count = 1 Then
            If Me.SelectedItems(0).SubItems(0).Text.Substring(0, 2) = "HD" Then
                Exit Sub
            End If
        End If
        If ConfirmDelete Then
            If Me.SelectedItems.Count > 0 Then
                ' The confirmation text comes from strLng_Message(5). A False answer cancels the
                ' whole deletion before any record is touched.
                If Not MsgQuestion(strLng_Message(5)) Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Dim strTypeNo, strType, strNo As String
        Dim oSelectedItem As RLVItem
        Dim olvItem As RLVItem
        For Each oSelectedItem In Me.SelectedItems
            ' The key is split into its code and number. For example, "WF15" gives strType "WF"
            ' and strNo "15". The key must be at least two characters long.
            strType = oSelectedItem.SubItems(0).Text.Substring(0, 2)
            strNo = oSelectedItem.SubItems(0).Text.Substring(2, oSelectedItem.SubItems(0).Text.Length - 2)
            ' Each code goes to its own object's delete routine. SD and HD rows, and any code not
            ' listed, cause no record deletion.
            Select Case strType
                Case "CO"
                    mContact.DeleteDataByNo(strNo)
                Case "NA"
                    mAction.DeleteDataByNo(strNo)
                Case "WF"
                    mAction.DeleteWFDataByNo(strNo)
                    ' After the WF data is deleted, every row whose number part equals strNo gets
                    ' image index 35 in column 9, whatever that row's own type code is.
                    For Each olvItem In Me.Items
                        If olvItem.SubItems(0).Text.Substring(2, olvItem.SubItems(0).Text.Length - 2) = strNo Then
                            olvItem.SubItems(9).ImageIndex = 35
                        End If
                    Next
                Case "PR"
                    mProject.DeleteDataByNo(strNo)
                Case "CM"
                    mCalMemo.DeleteDataByNo(strNo)
                Case "NT"
                    mNote.DeleteDataByNo(strNo)
                Case "IB"
                    mInbox.DeleteDataByNo(strNo)
                Case "SM"
                    mSMaybe.DeleteDataByNo(strNo)
                Case "SD"

                Case "HD"

                Case "HB"
                    mCheckList.DeleteDataByNo(strNo)
            End Select

        Next
        ' Each pass overwrites this value, so after the loop it holds the index that the last
        ' visited selected row had just before it was removed. HD, CD and SD rows are kept in the
        ' list, but their index is still recorded.
        Dim FirstDeletedItem As Integer = -1
        For Each oSelectedItem In Me.SelectedItems
            FirstDeletedItem = Me.Items.IndexOf(oSelectedItem)
            If Not oSelectedItem.SubItems(0).Text.Substring(0, 2) = "HD" And Not oSelectedItem.SubItems(0).Text.Substring(0, 2) = "CD" And Not oSelectedItem.SubItems(0).Text.Substring(0, 2) = "SD" Then
                Me.Items.Remove(oSelectedItem)
            End If

        Next
        ' The row that now sits at the recorded index is selected, which is the row that followed
        ' the removed one. If that index is no longer valid and the lookup throws, the bottom row
        ' is selected instead. For example, removing the last of 5 rows (index 4) leaves indexes 0
        ' to 3, so the row at index 3 is chosen.
        If Me.Items.Count > 0 Then 'Selected First Item When DB-Deleted Someting In the List
            Try
                Me.Items.Item(FirstDeletedItem).Selected = True
            Catch ex As Exception
                Me.BottomItem.Selected = True
            End Try
            Me.EnsureVisible(Me.SelectedItems(0))
            ' The new selection's record is loaded and its key is stored, so the detail refresh
            ' below shows that row.
            Set_m_Data(Me.SelectedItems(0).SubItems(0).Text)
            mSelectedItemTypeNo = Me.SelectedItems(0).SubItems(0).Text
        End If


        ' "None" is the same value the field starts with, and no key derived from a row is
        ' expected to equal it.
        If Me.SelectedItems.Count = 0 Then
            mSelectedItemTypeNo = "None"
        End If

        ' Both events fire after every completed deletion, with NeedToUpdateDetails before
        ' ItemDeleted.
        RaiseEvent NeedToUpdateDetails()
        RaiseEvent ItemDeleted()
    End Sub
    ''' <summary>
    ''' Takes the selected rows out of the list only; the callers delete their records themselves.
    ''' </summary>
    Public Sub RemoveSelectedItem()
        ' Unlike DeleteSelecetdItemInList_DB, this removes rows of every type code and leaves the
        ' selection, mSelectedItemTypeNo, the loaded records and all events untouched.
        For Each oSelectedItem As RLVItem In Me.SelectedItems
            Me.Items.Remove(oSelectedItem)
        Next
    End Sub
    ''' <summary>
    ''' Restores a selection after the list has been filled, following a mode from
    ''' Global.DalvaBex.RowSelection. The Else branch runs on an empty list only for
    ''' LEAVE_SELETED_ROW_AS_IS, which falls into Case Else, so the other branches can always read
    ''' Items.Item(0).
    ''' </summary>
    Friend Sub SelectRowAfterListing(ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean)
        ' For an empty list, any mode except LEAVE_SELETED_ROW_AS_IS just lets listeners clear
        ' their details.
        If Me.Items.Count = 0 And Not RowSelection = Global.DalvaBex.RowSelection.LEAVE_SELETED_ROW_AS_IS Then
            RaiseEvent NeedToUpdateDetails()
        Else
            ' The selection is cleared for every mode, including LEAVE_SELETED_ROW_AS_IS, so that
            ' mode ends with no row selected.
            Me.ClearSelection()
            Dim rowfound As Boolean = False
            Select Case RowSelection
                ' The top row is always chosen, and the stored key is replaced with that row's
                ' key. Items.SelectedItems(0) on the next line is therefore that same row.
                Case Global.DalvaBex.RowSelection.FIRST_ROW
                    Me.EnsureVisible(Me.Items.Item(0))
                    Me.Items.Item(0).Selected = True
                    mSelectedItemTypeNo = Me.Items.Item(0).SubItems(0).Text
                    If Selection2m_Data Then Set_m_Data(Me.Items.SelectedItems(0).SubItems(0).Text)
                    RaiseEvent NeedToUpdateDetails()
                ' This looks for the row whose key equals mSelectedItemTypeNo. For example, if
                ' "NA12" is stored but that row is gone from the new listing, the first row is
                ' selected and becomes the stored key.
                Case Global.DalvaBex.RowSelection.SELECTED
                    Dim olvItem As RLVItem
                    For Each olvItem In Me.Items
                        If mSelectedItemTypeNo = olvItem.SubItems(0).Text Then
                            rowfound = True
                            Me.EnsureVisible(olvItem)
                            olvItem.Selected = True
                            Exit For
                        End If
                    Next
                    If Not rowfound Then
                        Me.EnsureVisible(Me.Items.Item(0))
                        Me.Items.Item(0).Selected = True
                        mSelectedItemTypeNo = Me.Items.Item(0).SubItems(0).Text
                    End If
                    If Selection2m_Data Then Set_m_Data(mSelectedItemTypeNo)
                    RaiseEvent NeedToUpdateDetails()
                ' This uses the same search as SELECTED but only scrolls the row into view. It
                ' never selects it and raises no event, so after ClearSelection no row is
                ' highlighted.
                Case Global.DalvaBex.RowSelection.SELECTED_WITHOUT_DETAILS_UPADT
                    Dim olvItem As RLVItem
                    For Each olvItem In Me.Items
                        If mSelectedItemTypeNo = olvItem.SubItems(0).Text Then
                            rowfound = True
                            Me.EnsureVisible(olvItem)
                            Exit For
                        End If
                    Next
                    If Not rowfound Then
                        Me.EnsureVisible(Me.Items.Item(0))
                        mSelectedItemTypeNo = Me.Items.Item(0).SubItems(0).Text
                    End If
                    ' The record is loaded from the key even though no row is selected in this
                    ' mode.
                    If Selection2m_Data Then Set_m_Data(mSelectedItemTypeNo)

                Case Else


            End Select

        End If
    End Sub
    ''' <summary>
    ''' Loads the record named by a key into its shared object. CO and CD both load mContact, and NA
    ''' and WF both load mAction. SD and unknown codes load nothing; for example, "None" gives the
    ''' code "No", which matches no case.
    ''' </summary>
    Friend Sub Set_m_Data(ByVal MyTypeNo As String)
        Dim strType As String = MyTypeNo.Substring(0, 2)
        Dim strNo As String = MyTypeNo.Substring(2, MyTypeNo.Length - 2)

        Select Case strType
            Case "CO", "CD"
                mContact.Set_m_DataByNo((strNo))
            Case "NA", "WF"
                mAction.Set_m_DataByNo((strNo))
            Case "PR"
                mProject.Set_m_DataByNo((strNo))
            Case "CM"
                mCalMemo.Set_m_DataByNo((strNo))
            Case "NT"
                mNote.Set_m_DataByNo((strNo))
            Case "IB"
                mInbox.Set_m_DataByNo((strNo))
            Case "SM"
                mSMaybe.Set_m_DataByNo((strNo))
            Case "SD"

            Case "HB"
                mCheckList.Set_m_DataByNo((strNo))
        End Select
    End Sub
    ''' <summary>
    ''' Opens the modal editor for a key. When the shared object already holds that number, it is
    ''' not reloaded first. CInt needs the part after the code to be numeric. The Using block
    ''' disposes each form once ShowDialog returns.
    ''' </summary>
    Private Sub PopUpEdit(ByVal MyItemIDNo As String)
        Dim strType As String = MyItemIDNo.Substring(0, 2)

        Select Case strType
            Case "CO", "CD"
                If Not mContact.CoNo = CInt(MyItemIDNo.Substring(2, MyItemIDNo.Length - 2)) Then Set_m_Data(MyItemIDNo)
                Using frmEdit As New frmPopContact(False)
                    AddHandler frmEdit.RetunResult, AddressOf ReturnProcess
                    frmEdit.ShowDialog()
                End Using

            Case "NA"
                If Not mAction.NaNo = CInt(MyItemIDNo.Substring(2, MyItemIDNo.Length - 2)) Then Set_m_Data(MyItemIDNo)
                ' NA actions pass mShowPrjLinkOnActEdit to the form, while WF actions below always
                ' pass True in that position.
                Using frmEdit As New frmPopAction(False, "NA", Me.mShowPrjLinkOnActEdit, "", "None", False, False)
                    AddHandler frmEdit.RetunResult, AddressOf ReturnProcess
                    frmEdit.ShowDialog()
                End Using

            Case "WF"
                If Not mAction.NaNo = CInt(MyItemIDNo.Substring(2, MyItemIDNo.Length - 2)) Then Set_m_Data(MyItemIDNo)
                Using frmEdit As New frmPopAction(False, "WF", True, "", "None", False, False)
                    AddHandler frmEdit.RetunResult, AddressOf ReturnProcess
                    frmEdit.ShowDialog()
                End Using

            Case "PR"
                ' In the NOW_DAY display no dialog opens. The number already loaded in mProject,
                ' which ItemClicked keeps matched to the selected row, is handed to
                ' MainForm.ctrProject.
                If IngDisplay = MyDisplay.NOW_DAY Then
                    MainForm.ctrProject.SetProjectFromOutside(mProject.PrNo, 0)
                Else
                    If Not mProject.PrNo = CInt(MyItemIDNo.Substring(2, MyItemIDNo.Length - 2)) Then Set_m_Data(MyItemIDNo)
                    Using frmEdit As New frmPopProject(False, False, "", "None")
                        AddHandler frmEdit.RetunResult, AddressOf ReturnProcess
                        frmEdit.ShowDialog()
                    End Using
                End If

            Case "CM"
                If Not mCalMemo.CmNo = CInt(MyItemIDNo.Substring(2, MyItemIDNo.Length - 2)) Then Set_m_Data(MyItemIDNo)
                Using frmEdit As New frmPopCalMemo(False, "")
                    AddHandler frmEdit.RetunResult, AddressOf ReturnProcess
                    frmEdit.ShowDialog()
                End Using

            Case "NT"
                If Not mNote.NtNo = CInt(MyItemIDNo.Substring(2, MyItemIDNo.Length - 2)) Then Set_m_Data(MyItemIDNo)
                Using frmEdit As New frmPopNote(False, "", "None")
                    AddHandler frmEdit.RetunResult, AddressOf ReturnProcess
                    frmEdit.ShowDialog()
                End Using

            Case "IB"
                If Not mInbox.IbNo = CInt(MyItemIDNo.Substring(2, MyItemIDNo.Length - 2)) Then Set_m_Data(MyItemIDNo)
                Using frmEdit As New frmPopInbox(False)
                    AddHandler frmEdit.RetunResult, AddressOf ReturnProcess
                    frmEdit.ShowDialog()
                End Using

            Case "SM"
                If Not mSMaybe.SmNo = CInt(MyItemIDNo.Substring(2, MyItemIDNo.Length - 2)) Then Set_m_Data(MyItemIDNo)
                Using frmEdit As New frmPopSMaybe(False, "", "None")
                    AddHandler frmEdit.RetunResult, AddressOf ReturnProcess
                    frmEdit.ShowDialog()
                End Using

            Case "SD"

            Case "HB"
                ' HB opens without a reload check, so it relies on mCheckList already holding the
                ' row that click, check or listing code loaded.
                Using frmHabiit As New frmPopHabit(False)
                    AddHandler frmHabiit.RetunResult, AddressOf ReturnProcess
                    frmHabiit.ShowDialog()
                End Using
            Case "HD"

        End Select
    End Sub
    ''' <summary>
    ''' Handles RetunResult from every editor form. ADD_EDIT stores the returned key so that a
    ''' following SelectRowAfterListing in SELECTED mode can find that row again. DELETE runs the
    ''' confirmed deletion, and any other ProcessType is ignored.
    ''' </summary>
    Private Sub ReturnProcess(ByVal sender As Object, ByVal ItemTypeNo As String, ByVal ProcessType As String)
        Select Case ProcessType
            Case "ADD_EDIT"
                SelectedItemTypeNo = ItemTypeNo
                If mShowPrjLinkOnActEdit = False Then 'When this option is false, SHOWIng PRJLINK only on OUT-LOOK
                    RaiseEvent RefreshOutliner()
                Else
                    UpdateList_EachScreen()
                End If
            Case "DELETE"
                DeleteSelecetdItemInList_DB(True)
        End Select
    End Sub
    Public Sub RListview_Base_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        ' An editor opens only for exactly one selected row whose key already equals
        ' mSelectedItemTypeNo, which ItemClicked and the arrow-key handler set.
        If Me.SelectedItems.Count <> 1 Then
            Exit Sub  'SELECTED ITEM MORE THAN 1 NO PopUP
        ElseIf mSelectedItemTypeNo = SelectedItems(0).SubItems(0).Text Then
            PopUpEdit(SelectedItems(0).SubItems(0).Text)
        Else
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' The checked row becomes the only selected row and its record is loaded before anything is
    ''' saved. NA and WF rows then get their columns 2 and 4 restyled and their completion flag
    ''' stored. Other codes only update the selection and raise the events.
    ''' </summary>
    Private Sub RListview_ItemCheck(ByVal source As Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVItemCheckEventArgs) Handles Me.ItemCheck
        'args.newcheckvalue  ==>  Checked, Uncked
        If Program.CodingChk Then Exit Sub
        ' This must come before updateActionChk, which writes the due date into SelectedItems(0),
        ' so that the row it writes to is the checked row.
        Me.ClearSelection()
        args.Item.Selected = True
        Me.mSelectedItemTypeNo = args.Item.SubItems(0).Text
        Set_m_Data(Me.mSelectedItemTypeNo)

        Select Case args.Item.SubItems(0).Text.Substring(0, 2)
            Case "NA"
                ' The new state is compared through its string form. A value other than "Checked"
                ' or "Unchecked" changes no style and saves nothing.
                If args.NewCheckValue.ToString = "Checked" Then
                    args.Item.SubItems(2).ForeColor = pf_CompleteColor
                    args.Item.SubItems(4).ForeColor = pf_CompleteColor
                    If pf_StrikeoutLine Then
                        ' Strikeout is added to the list font's style only when the
                        ' pf_StrikeoutLine option is on. Completed rows always get
                        ' pf_CompleteColor.
                        args.Item.SubItems(2).Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Strikeout)
                        args.Item.SubItems(4).Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Strikeout)
                    End If

                    updateActionChk(True)
                ElseIf args.NewCheckValue.ToString = "Unchecked" Then
                    args.Item.SubItems(2).ForeColor = Me.ForeColor
                    args.Item.SubItems(4).ForeColor = Me.ForeColor
                    If pf_StrikeoutLine Then
                        ' FontStyle.Regular is 0, so Style Or Regular is just the list's own
                        ' style, which drops the strikeout set on these sub-items.
                        args.Item.SubItems(2).Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Regular)
                        args.Item.SubItems(4).Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Regular)
                    End If

                    updateActionChk(False)
                End If
            Case "WF"
                If args.NewCheckValue.ToString = "Checked" Then
                    args.Item.SubItems(2).ForeColor = pf_CompleteColor
                    args.Item.SubItems(4).ForeColor = pf_CompleteColor
                    If pf_StrikeoutLine Then
                        args.Item.SubItems(2).Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Strikeout)
                        args.Item.SubItems(4).Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Strikeout)
                    End If

                    ' WF rows store their state in NaWFCompleteChk and, unlike NA rows, receive no
                    ' due date.
                    UpdateLinkChk(True)
                ElseIf args.NewCheckValue.ToString = "Unchecked" Then
                    args.Item.SubItems(2).ForeColor = Me.ForeColor
                    args.Item.SubItems(4).ForeColor = Me.ForeColor
                    If pf_StrikeoutLine Then
                        args.Item.SubItems(2).Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Regular)
                        args.Item.SubItems(4).Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Regular)
                    End If

                    UpdateLinkChk(False)
                End If
        End Select
        RaiseEvent NeedToUpdateDetails()
        RaiseEvent ActionCheckChanged()
    End Sub
    ''' <summary>
    ''' Lets outside code ask listeners to refresh without changing the selection or the loaded
    ''' record.
    ''' </summary>
    Public Sub OnlyRaise_NeedToUpdate()
        RaiseEvent NeedToUpdateDetails()
    End Sub
    ''' <summary>
    ''' Stores the completion flag on the loaded action. If the action has no date yet, today
    ''' becomes its due date and is shown in columns 3 and 4 of the selected row. The record is
    ''' saved in either case.
    ''' </summary>
    Private Sub updateActionChk(ByVal MyCheck As Boolean)
        mAction.NaCompleteChk = MyCheck
        If Not mAction.NaDatedChk Then
            mAction.NaDatedChk = True
            mAction.NaDueDate = Now.Date
            ' Column 3 receives the date through Visual Basic's implicit Date-to-String
            ' conversion, while column 4 gets the formatted text below.
            Me.SelectedItems(0).SubItems(3).Text = mAction.NaDueDate 'SET actionList    
            ' Today is converted to the database string and back into display text in the chosen
            ' pattern. Every DateFormating member is an alias of one of the three handled values,
            ' so Case Else matches none of the named members.
            Select Case Me.DateFormat
                Case DateFormating.yyyymmdd
                    Me.SelectedItems(0).SubItems(4).Text = cMyMethod.Change.DBStrToDateStrBySystemFormat(cMyMethod.Change.DateToDBStr(Now.Date), cMyMethod.Change.pf_nDateType.YYYYMMDD)
                Case DateFormating.yymmdd
                    Me.SelectedItems(0).SubItems(4).Text = cMyMethod.Change.DBStrToDateStrBySystemFormat(cMyMethod.Change.DateToDBStr(Now.Date), cMyMethod.Change.pf_nDateType.YYMMDD)
                Case DateFormating.mmdd
                    Me.SelectedItems(0).SubItems(4).Text = cMyMethod.Change.DBStrToDateStrBySystemFormat(cMyMethod.Change.DateToDBStr(Now.Date), cMyMethod.Change.pf_nDateType.MMDD)
                Case Else

            End Select
        End If
        mAction.UpdateData()
    End Sub
    Private Sub UpdateLinkChk(ByVal MyCheck As Boolean)
        ' Only the WF completion flag changes before the save; no date is touched.
        mAction.NaWFCompleteChk = MyCheck
        mAction.UpdateData()
    End Sub
    Private Sub RListview_Base_ItemClicked(ByVal source As Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVClickedEventArgs) Handles Me.ItemClicked
        GC.Collect()
        ' Record syncing runs only for a single selected row. HD rows load nothing but still
        ' update the stored key below.
        If Not Me.Items.SelectedItems.Count = 1 Then Exit Sub
        If Not Me.SelectedItems(0).SubItems(0).Text.Substring(0, 2) = "HD" Then
            Dim strType As String = Me.SelectedItems(0).SubItems(0).Text.Substring(0, 2)
            Dim strNo As String = Me.SelectedItems(0).SubItems(0).Text.Substring(2, Me.SelectedItems(0).SubItems(0).Text.Length - 2)
            Select Case strType
                Case "CO", "CD"
                    ' The number text is compared with the loaded number through implicit
                    ' conversion, so "12" matches 12 and no reload happens.
                    If strNo = mContact.CoNo Then
                    Else
                        Set_m_Data((Me.SelectedItems(0).SubItems(0).Text))
                    End If

                Case "NA", "WF"
                    ' NA and WF rows load the action by number before the comparison, unlike the
                    ' other codes.
                    mAction.Set_m_DataByNo((strNo))
                    If strNo = mAction.NaNo Then
                    Else
                        Set_m_Data((Me.SelectedItems(0).SubItems(0).Text))
                    End If
                Case "PR"
                    If strNo = mProject.PrNo Then
                    Else
                        Set_m_Data((Me.SelectedItems(0).SubItems(0).Text))
                    End If
                Case "CM"
                    If strNo = mCalMemo.CmNo Then
                    Else
                        Set_m_Data((Me.SelectedItems(0).SubItems(0).Text))
                    End If
                Case "NT"
                    If strNo = mNote.NtNo Then
                    Else
                        Set_m_Data((Me.SelectedItems(0).SubItems(0).Text))
                    End If
                Case "IB"
                    If strNo = mInbox.IbNo Then
                    Else
                        Set_m_Data((Me.SelectedItems(0).SubItems(0).Text))
                    End If
                Case "SM"
                    If strNo = mSMaybe.SmNo Then
                    Else
                        Set_m_Data((Me.SelectedItems(0).SubItems(0).Text))
                    End If

                Case "SD"

                Case "HB"
                    If strNo = mCheckList.HbNo Then
                    Else
                        Set_m_Data((Me.SelectedItems(0).SubItems(0).Text))
                    End If

            End Select
        Else

        End If

        ' The key is updated and listeners are notified only when the selection actually changed,
        ' so repeated clicks on the same row raise nothing.
        If Not mSelectedItemTypeNo = Me.SelectedItems(0).SubItems(0).Text Then
            mSelectedItemTypeNo = Me.SelectedItems(0).SubItems(0).Text
            RaiseEvent NeedToUpdateDetails()
        End If
    End Sub
    Private Sub RListview_Base_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Unlike double-click, Enter does not require the row to match mSelectedItemTypeNo
            ' before opening the editor.
            If Me.SelectedItems.Count <> 1 Or Me.Items.Count = 0 Then
                Exit Sub  'SELECTED ITEM MORE THAN 1 NO PopUP
            End If
            PopUpEdit(Me.SelectedItems(0).SubItems(0).Text)
        ElseIf e.KeyCode = Keys.Escape Then
            RaiseEvent ESCEvent()
        ElseIf e.KeyCode = Keys.Delete Then
            ' Delete always asks for confirmation through DeleteSelecetdItemInList_DB(True).
            DeleteSelecetdItemInList_DB(True)
        Else

        End If
    End Sub
    Private Sub RListview_Base_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If Me.Items.Count = 0 Then Exit Sub
        If Me.Items.SelectedItems.Count > 1 Then Exit Sub   '현재 선택된 아이템 기준으로 상하 방향키입력으로 이동 
        ' This gives Up and Down the same sync as a click. The record is loaded and the event
        ' raised only when the selected row's key differs from the stored one.
        If e.KeyCode = Keys.Up Then
            If Me.SelectedItems(0).SubItems(0).Text <> mSelectedItemTypeNo Then
                mSelectedItemTypeNo = Me.SelectedItems(0).SubItems(0).Text
                Set_m_Data(mSelectedItemTypeNo)
                RaiseEvent NeedToUpdateDetails()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Me.SelectedItems(0).SubItems(0).Text <> mSelectedItemTypeNo Then
                mSelectedItemTypeNo = Me.SelectedItems(0).SubItems(0).Text
                Set_m_Data(mSelectedItemTypeNo)
                RaiseEvent NeedToUpdateDetails()
            End If
        End If
    End Sub
#End Region




    ''' <summary>
    ''' Key of the current row in the form code plus number, for example "NA12", or "None" when no
    ''' row is current. Selection, deletion, listing, editing and keyboard code all read and write
    ''' it.
    ''' </summary>
    Friend mSelectedItemTypeNo As String = "None"
    Friend mListType As MyListType
    Friend mCMenuType As ContextMenuType
    Friend mDateFormat As DateFormating
    Friend mRowHeight As Integer
    Friend ItemDblClickChkTypeNo As String = ""
    <System.ComponentModel.Description("리스트에서 현재 선택된 항목의 Type+ID")> _
    <System.ComponentModel.Category("유저설정")> _
    Public Property SelectedItemTypeNo() As String
        Set(ByVal value As String)
            mSelectedItemTypeNo = value
        End Set
        Get
            Return mSelectedItemTypeNo
        End Get
    End Property
    <System.ComponentModel.Category("유저설정")> _
    <System.ComponentModel.Description("리스트의 종류 설정. 컬럼 설정 리사이즈시 또는 항목이동시 DB업데이트 참조용등")> _
    Public Property ItemType() As MyListType
        Set(ByVal value As MyListType)
            ' Every assignment, even of the same value, has cSetLst rebuild the columns of this
            ' list.
            mListType = value
            cSetLst.SetColumesToList(Me)
        End Set
        Get
            Return mListType
        End Get
    End Property
    <System.ComponentModel.Description("마우스 오른클릭 메뉴 설정")> _
    <System.ComponentModel.Category("유저설정")> _
    Public Property CMenuType() As ContextMenuType
        Set(ByVal value As ContextMenuType)
            ' Read on each right-click to decide which strip to configure. Setting it has no other
            ' effect.
            mCMenuType = value
        End Set
        Get
            Return mCMenuType
        End Get
    End Property
    <System.ComponentModel.Category("유저설정")> _
    <System.ComponentModel.Description("날짜를 나타낼 경우 날짜 포맷")> _
    Public Property DateFormat() As DateFormating
        Set(ByVal value As DateFormating)
            ' Within this class it is read only by updateActionChk, to format the due date shown
            ' in column 4.
            mDateFormat = value
        End Set
        Get
            Return mDateFormat
        End Get
    End Property
    ''' <summary>
    ''' It is declared without a type, so the field is an Object holding the Boolean True.
    ''' ReturnProcess and the NA editor call read it.
    ''' </summary>
    Friend mShowPrjLinkOnActEdit = True
    <System.ComponentModel.Category("유저설정")> _
    <System.ComponentModel.Description("리스트에서 다음행동이 팝업될때 프로젝트링크를 숨길지 여부")> _
    Public Property ShowPrjLinkOnActEdit() As Boolean
        Set(ByVal value As Boolean)
            mShowPrjLinkOnActEdit = value
        End Set
        Get
            Return mShowPrjLinkOnActEdit
        End Get
    End Property
    ''' <summary>
    ''' The plural and long names are aliases sharing the value of the base member. For example,
    ''' Actions = Action = 1, and SomeDay = SMaybe = 5.
    ''' </summary>
    Public Enum MyListType
        None
        Action
        Project
        Contact
        Inbox
        SMaybe
        Note
        Habit
        Custom
        Day
        Actions = Action
        Projects = Project
        Contacts = Contact
        SomeDay = SMaybe
        Notes = Note
        Habits = Habit
    End Enum
    ''' <summary>
    ''' This chooses the strip shown on right-click. ActionOnly, Action_CMemo and MonthCal use
    ''' cmsAction, and Project uses cmsProject. Contact, Note and Habit use cmsSimple, Inbox and
    ''' SMaybe use cmsProcess, and None shows nothing.
    ''' </summary>
    Public Enum ContextMenuType
        None
        ActionOnly
        Action_CMemo
        MonthCal
        Project
        Contact
        Inbox
        SMaybe
        Note
        Habit
    End Enum
    ''' <summary>
    ''' There are only three distinct values (0, 1, 2); the other six names alias them. For example,
    ''' MDYType equals yymmdd, so updateActionChk formats it with the YYMMDD pattern.
    ''' </summary>
    Public Enum DateFormating
        yyyymmdd
        yymmdd
        mmdd
        form0000_00_00 = yyyymmdd
        form00_00_00 = yymmdd
        form00_00 = mmdd
        YMDType = yyyymmdd
        MDYType = yymmdd
        DMYType = mmdd
    End Enum
    Public Enum ColorMode
        ActionPlain
        ActionColored
    End Enum


    ''' <summary>
    ''' MultiSelect is turned on here, which is why the handlers above check for exactly one
    ''' selected row before reading SelectedItems(0). ControlStyle combines the DoubleBuffer and
    ''' Custom flags with Or.
    ''' </summary>
    Public Sub New()
        Me.ItemHeight = 20
        Me.AlternateBackground = Color.FromArgb(240, 240, 255)
        Me.AlternatingColors = True
        Me.AllowColumnResizing = True
        Me.FullRowSelect = True
        Me.MultiSelect = True
        Me.GridLineStyle = Drawing2D.DashStyle.Solid

        Me.ShowFocusRect = False
        Me.HorizontalGridLineSize = 0
        Me.DrawSortArrows = False
        Me.BorderStyle = BorderStyle.Fixed3D

        Me.ControlStyle = RLVControlStyles.DoubleBuffer Or RLVControlStyles.Custom
        Me.ShadedColumnMode = RLVShadedColumnModes.HorizontalGradient
    End Sub

End Class

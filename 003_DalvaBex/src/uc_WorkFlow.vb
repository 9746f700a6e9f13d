''' <summary>
''' Processes one inbox or someday/maybe item (the "clarify" step): the item becomes a project, a
''' next action (done now, deferred or delegated), a reference note, a calendar memo, a
''' someday/maybe item, or goes to the trash. The new item is entered in the usual edit dialog,
''' which saves it through its data class; only after that save is the source row deleted and
''' ProcessCompletedProcess raised. A cancelled dialog leaves the source row as it is.
''' </summary>
Public Class uc_WorkFlow

    ''' <summary>
    ''' The list the processed item comes from.
    ''' </summary>
    Public Enum MyWorkflowType
        Inbox
        SMaybe
    End Enum

    ''' <summary>
    ''' Raised after the source row has been deleted, so the view can go back to its list.
    ''' </summary>
    Public Event ProcessCompletedProcess()

    Private mItemText As String
    Private mItemAttach As String
    Private mProcessItemTypeNo As String = "None"
    Private mWorkflowType As MyWorkflowType = MyWorkflowType.Inbox
    Private mProcessByStep As Boolean = False
    Private mStep As Integer = 1
    ' Set by the edit dialogs' RetunResult when they save ("ADD_EDIT").
    Private mSaved As Boolean

#Region "Properties set from outside"
    ''' <summary>
    ''' The item's memo as RTF (IbMemoRTF / SmMemoRTF); the dialogs take their title and note from it.
    ''' </summary>
    Public Property ItemText() As String
        Get
            Return mItemText
        End Get
        Set(ByVal value As String)
            mItemText = value
        End Set
    End Property

    ''' <summary>
    ''' The item's attachment string (IbAttachLink / SmAttachLink), "None" when there is none.
    ''' </summary>
    Public Property ItemAttach() As String
        Get
            Return mItemAttach
        End Get
        Set(ByVal value As String)
            mItemAttach = value
        End Set
    End Property

    ''' <summary>
    ''' The source item as type plus number, e.g. "IB12" or "SM3". A new item starts the
    ''' step-by-step questions again from the first step.
    ''' </summary>
    Public Property ProcessItemTypeNo() As String
        Get
            Return mProcessItemTypeNo
        End Get
        Set(ByVal value As String)
            mProcessItemTypeNo = value
            ShowStep(1)
        End Set
    End Property

    ''' <summary>
    ''' A someday/maybe item cannot be moved to someday/maybe, so that choice is hidden there.
    ''' </summary>
    Public Property WorkflowType() As MyWorkflowType
        Get
            Return mWorkflowType
        End Get
        Set(ByVal value As MyWorkflowType)
            mWorkflowType = value
            btnSM.Visible = (value <> MyWorkflowType.SMaybe)
        End Set
    End Property

    ''' <summary>
    ''' True shows the questions of the clarify step one at a time (Yes/No); False shows the
    ''' buttons for choosing the destination directly.
    ''' </summary>
    Public Property ProcessByStep() As Boolean
        Get
            Return mProcessByStep
        End Get
        Set(ByVal value As Boolean)
            mProcessByStep = value
            pnlStep.Visible = value
            pnlButtons.Visible = Not value
            ShowStep(1)
        End Set
    End Property
#End Region

    Private Sub uc_WorkFlow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadLangText()
    End Sub

    Private Sub LoadLangText()
        btnProject.Text = strLng_General(6)
        lblAction.Text = strLng_General(5)
        lblRef.Text = FLOW_REF
        btnRefNote.Text = strLng_General(10)
        btnCMemo.Text = strLng_General(13)
        btnSM.Text = strLng_General(12)

        btnYes.Text = FLOW_YES
        btnNo.Text = FLOW_NO
        ShowStep(mStep)
    End Sub

#Region "Direct choices (also called from MainForm's process menu)"
    ''' <summary>
    ''' Planning: the project dialog in process mode stores the new project as it opens, so a
    ''' cancelled dialog deletes it again (with any actions quick-added to it).
    ''' </summary>
    Public Sub btnProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProject.Click
        mSaved = False
        Using frm As New frmPopProject(True, True, mItemText, mItemAttach)
            AddHandler frm.RetunResult, AddressOf EditDialog_RetunResult
            frm.ShowDialog()
        End Using
        If mSaved Then
            DeleteSourceItem()
        Else
            mProject.DeleteDataByNo(mProject.PrNo)
        End If
    End Sub

    ''' <summary>
    ''' A next action that is done now: dated today and, once saved, marked complete.
    ''' </summary>
    Public Sub btnActDoNow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActDoNow.Click
        If ShowActionDialog("NA", True, False) Then
            mAction.NaCompleteChk = True
            mAction.UpdateData()
            DeleteSourceItem()
        End If
    End Sub

    ''' <summary>
    ''' A deferred next action: dated, so it comes back as a reminder on its day.
    ''' </summary>
    Public Sub btnActReminder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActReminder.Click
        If ShowActionDialog("NA", True, False) Then DeleteSourceItem()
    End Sub

    ''' <summary>
    ''' A delegated next action: dated with its waiting-for part switched on.
    ''' </summary>
    Public Sub btnActDelegate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActDelegate.Click
        If ShowActionDialog("WF", True, True) Then DeleteSourceItem()
    End Sub

    Public Sub btnRefNote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefNote.Click
        mSaved = False
        Using frm As New frmPopNote(True, mItemText, mItemAttach)
            AddHandler frm.RetunResult, AddressOf EditDialog_RetunResult
            frm.ShowDialog()
        End Using
        If mSaved Then DeleteSourceItem()
    End Sub

    ''' <summary>
    ''' A calendar memo has no attachments, so only the text is passed on.
    ''' </summary>
    Public Sub btnCMemo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCMemo.Click
        mSaved = False
        Using frm As New frmPopCalMemo(True, mItemText)
            AddHandler frm.RetunResult, AddressOf EditDialog_RetunResult
            frm.ShowDialog()
        End Using
        If mSaved Then DeleteSourceItem()
    End Sub

    ''' <summary>
    ''' Only for inbox items. A someday/maybe item already is one; besides, the dialog saves
    ''' through mSMaybe, whose SmNo the someday/maybe view deletes when the process completes.
    ''' </summary>
    Public Sub btnSM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSM.Click
        If mWorkflowType = MyWorkflowType.SMaybe Then Exit Sub
        mSaved = False
        Using frm As New frmPopSMaybe(True, mItemText, mItemAttach)
            AddHandler frm.RetunResult, AddressOf EditDialog_RetunResult
            frm.ShowDialog()
        End Using
        If mSaved Then DeleteSourceItem()
    End Sub

    Public Sub btnTrash_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTrash.Click
        If MsgQuestion(strLng_Message(5)) = False Then Exit Sub
        DeleteSourceItem()
    End Sub
#End Region

#Region "Step by step"
    ' The clarify questions; each Yes/No leads to another step or to one of the choices above.
    '  1 Is it actionable?                                   Yes: 6          No: 2
    '  2 Is it no longer needed (trash)?                     Yes: trash      No: 3
    '  3 Might you want to act on it someday?                Yes: someday    No: 4
    '  4 Is it information worth keeping (reference)?        Yes: 5          No: 2
    '  5 Does the information belong to a particular date?   Yes: cal. memo  No: ref. note
    '  6 Does it need more than one action (project)?        Yes: project    No: 7
    '  7 Can it be done in less than two minutes?            Yes: do now     No: 8
    '  8 Should someone else do it (delegate)?               Yes: delegate   No: 9
    '  9 Must it be done on a particular day (defer)?        Yes: reminder   No: 10
    ' 10 Will you do it as soon as you can (next actions)?   Yes: undated action  No: 11
    ' 11 Not ready to commit to it now (incubate)?           Yes: someday    No: 1
    Private Sub ShowStep(ByVal StepNo As Integer)
        mStep = StepNo
        Select Case StepNo
            Case 1 : SetStepText(FLOW_STEP1_TITLE, FLOW_STEP1_EXPLAIN, FLOW_STEP1_TIP)
            Case 2 : SetStepText(FLOW_STEP2_TITLE, FLOW_STEP2_EXPLAIN, FLOW_STEP2_TIP)
            Case 3 : SetStepText(FLOW_STEP3_TITLE, FLOW_STEP3_EXPLAIN, FLOW_STEP3_TIP)
            Case 4 : SetStepText(FLOW_STEP4_TITLE, FLOW_STEP4_EXPLAIN, FLOW_STEP4_TIP)
            Case 5 : SetStepText(FLOW_STEP5_TITLE, FLOW_STEP5_EXPLAIN, FLOW_STEP5_TIP)
            Case 6 : SetStepText(FLOW_STEP6_TITLE, FLOW_STEP6_EXPLAIN, FLOW_STEP6_TIP)
            Case 7 : SetStepText(FLOW_STEP7_TITLE, FLOW_STEP7_EXPLAIN, FLOW_STEP7_TIP)
            Case 8 : SetStepText(FLOW_STEP8_TITLE, FLOW_STEP8_EXPLAIN, FLOW_STEP8_TIP)
            Case 9 : SetStepText(FLOW_STEP9_TITLE, FLOW_STEP9_EXPLAIN, FLOW_STEP9_TIP)
            Case 10 : SetStepText(FLOW_STEP10_TITLE, FLOW_STEP10_EXPLAIN, FLOW_STEP10_TIP)
            Case 11 : SetStepText(FLOW_STEP11_TITLE, FLOW_STEP11_EXPLAIN, FLOW_STEP11_TIP)
        End Select
    End Sub

    Private Sub SetStepText(ByVal StepTitle As String, ByVal StepExplain As String, ByVal StepTip As String)
        lblStepTitle.Text = StepTitle
        lblStepExplain.Text = StepExplain
        lblStepTip.Text = StepTip
    End Sub

    Private Sub btnYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Select Case mStep
            Case 1 : ShowStep(6)
            Case 2 : btnTrash_Click(sender, e)
            Case 3 : btnSM_Click(sender, e)
            Case 4 : ShowStep(5)
            Case 5 : btnCMemo_Click(sender, e)
            Case 6 : btnProject_Click(sender, e)
            Case 7 : btnActDoNow_Click(sender, e)
            Case 8 : btnActDelegate_Click(sender, e)
            Case 9 : btnActReminder_Click(sender, e)
            Case 10
                If ShowActionDialog("NA", False, False) Then DeleteSourceItem()
            Case 11 : btnSM_Click(sender, e)
        End Select
    End Sub

    Private Sub btnNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Select Case mStep
            Case 1 : ShowStep(2)
            Case 2 : ShowStep(3)
            Case 3 : ShowStep(4)
            Case 4 : ShowStep(2)
            Case 5 : btnRefNote_Click(sender, e)
            Case 6 : ShowStep(7)
            Case 7 : ShowStep(8)
            Case 8 : ShowStep(9)
            Case 9 : ShowStep(10)
            Case 10 : ShowStep(11)
            Case 11 : ShowStep(1)
        End Select
    End Sub
#End Region

#Region "Saving and deleting"
    ''' <summary>
    ''' Opens a new next action ("NA") or wait-for ("WF") with the item's text and attachments;
    ''' the dialog saves it through mAction. Returns True when it was saved.
    ''' </summary>
    Private Function ShowActionDialog(ByVal ItemType As String, ByVal Dated As Boolean, ByVal WaitFor As Boolean) As Boolean
        mSaved = False
        Using frm As New frmPopAction(True, ItemType, True, mItemText, mItemAttach, Dated, WaitFor)
            AddHandler frm.RetunResult, AddressOf EditDialog_RetunResult
            frm.ShowDialog()
        End Using
        Return mSaved
    End Function

    Private Sub EditDialog_RetunResult(ByVal sender As Object, ByVal ItemTypeNo As String, ByVal ProcessType As String)
        If ProcessType = "ADD_EDIT" Then mSaved = True
    End Sub

    ''' <summary>
    ''' Deletes the source row named by ProcessItemTypeNo ("IB" inbox, "SM" someday/maybe) and
    ''' tells the view.
    ''' </summary>
    Private Sub DeleteSourceItem()
        Dim strType As String = mProcessItemTypeNo.Substring(0, 2)
        Dim intNo As Integer = CInt(mProcessItemTypeNo.Substring(2, mProcessItemTypeNo.Length - 2))

        Select Case strType
            Case "IB"
                mInbox.DeleteDataByNo(intNo)
            Case "SM"
                mSMaybe.DeleteDataByNo(intNo)
        End Select

        RaiseEvent ProcessCompletedProcess()
    End Sub
#End Region

End Class

''' <summary>
''' Detail pane of the project view: shows the project held in mProject with its status, outcome,
''' memo, contacts, attachments and its own actions. Me.Tag holds the number of the project shown,
''' or 0 when nothing is shown.
''' </summary>
Public Class uc_DetailProject
    Private icoPrivateOn As Image = frmIcons.img16x16.Images("LockOn")
    Private icoPrivateOff As Image = frmIcons.img16x16.Images("LockOff")

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.tbMain.ImageList = frmIcons.Img16x16Tab

        ' Clears the designer's sample texts so they never show before a project is loaded.
        Call ClearDetail()
    End Sub

    Public Sub SetText()
        tpProject.Text = strLng_General(6)
        tpOutcome.Text = strLng_Project(8)
        tpMemo.Text = strLng_General(20)
        tpAttach.Text = strLng_Action(23)

        lblCatText.Text = strLng_Action(2) & " :"
        lblDuringText.Text = strLng_Project(0) & " :"
        lblStatusText.Text = strLng_Project(1) & " :"
        lblProgressText.Text = strLng_Project(3) & " :"
        lblContactText.Text = strLng_General(9) & " :"
        lblActions.Text = strLng_General(5)

        Uc_AttachedListView1.ItemText = strLng_Action(23) ' Item
        Uc_AttachedListView1.PathText = strLng_Action(28)

        ' The list of the project's actions keeps the column choice of the other "actions in
        ' project" lists.
        cSetLst.SetText(rlstActInPrj)
        cSetLst.SetColVisiable(rlstActInPrj, GetIniFileString("SetCol", "Act_Act2", "0,1,0,1,1,0,0,0,0,0,0,0,0", p_PrefFile))
        cSetLst.ResizeColume(rlstActInPrj)
    End Sub

    Public Sub ClearDetail()
        ' Tag 0 marks that no project is shown; ChangeStatusTo then has nothing to change.
        Me.Tag = 0

        tpOutcome.ImageKey = "MemoOff"
        tpMemo.ImageKey = "MemoOff"
        tpAttach.ImageKey = "AttachOff"

        lblTitle.Text = ""
        lblCat.Text = ""
        lblDuring.Text = ""
        lblProgress.Text = ""
        lblStatus.Text = ""
        lblStatusIcon.Image = frmIcons.imgForList.Images("Status")
        lblPrivateIcon.Image = icoPrivateOff

        Uc_ContactListView1.ClearList()
        Uc_RichTextboxOutcome.ClearText()
        Uc_RichTextboxMemo.ClearText()
        Uc_AttachedListView1.ClearList()

        rlstActInPrj.Items.Clear()
    End Sub

    ''' <summary>
    ''' Shows the project held in mProject, so that object must be loaded before this is called.
    ''' </summary>
    Public Sub SetDetail()
        ' Every field is reset first, so a field left empty below never keeps the previous
        ' project's value.
        Call ClearDetail()

        With mProject
            Me.Tag = .PrNo

            lblTitle.Text = .PrTitle
            lblCat.Text = GetData.GetCatNameByCatNo(.PrCat)
            lblDuring.Text = .PrStartDate.ToShortDateString & " ~ " & .PrEndDate.ToShortDateString

            ShowProgress()

            SetStatus(.PrStatus)

            If Not .PrContLink = "None" Then
                Uc_ContactListView1.SetDataString = .PrContLink
            End If

            ' The plain-text fields decide whether there is anything to show; an outcome left as the
            ' dialog's template is stored as empty strings.
            If Not .PrOutcome = "" Then
                tpOutcome.ImageKey = "MemoOn"
                Uc_RichTextboxOutcome.RTF_String = .PrOutcomeRTF
            End If

            If Not .PrMemo = "" Then
                tpMemo.ImageKey = "MemoOn"
                Uc_RichTextboxMemo.RTF_String = .PrMemoRTF
            End If

            If Not .PrAttachLink = "None" Then
                Uc_AttachedListView1.SetDataString = .PrAttachLink
                tpAttach.ImageKey = "AttachOn"
            End If

            If .PrPrivateChk Then
                lblPrivateIcon.Image = icoPrivateOn
            End If
        End With

        ' Lists mProject's actions, completed ones included, and keeps the remembered action
        ' selected when it is still listed.
        cSetItemToList.Action.AddActionsRelatedTo(rlstActInPrj, RowSelection.SELECTED, False, 1, True)
    End Sub

    ''' <summary>
    ''' With PrAutoCalc the progress of mProject comes from its actions, as in the list.
    ''' </summary>
    Private Sub ShowProgress()
        If mProject.PrAutoCalc Then
            lblProgress.Text = GetData.CalculateProjectProgress(mProject.PrNo).ToString & " %"
        Else
            lblProgress.Text = mProject.PrProgress.ToString & " %"
        End If
    End Sub

    ''' <summary>
    ''' A tick in the project's action list stores the completion, so the progress is shown anew.
    ''' </summary>
    Private Sub rlstActInPrj_ActionCheckChanged() Handles rlstActInPrj.ActionCheckChanged
        ShowProgress()
    End Sub

    ''' <summary>
    ''' Stores a new status (1 Progress, 2 Waiting, 3 Reserved, 4 Completed) for the project shown
    ''' and shows it. Only PrStatus is written, so calling this after the project menu has already
    ''' stored the same status for the selected rows writes the same value again and changes
    ''' nothing else of the row.
    ''' </summary>
    Public Sub ChangeStatusTo(ByVal MyStatus As Integer)
        If CInt(Me.Tag) = 0 Then Exit Sub

        cMyMethod.SaveData.UpdateProjectStatus(CInt(Me.Tag), MyStatus)
        ' mProject is kept in step, because the edit dialog saves it back whole when it opens on
        ' the project already loaded.
        If mProject.PrNo = CInt(Me.Tag) Then
            mProject.PrStatus = MyStatus
        End If

        SetStatus(MyStatus)
    End Sub

    ''' <summary>
    ''' Status codes 1 to 4 each have an icon and a text; any other code shows the plain status
    ''' icon and no text.
    ''' </summary>
    Private Sub SetStatus(ByVal MyStatus As Integer)
        Select Case MyStatus
            Case ProjectStatus.Progress
                lblStatusIcon.Image = frmIcons.imgForList.Images("Progress")
                lblStatus.Text = strLng_ProjectStatus(1)
            Case ProjectStatus.Waiting
                lblStatusIcon.Image = frmIcons.imgForList.Images("Waiting")
                lblStatus.Text = strLng_ProjectStatus(2)
            Case ProjectStatus.Reserved
                lblStatusIcon.Image = frmIcons.imgForList.Images("Stop")
                lblStatus.Text = strLng_ProjectStatus(3)
            Case ProjectStatus.Complete
                lblStatusIcon.Image = frmIcons.imgForList.Images("Complete")
                lblStatus.Text = strLng_ProjectStatus(4)
            Case Else
                lblStatusIcon.Image = frmIcons.imgForList.Images("Status")
                lblStatus.Text = ""
        End Select
    End Sub

End Class

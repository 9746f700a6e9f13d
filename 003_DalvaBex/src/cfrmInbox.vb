Public Class cfrmInbox
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_INBOX

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub Loading()
        'GUI setting --------------------
        LoadLangText()
        btnAdd.Image = frmIcons.img16x16.Images("AddItem")
        btnDel.Image = frmIcons.img16x16.Images("DeleteItem")
        btnProcess.Font = New System.Drawing.Font(btnProcess.Font, btnProcess.Font.Style Or FontStyle.Bold)

        Uc_DetailInbox1.SetText()
        Uc_DetailInbox2.SetText()

        ' Setting list feature
        cSetLst.SetText(rlstInbox)
        cSetLst.ResizeColume(rlstInbox)

        SetInboxScreen(1)
    End Sub

    Public Sub UpdateScreen()
        cSetItemToList.Inbox.AddInboxList(rlstInbox, RowSelection.SELECTED, True)
    End Sub

    Private Sub LoadLangText()
        lblCollect.Text = strLng_General(11) & " :"
        btnProcess.Text = strLng_Btn(4)
        btnList.Text = strLng_Btn(1)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        MainForm.InboxItemToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        rlstInbox.DeleteSelecetdItemInList_DB(True)
    End Sub

    ''' <summary>
    ''' Enter in the collect box stores its text as a new inbox item dated today, then lists the
    ''' inbox again with the new item selected. Blank or whitespace-only text collects nothing.
    ''' </summary>
    Private Sub txtCollect_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCollect.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        e.Handled = True
        If txtCollect.Text.Trim = "" Then Exit Sub

        ' The memo is also kept as RTF, which the detail pane and the workflow read.
        Dim rtbCollect As New RichTextBox
        rtbCollect.Text = txtCollect.Text.Trim

        ' Program.mInbox is shared, so every field is assigned to stop values from a previous item
        ' carrying over.
        With mInbox
            .IbCollectDate = Now.Date
            .IbMemo = txtCollect.Text.Trim
            .IbMemoRTF = rtbCollect.Rtf
            .IbAttachLink = "None"
            .IbPrivateChk = False
            .AddData(True)
        End With
        rtbCollect.Dispose()

        ' Marks the new item to be selected when the list is reloaded below.
        rlstInbox.SelectedItemTypeNo = "IB" & mInbox.IbNo.ToString
        txtCollect.Text = ""

        cSetItemToList.Inbox.AddInboxList(rlstInbox, RowSelection.SELECTED, True)
        txtCollect.Focus()
    End Sub

#Region "Inbox List "
    Private Sub rlstInbox_NeedToUpdateDetails() Handles rlstInbox.NeedToUpdateDetails

        If rlstInbox.Items.Count = 0 Then
            btnProcess.Enabled = False
            Uc_DetailInbox2.ClearDetail()
            Uc_DetailInbox1.ClearDetail()
        Else
            Uc_WorkFlow1.ProcessItemTypeNo = rlstInbox.SelectedItems(0).SubItems(0).Text
            Uc_WorkFlow1.ItemText = mInbox.IbMemoRTF
            Uc_WorkFlow1.ItemAttach = mInbox.IbAttachLink
            btnProcess.Enabled = True
            Uc_DetailInbox2.SetDetail()
            Uc_DetailInbox1.SetDetail()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Both panels are docked Fill, so visibility alone decides which one shows; other mode values
    ''' change nothing.
    ''' </summary>
    Private Sub SetInboxScreen(ByVal mode As Integer)
        Select Case mode
            Case 1 'show list
                cSetItemToList.Inbox.AddInboxList(rlstInbox, RowSelection.SELECTED, True)
                pnlInboxList.Visible = True
                pnlProcess.Visible = False

            Case 2 'show process
                pnlInboxList.Visible = False
                pnlProcess.Visible = True
        End Select
    End Sub

    Private Sub btnProcess_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        SetInboxScreen(2)
    End Sub

    Private Sub btnList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnList.Click
        SetInboxScreen(1)
    End Sub

    Private Sub Uc_WorkFlow1_ProcessCompletedAndDeletedData() Handles Uc_WorkFlow1.ProcessCompletedProcess
        ' uc_WorkFlow has already deleted the processed row, so the list reloads without it.
        SetInboxScreen(1)
    End Sub

End Class

''' <summary>
''' Fills a two-tab detail view from the shared mInbox record: date, RTF memo, attachments and a
''' private-flag lock icon, with tab icons switching from Off to On. SetDetail clears everything
''' first, so parts a record lacks keep their Off state.
''' </summary>
Public Class uc_DetailInbox


    Private icoPrivateOn As Image = frmIcons.img16x16.Images("LockOn")
    Private icoPrivateOff As Image = frmIcons.img16x16.Images("LockOff")

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.tbMain.ImageList = frmIcons.Img16x16Tab
        Call ClearDetail()


    End Sub

    Public Sub SetText()
        lblColDateText.Text = strLng_Action(0) & " :"
    End Sub

    Public Sub ClearDetail()
        tbMain.TabPages("TabPage1").ImageKey = "InboxOff"
        tbMain.TabPages("TabPage2").ImageKey = "AttachOff"

        lblPrivateIcon.Image = icoPrivateOff
        Label1.Image = icoPrivateOn
        Uc_RichTextbox1.ClearText()
        lblColDate.Text = ""

        Uc_AttachedListView1.ClearList()

    End Sub

    Public Sub SetDetail()
        Call ClearDetail()
        tbMain.TabPages("TabPage1").ImageKey = "InboxOn"

        lblColDate.Text = mInbox.IbCollectDate.ToLongDateString
        Uc_RichTextbox1.RTF_String = mInbox.IbMemoRTF

        ' The literal "None" marks a record without attachments; any other value goes to the
        ' attachment list and lights the attachment tab.
        If mInbox.IbAttachLink <> "None" Then
            Uc_AttachedListView1.SetDataString = mInbox.IbAttachLink
            tbMain.TabPages("TabPage2").ImageKey = "AttachOn"
        End If

        ' A record that is not private keeps the Off lock image that ClearDetail set.
        If mInbox.IbPrivateChk = True Then
            lblPrivateIcon.Image = icoPrivateOn
        End If

    End Sub

End Class

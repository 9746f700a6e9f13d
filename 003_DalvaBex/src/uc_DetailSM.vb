''' <summary>
''' Shows the someday/maybe item held in Program.mSMaybe: created date, category, reminder date,
''' the memo, the private flag and the attachments.
''' </summary>
Public Class uc_DetailSM

    ''' <summary>
    ''' Declared for the views that host this panel; nothing in the panel raises it yet.
    ''' </summary>
    Public Event NeedToUpdateDetails()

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
        lblCreateDateText.Text = strLng_Action(0) & " :"
        lblCatText.Text = strLng_Action(2) & " :"
        lblRemindText.Text = strLng_General(30) & " :"
    End Sub

    Public Sub ClearDetail()
        ' Tabs are found by name, so renaming these pages breaks this.
        tbMain.TabPages("TabPage1").ImageKey = "MemoOff"
        tbMain.TabPages("TabPage2").ImageKey = "AttachOff"

        lblPrivateIcon.Image = icoPrivateOff
        Uc_RichTextbox1.ClearText()
        lblCreateDate.Text = ""
        lblCat.Text = ""
        lblRemind.Text = ""

        Uc_AttachedListView1.ClearList()

    End Sub

    Public Sub SetDetail()
        ' Reset first so the dates, icons and attachments of the previous item never carry over.
        Call ClearDetail()
        tbMain.TabPages("TabPage1").ImageKey = "MemoOn"

        lblCreateDate.Text = mSMaybe.SmCreateDate.ToLongDateString
        lblCat.Text = GetData.GetCatNameByCatNo(mSMaybe.SmCat)
        ' The reminder date is shown only when the reminder is on, as in the someday/maybe list.
        If mSMaybe.SmRemindChk = True Then
            lblRemind.Text = mSMaybe.SmRemindDate.ToLongDateString
        End If
        Uc_RichTextbox1.RTF_String = mSMaybe.SmMemoRTF

        ' "None" marks an item without attachments; the list then stays empty and the tab keeps
        ' AttachOff.
        If mSMaybe.SmAttachLink <> "None" Then
            Uc_AttachedListView1.SetDataString = mSMaybe.SmAttachLink
            tbMain.TabPages("TabPage2").ImageKey = "AttachOn"
        End If

        If mSMaybe.SmPrivateChk = True Then
            lblPrivateIcon.Image = icoPrivateOn
        End If

    End Sub

End Class

''' <summary>
''' Shows one action's details read-only, with a tab whose icons switch between "Off" and "On" keys
''' to show which sections hold data. ClearDetail resets every label, list and icon, and SetDetail
''' refills them from the shared mAction object. The form's Tag and Uc_ChkList.NaNo hold the shown
''' action's number, with 0 meaning none is shown. The project link reads that number back when it
''' hands control to the project view.
''' </summary>
Public Class uc_DetailAction
    ''' <summary>
    ''' Icons are fetched once per instance from the shared 16x16 list, so ClearDetail and SetDetail
    ''' only swap references.
    ''' </summary>
    Private icoAction As Image = frmIcons.img16x16.Images("Action")
    Private icoPrivateOn As Image = frmIcons.img16x16.Images("LockOn")
    Private icoPrivateOff As Image = frmIcons.img16x16.Images("LockOff")
    Private icoRepeat As Image = frmIcons.img16x16.Images("Repeat")
    Private icoAlarm As Image = frmIcons.img16x16.Images("Alarm")


    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        Me.tbMain.ImageList = frmIcons.Img16x16Tab

        Call ClearDetail()
    End Sub

    ''' <summary>
    ''' Each caption is a localized string plus " :", so calling this again after a language change
    ''' relabels the panel.
    ''' </summary>
    Public Sub SetText()
        lblCatText.Text = strLng_Action(2) & " :"
        lblContextText.Text = strLng_Action(3) & " :"
        lblDueText.Text = strLng_Action(4) & " :"
        lblTimeText.Text = strLng_Action(6) & " :"
        lblProjectText.Text = strLng_General(6) & " :"
        lblContactText.Text = strLng_General(9) & " :"
        lblStatusText.Text = strLng_ProjectStatus(0) & " :"
        Uc_AttachedListView1.ItemText = strLng_Action(23) ' Item
        Uc_AttachedListView1.PathText = strLng_Action(28)
    End Sub


    ''' <summary>
    ''' The private icon resets to its "Off" image rather than blank, while repeat and alarm are
    ''' blanked; SetDetail keeps the same distinction.
    ''' </summary>
    Public Sub ClearDetail()
        Me.Tag = 0
        Uc_ChkList.NaNo = 0

        tbMain.TabPages("Action").ImageKey = "ActionOff"
        tbMain.TabPages("Memo").ImageKey = "MemoOff"
        tbMain.TabPages("ChkList").ImageKey = "ChkListOff"
        tbMain.TabPages("Attach").ImageKey = "AttachOff"

        lblTitle.Text = ""
        lblCat.Text = ""
        lblContext.Text = ""
        lblDue.Text = ""
        lblTime.Text = ""
        llblProject.Text = ""
        Uc_ContactListView1.ClearList()
        lblStatus.Text = ""
        Uc_RichTextbox1.ClearText()
        Uc_AttachedListView1.ClearList()
        Uc_ChkList.ClearList()


        lblPrivateIcon.Image = icoPrivateOff
        lblRepeatIcon.Image = Nothing
        lblAlarmIcon.Image = Nothing

    End Sub

    Public Sub SetDetail()
        ' The title font is refreshed even when the early exit below leaves the previous content
        ' unchanged.
        lblTitle.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)
        ' A zero action number skips clearing, so whatever was shown before stays on screen.
        If mAction.NaNo = 0 Then Exit Sub
        Call ClearDetail()
        Dim selAction As cAction

        selAction = mAction

        tbMain.TabPages("Action").ImageKey = "ActionOn"
        Me.Tag = selAction.NaNo
        Uc_ChkList.NaNo = selAction.NaNo

        lblTitle.Text = selAction.NaTitle
        lblCat.Text = GetData.GetCatNameByCatNo(selAction.NaCat)
        lblContext.Text = GetData.GetCatNameByCatNo(selAction.NaContext)

        ' Without the dated flag the due label stays empty from ClearDetail; the same applies to
        ' the time range below.
        If selAction.NaDatedChk Then
            lblDue.Text = selAction.NaDueDate.ToString(Setting.GetDateFormat(9))
        End If

        If selAction.NaTimedChk Then
            lblTime.Text = Change.TimeStrToTimeStrByFormat(selAction.NaStartTime) & " ~ " & Change.TimeStrToTimeStrByFormat(selAction.NaEndTime)
        End If

        ' The link's Tag keeps the project number, with 0 when none is linked, for the click
        ' handler.
        If Not selAction.NaPrjLinkNo = 0 Then
            llblProject.Text = GetData.GetPrjNameByPrjNo(selAction.NaPrjLinkNo)
            llblProject.Tag = selAction.NaPrjLinkNo
        Else
            llblProject.Text = ""
            llblProject.Tag = 0
        End If

        ' The "None" string marks an empty link, and in that case the cleared contact list is left
        ' as it is.
        If Not selAction.NaContLink = "None" Then
            Uc_ContactListView1.SetDataString = selAction.NaContLink
        End If

        If Not selAction.NaCheckList = "None" Then
            tbMain.TabPages("ChkList").ImageKey = "ChkListOn"
            Uc_ChkList.SetDataString = selAction.NaCheckList
        End If

        If selAction.NaCompleteChk Then
            lblStatus.Text = strLng_ProjectStatus(4)
        Else
            lblStatus.Text = strLng_ProjectStatus(1)
        End If

        ' Emptiness is judged on the plain memo text, but the RTF form is what gets loaded.
        If Not selAction.NaMemo = "" Then
            tbMain.TabPages("Memo").ImageKey = "MemoOn"
            Uc_RichTextbox1.RTF_String = selAction.NaMemoRTF
        End If

        If Not selAction.NaAttachLink = "None" Then
            Uc_AttachedListView1.SetDataString = selAction.NaAttachLink
            tbMain.TabPages("Attach").ImageKey = "AttachOn"
        End If

        If selAction.NaPrivateChk Then
            lblPrivateIcon.Image = icoPrivateOn
        Else
            lblPrivateIcon.Image = icoPrivateOff
        End If

        If selAction.NaRepChk Then
            lblRepeatIcon.Image = icoRepeat
        Else
            lblRepeatIcon.Image = Nothing
        End If

        If selAction.NaAlarmChk Then
            lblAlarmIcon.Image = icoAlarm
        Else
            lblAlarmIcon.Image = Nothing
        End If

        selAction = Nothing
    End Sub

    Private Sub Uc_ContactListView1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Uc_ContactListView1.Load

    End Sub

    Private Sub llblProject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblProject.LinkClicked
        ' The action number comes from Uc_ChkList.NaNo, which SetDetail set together with the
        ' form's Tag.
        MainForm.ctrProject.SetProjectFromOutside(llblProject.Tag, Uc_ChkList.NaNo)
    End Sub
End Class

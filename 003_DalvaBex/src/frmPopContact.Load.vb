' Prepares the contact entry form when it opens. It translates labels, tab titles and buttons from
' the language string arrays, sets icons from the shared 16x16 image list and fills the category
' combo. The constructor records whether a new contact is being entered, and Load uses that flag
' to either reset every field through SetClear or fill them through SetDetails. Load then rebuilds
' the call-title list from strLng_Call and puts focus on the first name box, as the Activated
' handler also does each time the form regains focus.
Partial Public Class frmPopContact
    Inherits System.Windows.Forms.Form

    Private tip As New ToolTip()

    ''' <summary>
    ''' Field initializers run before the constructor body, so these images are read from frmIcons
    ''' each time a form instance is created. SetClear puts the mail and web icons back on the fifth
    ''' and sixth call buttons.
    ''' </summary>
    Private MailIcon As Image = frmIcons.img16x16.Images("Mail")
    Private WebIcon As Image = frmIcons.img16x16.Images("Web")
    Private AvlIcon As Image = frmIcons.img16x16.Images("Available")
    Private NotAvlIcon As Image = frmIcons.img16x16.Images("NotAvailable")

    ''' <summary>
    ''' isNewItem must be set before Load runs, because Load reads it to choose between SetClear and
    ''' SetDetails.
    ''' </summary>
    Public Sub New(ByVal isNew As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        isNewItem = isNew

    End Sub

    ''' <summary>
    ''' Moving the caret to the end of the text means typing adds to an existing name instead of
    ''' replacing a selection.
    ''' </summary>
    Private Sub frmPopContact_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtName1.Focus()
        txtName1.SelectionStart = txtName1.TextLength
    End Sub

    Private Sub frmPopContact_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = strLng_General(9)

        ' Both photo flags start false on every load, and only the branch below can change them.
        DeletePhoto = False
        PhotoAvailable = False

        Dim i As Integer
        Dim imgCAL As Image = frmIcons.img16x16.Images("CalChk")
        Dim imgLUN As Image = frmIcons.img16x16.Images("Luner2")
        Dim itm As ListViewItem

        ' Tab pages are given icons by ImageKey strings such as "Available" and "NotAvailable",
        ' which only resolve once the tab control has this ImageList.
        tbMain.ImageList = frmIcons.img16x16
        tbAddress.ImageList = frmIcons.img16x16

        chkAnn1_Cal.Image = imgCAL
        chkAnn2_Cal.Image = imgCAL
        chkAnn3_Cal.Image = imgCAL
        chkAnn4_Cal.Image = imgCAL

        chkAnn1_Lun.Image = imgLUN
        chkAnn2_Lun.Image = imgLUN
        chkAnn3_Lun.Image = imgLUN
        chkAnn4_Lun.Image = imgLUN

        btnAddPic.Image = frmIcons.img16x16.Images("Add")
        btnDeletePic.Image = frmIcons.img16x16.Images("Delete")
        btnDelete.Image = frmIcons.img16x16.Images("btnDelete")

        tbMain.TabPages.Item("General").Text = strLng_Action(26)
        tbMain.TabPages.Item("Memo").Text = strLng_General(20)

        lblCat.Text = strLng_Action(2) & " :"
        lblName.Text = strLng_Contact(0) & " :"
        lblTitle.Text = strLng_Contact(1) & " :"
        lblPosition.Text = strLng_Contact(15) & " :"
        lblCompany.Text = strLng_Contact(2) & " :"
        lblShowName.Text = strLng_Contact(3) & " :"

        grpAddress.Text = strLng_Contact(4) & " :"
        tbAddress.TabPages.Item("Home").Text = strLng_Contact(5)
        tbAddress.TabPages.Item("Company").Text = strLng_Contact(2)
        tbAddress.TabPages.Item("Other").Text = strLng_Contact(6)

        grpAnn.Text = strLng_Contact(7)
        grpContInfo.Text = strLng_Contact(8)

        chkPrivate.Text = strLng_Action(13)
        lblNote.Text = strLng_General(20)

        btnSave.Text = strLng_Btn(0)
        btnCancel.Text = strLng_Btn(1)
        btnDelete.Text = strLng_Btn(2)

        cMyMethod.Setting.SetComboBox(cmbCat, "CO", 2, True)

        ' The saved category number is read first, with "0" as the default. For a new contact,
        ' SetClear then replaces it with the unfiled category. If the contact view is showing, the
        ' main form's current category replaces that in turn, so the last of these three settings
        ' wins.
        cmbCat.Text = cMyMethod.GetData.GetCatNameByCatNo(CInt(GetIniFileString("CmbSet", "CmbCont", "0", p_PrefFile)))

        If isNewItem = True Then
            Call SetClear()
            btnDelete.Enabled = False
            If IngDisplay = MyDisplay.NOW_CONTACT Then
                cmbCat.Text = MainForm.ctrContact.cmbCat.Text
            End If
        ElseIf isNewItem = False Then
            SetDetails()
        End If

        lvCallTitle.Columns.Add("Title", 70, HorizontalAlignment.Left)
        lvCallTitle.Items.Clear()

        ' UBound returns the last index, so one list item is added for each strLng_Call entry.
        ' Each item's Tag is its index as a string; for example, the third entry gets "2".
        For i = 0 To UBound(strLng_Call)
            itm = lvCallTitle.Items.Add(strLng_Call(i))
            itm.Tag = i.ToString
        Next

        txtName1.Focus()

    End Sub

    ''' <summary>
    ''' Resets the form to a blank contact dated today. The General tab is marked available, while
    ''' Memo and all three address tabs are marked not available.
    ''' </summary>
    Private Sub SetClear()

        dtpCreate.Value = Now.Date
        lblConHeader.Text = strLng_General(9) & " (" & strLng_Action(0) & ": " & Now.ToShortDateString & ")"

        cmbCat.Text = strLng_CAT_Unfiled
        tbMain.TabPages.Item("General").ImageKey = "Available"
        tbMain.TabPages.Item("Memo").ImageKey = "NotAvailable"

        cmbShowName.Items.Clear()

        txtName1.Text = ""
        txtName2.Text = ""
        txtTitle.Text = ""
        txtPosition.Text = ""
        txtCompany.Text = ""

        txtHomeAdd.Text = ""
        txtCompanyAdd.Text = ""
        txtOtherAdd.Text = ""
        tbAddress.TabPages.Item("Home").ImageKey = "NotAvailable"
        tbAddress.TabPages.Item("Company").ImageKey = "NotAvailable"
        tbAddress.TabPages.Item("Other").ImageKey = "NotAvailable"


        chkAnn1.Checked = False
        chkAnn2.Checked = False
        chkAnn3.Checked = False
        chkAnn4.Checked = False

        ' The first anniversary gets its own caption, and the other three reuse the group title.
        txtAnn1.Text = strLng_Contact(10)
        txtAnn2.Text = strLng_Contact(7)
        txtAnn3.Text = strLng_Contact(7)
        txtAnn4.Text = strLng_Contact(7)

        CDateTextbox1.DateString = ""
        CDateTextbox2.DateString = ""
        CDateTextbox3.DateString = ""
        CDateTextbox4.DateString = ""

        chkAnn1_Lun.Checked = False
        chkAnn2_Lun.Checked = False
        chkAnn3_Lun.Checked = False
        chkAnn4_Lun.Checked = False

        chkAnn1_Cal.Checked = False
        chkAnn2_Cal.Checked = False
        chkAnn3_Cal.Checked = False
        chkAnn4_Cal.Checked = False

        ' Each call label's Tag holds the index of its strLng_Call caption, giving the order 3, 0,
        ' 1, 2, 4, 5, 6, 6, 6, so the last three labels share index 6.
        lblCall1_Title.Text = strLng_Call(3)
        lblCall1_Title.Tag = 3

        lblCall2_Title.Text = strLng_Call(0)
        lblCall2_Title.Tag = 0

        lblCall3_Title.Text = strLng_Call(1)
        lblCall3_Title.Tag = 1

        lblCall4_Title.Text = strLng_Call(2)
        lblCall4_Title.Tag = 2

        lblCall5_Title.Text = strLng_Call(4)
        lblCall5_Title.Tag = 4

        lblCall6_Title.Text = strLng_Call(5)
        lblCall6_Title.Tag = 5

        lblCall7_Title.Text = strLng_Call(6)
        lblCall7_Title.Tag = 6

        lblCall8_Title.Text = strLng_Call(6)
        lblCall8_Title.Tag = 6

        lblCall9_Title.Text = strLng_Call(6)
        lblCall9_Title.Tag = 6

        ' The button Tags "M" and "W" are set together with the matching mail and web icons.
        btnCall5.Image = MailIcon
        btnCall5.Tag = "M"

        btnCall6.Image = WebIcon
        btnCall6.Tag = "W"

        btnCall5.Visible = True
        btnCall6.Visible = True

        txtCall1_No.Text = ""
        txtCall2_No.Text = ""
        txtCall3_No.Text = ""
        txtCall4_No.Text = ""
        txtCall5_No.Text = ""
        txtCall6_No.Text = ""
        txtCall7_No.Text = ""
        txtCall8_No.Text = ""
        txtCall9_No.Text = ""

        Uc_RichTextbox1.ClearText()

        ' The placeholder image goes with PhotoAvailable being false, so the stored photo state
        ' matches what the picture box shows.
        pbPhoto.Image = My.Resources.NoImage
        PhotoAvailable = False

        chkPrivate.Checked = False

    End Sub

End Class

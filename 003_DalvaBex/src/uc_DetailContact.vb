''' <summary>
''' A user control that displays one contact in two tabs: labels for the name, title, company and
''' category, a text block of phone numbers, addresses and special days, a memo in a rich text box,
''' a lock icon and a photo. ClearDetail empties every field and sets Tag to 0, and the constructor
''' calls it. SetDetail then fills the control from the shared mContact object and puts that
''' contact's number in Tag. Each tab's icon switches between its On and Off key to show whether it
''' has data. SetText applies the language strings and a bold font separately from the data.
''' </summary>
Public Class uc_DetailContact

    ''' <summary>
    ''' Lock icons taken from the shared 16x16 image list when the control is created.
    ''' </summary>
    Dim icoPrivateOn As Image = frmIcons.img16x16.Images("LockOn")
    Dim icoPrivateOff As Image = frmIcons.img16x16.Images("LockOff")

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        tbMain.ImageList = frmIcons.Img16x16Tab

        ' Starts the control in its empty state so no designer text is left visible.
        Call ClearDetail()

    End Sub
    Public Sub SetText()
        ' The Or keeps any existing style flags of the master font (for example Italic) and adds
        ' Bold.
        lblSNameTxt.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)


        lblName.Text = strLng_Contact(0) & " :"
        lblTitle.Text = strLng_Contact(1) & " :"
        lblCompany.Text = strLng_Contact(2) & " :"
        ' The category caption comes from the action string table, not the contact table.
        lblCategory.Text = strLng_Action(2) & " :"

    End Sub
    Public Sub ClearDetail()

        ' Tag is 0 while no contact is shown.
        Me.Tag = 0

        tbMain.TabPages("TabContact").ImageKey = "ContOff"
        tbMain.TabPages("TabMemo").ImageKey = "MemoOff"
        lblLock.Image = frmIcons.img16x16.Images("LockOff")


        lblSNameTxt.Text = ""
        lblNameTxt.Text = ""
        lblTitleTxt.Text = ""
        lblCompanyTxt.Text = ""
        lblCategoryTxt.Text = ""
        Uc_RichTextbox1.ClearText()

        txtDetail.Text = ""
        ' Puts the photo box back to the full 100x100 area at (2,2), undoing any resizing and
        ' centring done by CalculateImageSize.
        pbPhoto.SetBounds(2, 2, 100, 100)


    End Sub
    Public Sub ClearPicture()
        pbPhoto.Image = My.Resources.NoImage
    End Sub
    ''' <summary>
    ''' Reads everything from mContact, so that object must already hold the wanted contact before
    ''' this is called.
    ''' </summary>
    Public Sub SetDetail()

        tbMain.TabPages("TabContact").ImageKey = "ContOn"

        Dim strDetail As String = ""

        With mContact

            Me.Tag = .CoNo.ToString

            lblSNameTxt.Text = mContact.CoShownName
            ' 연락처 변수_____________________________________

            If .CoName1 <> "" And .CoName2 <> "" Then
                lblNameTxt.Text = .CoName1 & " ," & .CoName2
            ElseIf .CoName1 = "" And .CoName2 <> "" Then
                lblNameTxt.Text = .CoName2
            ElseIf .CoName1 <> "" And .CoName2 = "" Then
                lblNameTxt.Text = .CoName1
            ElseIf .CoName1 = "" And .CoName2 = "" Then
                lblNameTxt.Text = ""
            End If

            lblTitleTxt.Text = .CoTitle
            lblCompanyTxt.Text = .CoCompany
            lblCategoryTxt.Text = cMyMethod.GetData.GetCatNameByCatNo(.CoCat)

            ' Each of the nine phone slots is added only when its number is not empty. The title
            ' index is looked up in strLng_Call, and every entry ends with a blank line.
            If .CoCall1_No <> "" Then
                strDetail = strLng_Call(.CoCall1_Title) & ": " & .CoCall1_No & vbNewLine & vbNewLine
            End If
            If .CoCall2_No <> "" Then
                strDetail &= strLng_Call(.CoCall2_Title) & ": " & .CoCall2_No & vbNewLine & vbNewLine
            End If
            If .CoCall3_No <> "" Then
                strDetail &= strLng_Call(.CoCall3_Title) & ": " & .CoCall3_No & vbNewLine & vbNewLine
            End If
            If .CoCall4_No <> "" Then
                strDetail &= strLng_Call(.CoCall4_Title) & ": " & .CoCall4_No & vbNewLine & vbNewLine
            End If
            If .CoCall5_No <> "" Then
                strDetail &= strLng_Call(.CoCall5_Title) & ": " & .CoCall5_No & vbNewLine & vbNewLine
            End If
            If .CoCall6_No <> "" Then
                strDetail &= strLng_Call(.CoCall6_Title) & ": " & .CoCall6_No & vbNewLine & vbNewLine
            End If
            If .CoCall7_No <> "" Then
                strDetail &= strLng_Call(.CoCall7_Title) & ": " & .CoCall7_No & vbNewLine & vbNewLine
            End If
            If .CoCall8_No <> "" Then
                strDetail &= strLng_Call(.CoCall8_Title) & ": " & .CoCall8_No & vbNewLine & vbNewLine
            End If
            If .CoCall9_No <> "" Then
                strDetail &= strLng_Call(.CoCall9_Title) & ": " & .CoCall9_No & vbNewLine & vbNewLine
            End If


            ' Each address starts after two line breaks, under a caption built from two language
            ' strings (the kind word, then the address word).
            If .CoAddHome <> "" Then
                strDetail &= vbNewLine & vbNewLine & strLng_Contact(5) & " " & strLng_Contact(4) & ":" & vbNewLine & .CoAddHome
            End If

            If .CoAddCompany <> "" Then
                strDetail &= vbNewLine & vbNewLine & strLng_Contact(2) & " " & strLng_Contact(4) & ":" & vbNewLine & .CoAddCompany
            End If

            If .CoAddOther <> "" Then
                strDetail &= vbNewLine & vbNewLine & strLng_Contact(6) & " " & strLng_Contact(4) & ":" & vbNewLine & .CoAddOther
            End If

            ' A special day is shown only when its check flag is set. The stored YYYYMMDD string
            ' is turned into a date in the system format, and the lunar and calendar markers are
            ' appended when their flags are true.
            If .CoSday1_Chk Then
                strDetail &= vbNewLine & vbNewLine & .CoSday1_Title & ": " & cMyMethod.Change.DBStrToDateStrBySystemFormat(.CoSday1_Date, pf_nDateType.YYYYMMDD) & " "
                If .CoSday1_Lun Then strDetail &= " " & strLng_Contact(12) & " "
                If .CoSday1_Cal Then strDetail &= "(" & strLng_Contact(13) & ")"
            End If

            If .CoSday2_Chk Then
                strDetail &= vbNewLine & vbNewLine & .CoSday2_Title & ": " & cMyMethod.Change.DBStrToDateStrBySystemFormat(.CoSday2_Date, pf_nDateType.YYYYMMDD) & " "
                If .CoSday2_Lun Then strDetail &= " " & strLng_Contact(12) & " "
                If .CoSday2_Cal Then strDetail &= "(" & strLng_Contact(13) & ")"
            End If

            If .CoSday3_Chk Then
                strDetail &= vbNewLine & vbNewLine & .CoSday3_Title & ": " & cMyMethod.Change.DBStrToDateStrBySystemFormat(.CoSday3_Date, pf_nDateType.YYYYMMDD) & " "
                If .CoSday3_Lun Then strDetail &= " " & strLng_Contact(12) & " "
                If .CoSday3_Cal Then strDetail &= "(" & strLng_Contact(13) & ")"
            End If
            If .CoSday4_Chk Then
                strDetail &= vbNewLine & vbNewLine & .CoSday4_Title & ": " & cMyMethod.Change.DBStrToDateStrBySystemFormat(.CoSday4_Date, pf_nDateType.YYYYMMDD) & " "
                If .CoSday4_Lun Then strDetail &= " " & strLng_Contact(12) & " "
                If .CoSday4_Cal Then strDetail &= "(" & strLng_Contact(13) & ")"
            End If


            txtDetail.Text = strDetail

            ' The memo tab icon depends on the trimmed plain memo text, while the box below is
            ' filled from the RTF field.
            If .CoMemo.Trim <> "" Then
                tbMain.TabPages("TabMemo").ImageKey = "MemoOn"
            Else
                tbMain.TabPages("TabMemo").ImageKey = "MemoOff"
            End If
            Uc_RichTextbox1.RTF_String = .CoMemoRTF

        End With


        If mContact.CoPrivateChk Then
            lblLock.Image = frmIcons.img16x16.Images("LockOn")
        Else
            lblLock.Image = frmIcons.img16x16.Images("LockOff")
        End If


        ' The photo is read from the database only when the CoPicture flag is set. Otherwise the
        ' placeholder image is shown.
        If mContact.CoPicture Then
            mContact.LoadPBoxFromDB(pbPhoto, mContact.CoNo)
        Else
            pbPhoto.Image = My.Resources.NoImage
        End If

    End Sub
    ''' <summary>
    ''' Loads the image at path and sizes pbPhoto to fit a 100x100 box while keeping the aspect
    ''' ratio. If the file can't be opened or read, it shows an error and leaves the picture as it
    ''' was.
    ''' </summary>
    Private Sub CalculateImageSize(ByVal path As String)
        Dim sizeHolder As New Size, zoomRate As Double
        Dim fs As System.IO.FileStream
        Try
            fs = System.IO.File.Open(path, IO.FileMode.Open, IO.FileAccess.Read)
        Catch ex As Exception
            MsgError(strLng_Message(1))
            Exit Sub
        End Try

        Dim image As Image

        Try
            ' The Bitmap is copied so the displayed image no longer depends on the file stream,
            ' which is closed right after.
            Using tmp As New Bitmap(fs)
                image = New Bitmap(tmp)
            End Using
            fs.Close()
        Catch ex As Exception
            fs.Close()
            MsgError(strLng_Message(3))
            Exit Sub
        End Try

        Dim targetHeight, targetWidth As Integer
        targetHeight = 100
        targetWidth = 100
        ' zoomRate is height divided by width. An image 200 wide and 100 high gives 0.5, so the
        ' box becomes 100x50. One 100 wide and 200 high gives 2, so it becomes 50x100. A square
        ' image falls to the Else branch and gets 100x100.
        zoomRate = image.Height / image.Width

        If zoomRate < 1 Then
            sizeHolder.Height = zoomRate * targetHeight
            sizeHolder.Width = targetHeight
            pbPhoto.Size = sizeHolder
        Else
            sizeHolder.Width = targetWidth / zoomRate
            sizeHolder.Height = targetWidth
            pbPhoto.Size = sizeHolder
        End If

        ' Centres the box in a 104-pixel frame. For example, a width of 50 gives Left = (104-50)/2
        ' = 27.
        pbPhoto.Left = (104 - pbPhoto.Width) / 2
        pbPhoto.Top = (104 - pbPhoto.Height) / 2

        pbPhoto.Image = image
    End Sub

End Class

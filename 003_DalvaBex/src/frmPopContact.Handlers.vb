' Handles the contact form's interactive controls: choosing a label for each of nine contact rows,
' launching mail or web links from those rows, capturing or clearing a photo, flagging address and
' memo tabs as filled, enabling Save, and showing tooltips. A shared list view picks a row's
' label, and its item Tag decides whether that row's button opens mail ("M") or a web page ("W").
' SendMailOrWeb reads that button Tag later. Photo handlers keep pbPhoto, PhotoAvailable and
' DeletePhoto consistent, and all photo placement uses a 120-pixel square centred in a 124-pixel
' frame.
Partial Public Class frmPopContact
    Inherits System.Windows.Forms.Form

#Region "Handles"
    ''' <summary>
    ''' One list view serves all nine rows. Its Tag holds the name of the row to update. Any Tag
    ''' other than "lblDrp1" to "lblDrp9" hides the list and changes nothing else.
    ''' </summary>
    Private Sub lvCallTitle_Click(sender As Object, e As System.EventArgs) Handles lvCallTitle.Click
        ' The list is hidden first, so it closes whichever branch runs.
        lvCallTitle.Visible = False
        Dim obj As String = lvCallTitle.Tag.ToString
        If obj = "lblDrp1" Then
            lblCall1_Title.Text = lvCallTitle.SelectedItems(0).Text
            ' The selected item's Tag is copied with its text so the row keeps the numeric code
            ' behind the label. CInt below then picks the button: 4 for mail, 5 for web, any other
            ' value hides the button.
            lblCall1_Title.Tag = lvCallTitle.SelectedItems(0).Tag
            If CInt(lblCall1_Title.Tag) = 4 Then
                btnCall1.Image = MailIcon
                ' The button's Tag, not its image, is what SendMailOrWeb checks to choose between
                ' mail and web.
                btnCall1.Tag = "M"
                btnCall1.Visible = True
            ElseIf CInt(lblCall1_Title.Tag) = 5 Then
                btnCall1.Image = WebIcon
                btnCall1.Tag = "W"
                btnCall1.Visible = True
            Else
                btnCall1.Visible = False
            End If
            ' Focus moves to this row's entry box so the value can be typed right after picking
            ' the label. Every other branch below repeats this pattern for its own row.
            txtCall1_No.Select()

        ElseIf obj = "lblDrp2" Then
            lblCall2_Title.Text = lvCallTitle.SelectedItems(0).Text
            lblCall2_Title.Tag = lvCallTitle.SelectedItems(0).Tag
            If CInt(lblCall2_Title.Tag) = 4 Then
                btnCall2.Image = MailIcon
                btnCall2.Tag = "M"
                btnCall2.Visible = True
            ElseIf CInt(lblCall2_Title.Tag) = 5 Then
                btnCall2.Image = WebIcon
                btnCall2.Tag = "W"
                btnCall2.Visible = True
            Else
                btnCall2.Visible = False
            End If
            txtCall2_No.Select()

        ElseIf obj = "lblDrp3" Then
            lblCall3_Title.Text = lvCallTitle.SelectedItems(0).Text
            lblCall3_Title.Tag = lvCallTitle.SelectedItems(0).Tag
            If CInt(lblCall3_Title.Tag) = 4 Then
                btnCall3.Image = MailIcon
                btnCall3.Tag = "M"
                btnCall3.Visible = True
            ElseIf CInt(lblCall3_Title.Tag) = 5 Then
                btnCall3.Image = WebIcon
                btnCall3.Tag = "W"
                btnCall3.Visible = True
            Else
                btnCall3.Visible = False
            End If
            txtCall3_No.Select()

        ElseIf obj = "lblDrp4" Then
            lblCall4_Title.Text = lvCallTitle.SelectedItems(0).Text
            lblCall4_Title.Tag = lvCallTitle.SelectedItems(0).Tag
            If CInt(lblCall4_Title.Tag) = 4 Then
                btnCall4.Image = MailIcon
                btnCall4.Tag = "M"
                btnCall4.Visible = True
            ElseIf CInt(lblCall4_Title.Tag) = 5 Then
                btnCall4.Image = WebIcon
                btnCall4.Tag = "W"
                btnCall4.Visible = True
            Else
                btnCall4.Visible = False
            End If
            txtCall4_No.Select()

        ElseIf obj = "lblDrp5" Then
            lblCall5_Title.Text = lvCallTitle.SelectedItems(0).Text
            lblCall5_Title.Tag = lvCallTitle.SelectedItems(0).Tag
            If CInt(lblCall5_Title.Tag) = 4 Then
                btnCall5.Image = MailIcon
                btnCall5.Tag = "M"
                btnCall5.Visible = True
            ElseIf CInt(lblCall5_Title.Tag) = 5 Then
                btnCall5.Image = WebIcon
                btnCall5.Tag = "W"
                btnCall5.Visible = True
            Else
                btnCall5.Visible = False
            End If
            txtCall5_No.Select()

        ElseIf obj = "lblDrp6" Then
            lblCall6_Title.Text = lvCallTitle.SelectedItems(0).Text
            lblCall6_Title.Tag = lvCallTitle.SelectedItems(0).Tag
            If CInt(lblCall6_Title.Tag) = 4 Then
                btnCall6.Image = MailIcon
                btnCall6.Tag = "M"
                btnCall6.Visible = True
            ElseIf CInt(lblCall6_Title.Tag) = 5 Then
                btnCall6.Image = WebIcon
                btnCall6.Tag = "W"
                btnCall6.Visible = True
            Else
                btnCall6.Visible = False
            End If
            txtCall6_No.Select()

        ElseIf obj = "lblDrp7" Then
            lblCall7_Title.Text = lvCallTitle.SelectedItems(0).Text
            lblCall7_Title.Tag = lvCallTitle.SelectedItems(0).Tag
            If CInt(lblCall7_Title.Tag) = 4 Then
                btnCall7.Image = MailIcon
                btnCall7.Tag = "M"
                btnCall7.Visible = True
            ElseIf CInt(lblCall7_Title.Tag) = 5 Then
                btnCall7.Image = WebIcon
                btnCall7.Tag = "W"
                btnCall7.Visible = True
            Else
                btnCall7.Visible = False
            End If
            txtCall7_No.Select()

        ElseIf obj = "lblDrp8" Then
            lblCall8_Title.Text = lvCallTitle.SelectedItems(0).Text
            lblCall8_Title.Tag = lvCallTitle.SelectedItems(0).Tag
            If CInt(lblCall8_Title.Tag) = 4 Then
                btnCall8.Image = MailIcon
                btnCall8.Tag = "M"
                btnCall8.Visible = True
            ElseIf CInt(lblCall8_Title.Tag) = 5 Then
                btnCall8.Image = WebIcon
                btnCall8.Tag = "W"
                btnCall8.Visible = True
            Else
                btnCall8.Visible = False
            End If
            txtCall8_No.Select()

        ElseIf obj = "lblDrp9" Then
            lblCall9_Title.Text = lvCallTitle.SelectedItems(0).Text
            lblCall9_Title.Tag = lvCallTitle.SelectedItems(0).Tag
            If CInt(lblCall9_Title.Tag) = 4 Then
                btnCall9.Image = MailIcon
                btnCall9.Tag = "M"
                btnCall9.Visible = True
            ElseIf CInt(lblCall9_Title.Tag) = 5 Then
                btnCall9.Image = WebIcon
                btnCall9.Tag = "W"
                btnCall9.Visible = True
            Else
                btnCall9.Visible = False
            End If
            txtCall9_No.Select()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all nine row buttons. It uses the button's name to find the matching text
    ''' box and its Tag to choose the action. Both are read late-bound through sender, so a renamed
    ''' button would leave No empty.
    ''' </summary>
    Private Sub SendMailOrWeb(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCall1.Click, btnCall2.Click, btnCall3.Click, btnCall4.Click, btnCall5.Click, btnCall6.Click, btnCall7.Click, btnCall8.Click, btnCall9.Click
        Dim No As String = ""
        Select Case sender.name
            Case "btnCall1"
                ' Trim removes surrounding spaces that would otherwise end up inside the mailto
                ' address or URL.
                No = Trim(txtCall1_No.Text)
            Case "btnCall2"
                No = Trim(txtCall2_No.Text)
            Case "btnCall3"
                No = Trim(txtCall3_No.Text)
            Case "btnCall4"
                No = Trim(txtCall4_No.Text)
            Case "btnCall5"
                No = Trim(txtCall5_No.Text)
            Case "btnCall6"
                No = Trim(txtCall6_No.Text)
            Case "btnCall7"
                No = Trim(txtCall7_No.Text)
            Case "btnCall8"
                No = Trim(txtCall8_No.Text)
            Case "btnCall9"
                No = Trim(txtCall9_No.Text)
        End Select

        If sender.tag = "M" Then '================Send E Mail
            Try
                ' Starting a mailto: URI hands the address to the system's default mail handler.
                ' Any failure to start it is caught and nothing is shown.
                Process.Start("mailto:" & No)
            Catch ex As Exception
            End Try

        ElseIf sender.tag = "W" Then '================Web
            If No.StartsWith("http://", StringComparison.OrdinalIgnoreCase) = False AndAlso No.StartsWith("https://", StringComparison.OrdinalIgnoreCase) = False Then No = "http://" & No
            Try
                Process.Start(No)
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' The form is minimized while the capture dialog runs so it is not in the way of the screen
    ''' being captured. It is restored only after ShowDialog returns.
    ''' </summary>
    Private Sub btnAddPic_Click(sender As Object, e As System.EventArgs) Handles btnAddPic.Click
        Me.WindowState = FormWindowState.Minimized
        Using f As New inVisibleCapWin
            ' The result comes back through the RetunValue event, not through the dialog's return
            ' value. The Using block disposes the dialog once it closes.
            AddHandler f.RetunValue, AddressOf RetunValue
            f.ShowDialog()
        End Using
        Me.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' This is called by the capture dialog. When capSuccess is False the current picture and
    ''' PhotoAvailable are left untouched.
    ''' </summary>
    Public Sub RetunValue(sender As Object, capSuccess As Boolean, Value As Image)
        If capSuccess = True Then
            pbPhoto.Image = Value
            PhotoAvailable = True
        End If
    End Sub

    ''' <summary>
    ''' DeletePhoto records that the stored photo is to be removed. The picture box goes back to the
    ''' full 120x120 square at (2,2), which is the centred position inside the 124-pixel frame, and
    ''' shows the placeholder image.
    ''' </summary>
    Private Sub btnDeletePic_Click(sender As Object, e As System.EventArgs) Handles btnDeletePic.Click
        DeletePhoto = True
        PhotoAvailable = False
        pbPhoto.SetBounds(2, 2, 120, 120)
        pbPhoto.Image = My.Resources.Resources.NoImage
    End Sub

    ''' <summary>
    ''' Loads an image file into pbPhoto, scaled to fit a 120x120 box and centred in a 124x124 area.
    ''' Localized error messages 1 (file cannot be opened) and 3 (file is not a readable image) are
    ''' shown and the method returns early.
    ''' </summary>
    Private Sub CalculateImageSize(ByVal path As String)

        Dim Fs As IO.FileStream
        Dim wid, heg As Integer
        Dim MyRatio As Double
        Try
            ' FileShare.ReadWrite lets the file be opened even while another process has it open
            ' for writing.
            Fs = IO.File.Open(path, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
        Catch ex As Exception
            Program.MsgError(Program.strLng_Message(1))
            Exit Sub
        End Try

        Dim SizeX As Size
        Dim Img As Image
        Try
            Using Src As New Bitmap(Fs)
                ' The decoded bitmap is copied into a new Bitmap, so the result no longer depends
                ' on the stream. That allows both the source bitmap and the file stream to be
                ' closed right away.
                Img = New Bitmap(Src)
            End Using
            Fs.Close()
        Catch ex As Exception
            Fs.Close()
            Program.MsgError(Program.strLng_Message(3))
            Exit Sub

        End Try

        wid = 120
        heg = 120

        ' The ratio is height over width, so a value below 1 means a landscape image. A square
        ' image (ratio 1) takes the Else branch and fills 120x120.
        MyRatio = Img.Height / Img.Width

        If MyRatio < 1 Then
            ' Landscape case: the width is fixed at 120 and the height scales down. For a 200x100
            ' image the ratio is 0.5, giving a height of 60 and a size of 120x60. The Double
            ' result is converted implicitly to the Integer field.
            SizeX.Height = MyRatio * wid
            SizeX.Width = wid
            pbPhoto.Size = SizeX
        Else
            ' Portrait or square case: the height is fixed at 120 and the width scales down. For a
            ' 100x200 image the ratio is 2, giving a width of 60 and a size of 60x120.
            SizeX.Width = heg / MyRatio
            SizeX.Height = heg
            pbPhoto.Size = SizeX
        End If


        ' Centring within the 124-pixel area: a 120x60 box gets Left (124-120)/2 = 2 and Top
        ' (124-60)/2 = 32.
        pbPhoto.Left = (124 - pbPhoto.Width) / 2
        pbPhoto.Top = (124 - pbPhoto.Height) / 2

        pbPhoto.Image = Img
        ' Loading a new image clears any pending delete and marks a photo as present.
        DeletePhoto = False
        PhotoAvailable = True

    End Sub

    ''' <summary>
    ''' The tab's ImageKey shows whether the Home address has text. The inner check only assigns the
    ''' key when it would actually change.
    ''' </summary>
    Private Sub txtHomeAdd_TextChanged(sender As Object, e As System.EventArgs) Handles txtHomeAdd.TextChanged
        If txtHomeAdd.Text <> "" Then
            If Me.tbAddress.TabPages.Item("Home").ImageKey <> "Available" Then
                Me.tbAddress.TabPages.Item("Home").ImageKey = "Available"
            End If
        Else
            ' An empty text box switches the tab icon back to "NotAvailable". Any non-empty text,
            ' even spaces, counts as available here, unlike the trimmed memo check.
            Me.tbAddress.TabPages.Item("Home").ImageKey = "NotAvailable"
        End If
    End Sub

    Private Sub txtCompanyAdd_TextChanged(sender As Object, e As System.EventArgs) Handles txtCompanyAdd.TextChanged
        If txtCompanyAdd.Text <> "" Then
            If Me.tbAddress.TabPages.Item("Company").ImageKey <> "Available" Then
                Me.tbAddress.TabPages.Item("Company").ImageKey = "Available"
            End If
        Else
            Me.tbAddress.TabPages.Item("Company").ImageKey = "NotAvailable"
        End If
    End Sub

    Private Sub txtOtherAdd_TextChanged(sender As Object, e As System.EventArgs) Handles txtOtherAdd.TextChanged
        If txtOtherAdd.Text <> "" Then
            If Me.tbAddress.TabPages.Item("Other").ImageKey <> "Available" Then
                Me.tbAddress.TabPages.Item("Other").ImageKey = "Available"
            End If
        Else
            Me.tbAddress.TabPages.Item("Other").ImageKey = "NotAvailable"
        End If
    End Sub

    ''' <summary>
    ''' This runs on Leave rather than on every change, so the Memo tab icon updates only when focus
    ''' leaves the rich text control. Whitespace-only content is trimmed and counts as empty.
    ''' </summary>
    Private Sub Uc_RichTextbox1_Leave() Handles Uc_RichTextbox1.Leave
        If Uc_RichTextbox1.TEXT_String.Trim <> "" Then
            If Me.tbMain.TabPages.Item("Memo").ImageKey <> "Available" Then
                Me.tbMain.TabPages.Item("Memo").ImageKey = "Available"
            End If
        Else
            Me.tbMain.TabPages.Item("Memo").ImageKey = "NotAvailable"
        End If
    End Sub

    ''' <summary>
    ''' Tab index order is Home, Company, Other. Selecting a tab puts the cursor in that tab's
    ''' address box, and other indices do nothing.
    ''' </summary>
    Private Sub tbAddress_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles tbAddress.SelectedIndexChanged
        Select Case tbAddress.SelectedIndex
            Case 0
                txtHomeAdd.Focus()
            Case 1
                txtCompanyAdd.Focus()
            Case 2
                txtOtherAdd.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' One handler covers all three fields, so Save is enabled as soon as any of the first name,
    ''' second name or company is non-blank after trimming. It is disabled only when all three are
    ''' blank.
    ''' </summary>
    Private Sub txtName1_TextChanged(sender As Object, e As System.EventArgs) Handles txtName1.TextChanged, txtName2.TextChanged, txtCompany.TextChanged
        If txtName1.Text.Trim <> "" Or txtName2.Text.Trim <> "" Or txtCompany.Text.Trim <> "" Then
            btnSave.Enabled = True
        Else
            btnSave.Enabled = False
        End If
    End Sub

    Private Sub ESC_Key(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' &H1B is the Escape character. Pressing it runs the same code as the Cancel button, with
        ' the key event args passed on as its EventArgs.
        If Asc(e.KeyChar) = &H1B Then
            btnCancel_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Tooltip text is assigned on mouse entry from the localized contact strings, index 16 for the
    ''' add-photo button and 17 for the delete-photo button, so it always reflects the current
    ''' string table.
    ''' </summary>
    Private Sub ShowButtonToolTip(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddPic.MouseEnter, btnDeletePic.MouseEnter
        ' DirectCast is safe only because this handler is wired solely to Button controls.
        Dim btn As Button = DirectCast(sender, Button)

        Select Case btn.Name
            Case "btnAddPic"
                tip.SetToolTip(Me.btnAddPic, Program.strLng_Contact(16))
            Case "btnDeletePic"
                tip.SetToolTip(Me.btnDeletePic, Program.strLng_Contact(17))
        End Select
    End Sub

    Private Sub ShowCheckToolTip(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAnn1_Lun.MouseEnter, chkAnn2_Lun.MouseEnter, chkAnn3_Lun.MouseEnter, chkAnn4_Lun.MouseEnter, chkAnn1_Cal.MouseEnter, chkAnn2_Cal.MouseEnter, chkAnn3_Cal.MouseEnter, chkAnn4_Cal.MouseEnter
        Dim btn As CheckBox = DirectCast(sender, CheckBox)

        ' All four "_Lun" check boxes share string 12 and all four "_Cal" check boxes share string
        ' 13. Each one is listed separately because SetToolTip needs the specific control.
        Select Case btn.Name
            Case "chkAnn1_Lun"
                tip.SetToolTip(Me.chkAnn1_Lun, Program.strLng_Contact(12))
            Case "chkAnn2_Lun"
                tip.SetToolTip(Me.chkAnn2_Lun, Program.strLng_Contact(12))
            Case "chkAnn3_Lun"
                tip.SetToolTip(Me.chkAnn3_Lun, Program.strLng_Contact(12))
            Case "chkAnn4_Lun"
                tip.SetToolTip(Me.chkAnn4_Lun, Program.strLng_Contact(12))

            Case "chkAnn1_Cal"
                tip.SetToolTip(Me.chkAnn1_Cal, Program.strLng_Contact(13))
            Case "chkAnn2_Cal"
                tip.SetToolTip(Me.chkAnn2_Cal, Program.strLng_Contact(13))
            Case "chkAnn3_Cal"
                tip.SetToolTip(Me.chkAnn3_Cal, Program.strLng_Contact(13))
            Case "chkAnn4_Cal"
                tip.SetToolTip(Me.chkAnn4_Cal, Program.strLng_Contact(13))
        End Select
    End Sub

    '====可以自己改動RaiseEvent參數
    Public Delegate Sub RetunResultEventHandler(sender As Object, ItemTypeNo As String, ProcessType As String)

#End Region

End Class

' Loads one contact from mContact into this edit form, checks and copies the edits back, and tells
' a listener through RetunResult. SetDetails fills the controls. btnSave_Click validates, writes
' every field back to mContact, then calls AddData or UpdateData depending on isNewItem, stores or
' deletes the photo, raises the event and closes. mContact, PhotoAvailable and the numeric codes
' kept in each lblCallN_Title.Tag are shared between loading and saving. The special-day checkbox
' handlers show or hide their date controls, and SetShownNameCombo offers display-name choices
' built from the two name fields and the company.
#Region "Import library.."
Imports System.Data
Imports System.Math
Imports System.Drawing
Imports System
#End Region


Partial Public Class frmPopContact
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Starts with SetClear so nothing from an earlier contact is left behind. The special-day
    ''' blocks only write when their flag is set, so an unflagged day keeps whatever SetClear left.
    ''' Each call row keeps its numeric type code in the label's Tag, which btnSave_Click reads
    ''' back.
    ''' </summary>
    Private Sub SetDetails()

        SetClear()
        ' The category is stored as a number and shown by name. btnSave_Click turns the name back
        ' into a number with GetCatNoByCatName("CO", ...).
        cmbCat.Text = cMyMethod.GetData.GetCatNameByCatNo(mContact.CoCat)

        txtName1.Text = mContact.CoName1
        txtName2.Text = mContact.CoName2
        txtTitle.Text = mContact.CoTitle
        txtPosition.Text = mContact.CoPosition
        txtCompany.Text = mContact.CoCompany
        ' This is set before SetShownNameCombo runs, and that method only puts in the first
        ' candidate when Text is empty.
        cmbShowName.Text = mContact.CoShownName
        SetShownNameCombo()

        txtHomeAdd.Text = mContact.CoAddHome
        ' The tab icon is only set to "Available" when the address is not empty. It is never reset
        ' here.
        If txtHomeAdd.Text <> "" Then tbAddress.TabPages("Home").ImageKey = "Available"
        txtCompanyAdd.Text = mContact.CoAddCompany
        If txtCompanyAdd.Text <> "" Then tbAddress.TabPages("Company").ImageKey = "Available"
        txtOtherAdd.Text = mContact.CoAddOther
        If txtOtherAdd.Text <> "" Then tbAddress.TabPages("Other").ImageKey = "Available"

        ' Title, date and the two flag checkboxes are loaded only when the day is enabled. Setting
        ' chkAnn1.Checked also fires chkAnn1_CheckedChanged, which shows the date controls.
        If mContact.CoSday1_Chk Then
            chkAnn1.Checked = True
            txtAnn1.Text = mContact.CoSday1_Title
            CDateTextbox1.DateString = mContact.CoSday1_Date
            chkAnn1_Lun.Checked = mContact.CoSday1_Lun
            chkAnn1_Cal.Checked = mContact.CoSday1_Cal
        End If

        If mContact.CoSday2_Chk Then
            chkAnn2.Checked = True
            txtAnn2.Text = mContact.CoSday2_Title
            CDateTextbox2.DateString = mContact.CoSday2_Date
            chkAnn2_Lun.Checked = mContact.CoSday2_Lun
            chkAnn2_Cal.Checked = mContact.CoSday2_Cal
        End If

        If mContact.CoSday3_Chk Then
            chkAnn3.Checked = True
            txtAnn3.Text = mContact.CoSday3_Title
            CDateTextbox3.DateString = mContact.CoSday3_Date
            chkAnn3_Lun.Checked = mContact.CoSday3_Lun
            chkAnn3_Cal.Checked = mContact.CoSday3_Cal
        End If

        If mContact.CoSday4_Chk Then
            chkAnn4.Checked = True
            txtAnn4.Text = mContact.CoSday4_Title
            CDateTextbox4.DateString = mContact.CoSday4_Date
            chkAnn4_Lun.Checked = mContact.CoSday4_Lun
            chkAnn4_Cal.Checked = mContact.CoSday4_Cal
        End If

        ' The label shows strLng_Call for the stored code. Code 4 shows a mail button tagged "M",
        ' code 5 a web button tagged "W", and any other code hides the button. For example,
        ' CoCall1_Title = 5 gives strLng_Call(5) as the label and a visible btnCall1 with WebIcon.
        lblCall1_Title.Text = strLng_Call(mContact.CoCall1_Title)
        lblCall1_Title.Tag = mContact.CoCall1_Title
        txtCall1_No.Text = mContact.CoCall1_No
        If mContact.CoCall1_Title = 4 Then
            btnCall1.Image = MailIcon
            btnCall1.Tag = "M"
            btnCall1.Visible = True
        ElseIf mContact.CoCall1_Title = 5 Then
            btnCall1.Image = WebIcon
            btnCall1.Tag = "W"
            btnCall1.Visible = True
        Else
            btnCall1.Visible = False
        End If

        ' Same pattern as row 1, for row 2.
        lblCall2_Title.Text = strLng_Call(mContact.CoCall2_Title)
        lblCall2_Title.Tag = mContact.CoCall2_Title
        txtCall2_No.Text = mContact.CoCall2_No
        If mContact.CoCall2_Title = 4 Then
            btnCall2.Image = MailIcon
            btnCall2.Tag = "M"
            btnCall2.Visible = True
        ElseIf mContact.CoCall2_Title = 5 Then
            btnCall2.Image = WebIcon
            btnCall2.Tag = "W"
            btnCall2.Visible = True
        Else
            btnCall2.Visible = False

        End If

        ' Same pattern as row 1; rows 3 to 9 repeat it with their own controls.
        lblCall3_Title.Text = strLng_Call(mContact.CoCall3_Title)
        lblCall3_Title.Tag = mContact.CoCall3_Title
        txtCall3_No.Text = mContact.CoCall3_No
        If mContact.CoCall3_Title = 4 Then
            btnCall3.Image = MailIcon
            btnCall3.Tag = "M"
            btnCall3.Visible = True
        ElseIf mContact.CoCall3_Title = 5 Then
            btnCall3.Image = WebIcon
            btnCall3.Tag = "W"
            btnCall3.Visible = True
        Else
            btnCall3.Visible = False
        End If

        lblCall4_Title.Text = strLng_Call(mContact.CoCall4_Title)
        lblCall4_Title.Tag = mContact.CoCall4_Title
        txtCall4_No.Text = mContact.CoCall4_No
        If mContact.CoCall4_Title = 4 Then
            btnCall4.Image = MailIcon
            btnCall4.Tag = "M"
            btnCall4.Visible = True
        ElseIf mContact.CoCall4_Title = 5 Then
            btnCall4.Image = WebIcon
            btnCall4.Tag = "W"
            btnCall4.Visible = True
        Else
            btnCall4.Visible = False
        End If

        lblCall5_Title.Text = strLng_Call(mContact.CoCall5_Title)
        lblCall5_Title.Tag = mContact.CoCall5_Title
        txtCall5_No.Text = mContact.CoCall5_No
        If mContact.CoCall5_Title = 4 Then
            btnCall5.Image = MailIcon
            btnCall5.Tag = "M"
            btnCall5.Visible = True
        ElseIf mContact.CoCall5_Title = 5 Then
            btnCall5.Image = WebIcon
            btnCall5.Tag = "W"
            btnCall5.Visible = True
        Else
            btnCall5.Visible = False
        End If

        lblCall6_Title.Text = strLng_Call(mContact.CoCall6_Title)
        lblCall6_Title.Tag = mContact.CoCall6_Title
        txtCall6_No.Text = mContact.CoCall6_No
        If mContact.CoCall6_Title = 4 Then
            btnCall6.Image = MailIcon
            btnCall6.Tag = "M"
            btnCall6.Visible = True
        ElseIf mContact.CoCall6_Title = 5 Then
            btnCall6.Image = WebIcon
            btnCall6.Tag = "W"
            btnCall6.Visible = True
        Else
            btnCall6.Visible = False
        End If

        lblCall7_Title.Text = strLng_Call(mContact.CoCall7_Title)
        lblCall7_Title.Tag = mContact.CoCall7_Title
        txtCall7_No.Text = mContact.CoCall7_No
        If mContact.CoCall7_Title = 4 Then
            btnCall7.Image = MailIcon
            btnCall7.Tag = "M"
            btnCall7.Visible = True
        ElseIf mContact.CoCall7_Title = 5 Then
            btnCall7.Image = WebIcon
            btnCall7.Tag = "W"
            btnCall7.Visible = True
        Else
            btnCall7.Visible = False
        End If

        lblCall8_Title.Text = strLng_Call(mContact.CoCall8_Title)
        lblCall8_Title.Tag = mContact.CoCall8_Title
        txtCall8_No.Text = mContact.CoCall8_No
        If mContact.CoCall8_Title = 4 Then
            btnCall8.Image = MailIcon
            btnCall8.Tag = "M"
            btnCall8.Visible = True
        ElseIf mContact.CoCall8_Title = 5 Then
            btnCall8.Image = WebIcon
            btnCall8.Tag = "W"
            btnCall8.Visible = True
        Else
            btnCall8.Visible = False
        End If

        lblCall9_Title.Text = strLng_Call(mContact.CoCall9_Title)
        lblCall9_Title.Tag = mContact.CoCall9_Title
        txtCall9_No.Text = mContact.CoCall9_No
        If mContact.CoCall9_Title = 4 Then
            btnCall9.Image = MailIcon
            btnCall9.Tag = "M"
            btnCall9.Visible = True
        ElseIf mContact.CoCall9_Title = 5 Then
            btnCall9.Image = WebIcon
            btnCall9.Tag = "W"
            btnCall9.Visible = True
        Else
            btnCall9.Visible = False
        End If

        '====================Memo=========================
        Uc_RichTextbox1.RTF_String = mContact.CoMemoRTF
        ' The Memo tab is marked only when the plain text is not blank. RTF that holds only
        ' formatting or whitespace does not count.
        If Uc_RichTextbox1.TEXT_String.Trim <> "" Then
            tbMain.TabPages("Memo").ImageKey = "Available"
        End If

        chkPrivate.Checked = mContact.CoPrivateChk

        'Photo
        If mContact.CoPicture Then
            PhotoAvailable = True
            mContact.LoadPBoxFromDB(pbPhoto, mContact.CoNo)
        Else
            pbPhoto.Image = My.Resources.NoImage
        End If


    End Sub

    

    ''' <summary>
    ''' Checks run in order: first the shown name, then special days 1 to 4. The first failure moves
    ''' focus and exits, so nothing is written to mContact or saved. A date is only checked when its
    ''' day is enabled.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Trim(cmbShowName.Text) = "" Then
            ' Focus goes to txtName1 rather than the combo, because the shown-name choices are
            ' built from the name fields when they lose focus.
            MsgError(strLng_Message(4))
            txtName1.Select()
            Exit Sub
        End If

        ' VB's And evaluates both sides. It has no side effect here, because MaskCompleted is only
        ' read.
        If chkAnn1.Checked = True And Me.CDateTextbox1.MaskCompleted = False Then
            Me.CDateTextbox1.Focus()
            Me.CDateTextbox1.SelectAll()
            Exit Sub
        End If
        If chkAnn2.Checked = True And Me.CDateTextbox2.MaskCompleted = False Then
            Me.CDateTextbox2.Focus()
            Me.CDateTextbox2.SelectAll()
            Exit Sub
        End If
        If chkAnn3.Checked = True And Me.CDateTextbox3.MaskCompleted = False Then
            Me.CDateTextbox3.Focus()
            Me.CDateTextbox3.SelectAll()
            Exit Sub
        End If
        If chkAnn4.Checked = True And Me.CDateTextbox4.MaskCompleted = False Then
            Me.CDateTextbox4.Focus()
            Me.CDateTextbox4.SelectAll()
            Exit Sub
        End If

        ' Text fields are trimmed before storing. The memo is kept both as plain text and as RTF.
        With mContact
            .CoCreateDate = dtpCreate.Value
            .CoMemo = Uc_RichTextbox1.TEXT_String
            .CoMemoRTF = Uc_RichTextbox1.RTF_String
            ' "CO" is passed with the category name. The result replaces CoCat even if the user
            ' did not change the category.
            .CoCat = cMyMethod.GetData.GetCatNoByCatName("CO", cmbCat.Text)
            .CoName1 = Trim(txtName1.Text)
            .CoName2 = Trim(txtName2.Text)
            .CoTitle = Trim(txtTitle.Text)
            .CoPosition = Trim(txtPosition.Text)
            .CoCompany = Trim(txtCompany.Text)
            .CoShownName = Trim(cmbShowName.Text)
            .CoAddHome = Trim(txtHomeAdd.Text)
            .CoAddCompany = Trim(txtCompanyAdd.Text)
            .CoAddOther = Trim(txtOtherAdd.Text)

            ' A disabled day is stored with an empty title and date and both flags False, so old
            ' values are not kept in the record.
            .CoSday1_Chk = chkAnn1.Checked
            If chkAnn1.Checked Then
                .CoSday1_Title = Trim(txtAnn1.Text)
                .CoSday1_Date = CDateTextbox1.DateString
                .CoSday1_Lun = chkAnn1_Lun.Checked
                .CoSday1_Cal = chkAnn1_Cal.Checked
            Else
                .CoSday1_Title = ""
                .CoSday1_Date = ""
                .CoSday1_Lun = False
                .CoSday1_Cal = False
            End If

            .CoSday2_Chk = chkAnn2.Checked
            If chkAnn2.Checked Then
                .CoSday2_Title = Trim(txtAnn2.Text)
                .CoSday2_Date = CDateTextbox2.DateString
                .CoSday2_Lun = chkAnn2_Lun.Checked
                .CoSday2_Cal = chkAnn2_Cal.Checked
            Else
                .CoSday2_Title = ""
                .CoSday2_Date = ""
                .CoSday2_Lun = False
                .CoSday2_Cal = False
            End If

            ' Same rule as day 1, for day 3.
            .CoSday3_Chk = chkAnn3.Checked
            If chkAnn3.Checked Then
                .CoSday3_Title = Trim(txtAnn3.Text)
                .CoSday3_Date = CDateTextbox3.DateString
                .CoSday3_Lun = chkAnn3_Lun.Checked
                .CoSday3_Cal = chkAnn3_Cal.Checked
            Else
                .CoSday3_Title = ""
                .CoSday3_Date = ""
                .CoSday3_Lun = False
                .CoSday3_Cal = False

            End If
            ' Same rule as day 1, for day 4.
            .CoSday4_Chk = chkAnn4.Checked
            If chkAnn4.Checked Then
                .CoSday4_Title = Trim(txtAnn4.Text)
                .CoSday4_Date = CDateTextbox4.DateString
                .CoSday4_Lun = chkAnn4_Lun.Checked
                .CoSday4_Cal = chkAnn4_Cal.Checked
            Else
                .CoSday4_Title = ""
                .CoSday4_Date = ""
                .CoSday4_Lun = False
                .CoSday4_Cal = False
            End If

            ' Each Tag holds the numeric code set in SetDetails and is assigned straight back from
            ' Object. Only the number text is trimmed.
            .CoCall1_Title = lblCall1_Title.Tag
            .CoCall1_No = Trim(txtCall1_No.Text)
            .CoCall2_Title = lblCall2_Title.Tag
            .CoCall2_No = Trim(txtCall2_No.Text)
            .CoCall3_Title = lblCall3_Title.Tag
            .CoCall3_No = Trim(txtCall3_No.Text)
            .CoCall4_Title = lblCall4_Title.Tag
            .CoCall4_No = Trim(txtCall4_No.Text)
            .CoCall5_Title = lblCall5_Title.Tag
            .CoCall5_No = Trim(txtCall5_No.Text)
            .CoCall6_Title = lblCall6_Title.Tag
            .CoCall6_No = Trim(txtCall6_No.Text)
            .CoCall7_Title = lblCall7_Title.Tag
            .CoCall7_No = Trim(txtCall7_No.Text)
            .CoCall8_Title = lblCall8_Title.Tag
            .CoCall8_No = Trim(txtCall8_No.Text)
            .CoCall9_Title = lblCall9_Title.Tag
            .CoCall9_No = Trim(txtCall9_No.Text)

            .CoPrivateChk = chkPrivate.Checked

            ' CoPicture follows PhotoAvailable, which is the same flag that chooses between saving
            ' and deleting the photo below.
            .CoPicture = PhotoAvailable

            ' AddData(True) for a new item, otherwise UpdateData. The ElseIf condition is simply
            ' the opposite of the If.
            If isNewItem Then
                .AddData(True)
            ElseIf Not isNewItem Then
                .UpdateData()
            End If

            ''Photo
            If PhotoAvailable Then
                .SavePBoxToDB(pbPhoto, mContact.CoNo)
            Else
                .DeletePhoto(mContact.CoNo)
            End If

            ' The listener gets the key "CO" followed by the contact number and the action
            ' "ADD_EDIT". RaiseEvent runs the handlers before Close below.
            RaiseEvent RetunResult(Me, "CO" & mContact.CoNo, "ADD_EDIT")

        End With

        ' Runs only after the event handlers have returned.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Nothing is copied back to mContact, so any edits are dropped.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' No data is removed here. The form only raises "DELETE" with the "CO" plus number key and
    ''' closes, and acting on it is left to the listener.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        RaiseEvent RetunResult(Me, "CO" & mContact.CoNo, "DELETE")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the title box is disabled; the date and both flags are hidden. Their values stay in
    ''' place, and btnSave_Click ignores them while the day is unchecked.
    ''' </summary>
    Private Sub chkAnn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAnn1.CheckedChanged
        If chkAnn1.Checked = True Then
            txtAnn1.Enabled = True
            CDateTextbox1.Visible = True
            chkAnn1_Lun.Visible = True
            chkAnn1_Cal.Visible = True

        Else
            txtAnn1.Enabled = False
            CDateTextbox1.Visible = False
            chkAnn1_Lun.Visible = False
            chkAnn1_Cal.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Same toggling as day 1, for day 2.
    ''' </summary>
    Private Sub chkAnn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAnn2.CheckedChanged
        If chkAnn2.Checked = True Then
            txtAnn2.Enabled = True
            CDateTextbox2.Visible = True
            chkAnn2_Lun.Visible = True
            chkAnn2_Cal.Visible = True

        Else
            txtAnn2.Enabled = False
            CDateTextbox2.Visible = False
            chkAnn2_Lun.Visible = False
            chkAnn2_Cal.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same toggling as day 1, for day 3.
    ''' </summary>
    Private Sub chkAnn3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAnn3.CheckedChanged
        If chkAnn3.Checked = True Then
            txtAnn3.Enabled = True
            CDateTextbox3.Visible = True
            chkAnn3_Lun.Visible = True
            chkAnn3_Cal.Visible = True

        Else
            txtAnn3.Enabled = False
            CDateTextbox3.Visible = False
            chkAnn3_Lun.Visible = False
            chkAnn3_Cal.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same toggling as day 1. The repeated Visible line has no extra effect.
    ''' </summary>
    Private Sub chkAnn4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAnn4.CheckedChanged
        If chkAnn4.Checked = True Then
            txtAnn4.Enabled = True
            CDateTextbox4.Visible = True
            CDateTextbox4.Visible = True
            chkAnn4_Lun.Visible = True
            chkAnn4_Cal.Visible = True
        Else
            txtAnn4.Enabled = False
            CDateTextbox4.Visible = False
            chkAnn4_Lun.Visible = False
            chkAnn4_Cal.Visible = False

        End If

    End Sub


    ''' <summary>
    ''' Runs when the company or either name field loses focus, and from SetDetails. The list is
    ''' rebuilt from the trimmed values for each of the eight blank/non-blank combinations. For
    ''' example, Name1 "A", Name2 "B", Company "C" gives "A, B", "B A", "C", "A, B (C)" and "C (A,
    ''' B)".
    ''' </summary>
    Private Sub SetShownNameCombo() Handles txtCompany.Leave, txtName1.Leave, txtName2.Leave
        cmbShowName.Items.Clear()
        ' When all three are blank there are no items, and the shown name is cleared. That makes
        ' btnSave_Click refuse to save.
        If Trim(txtName1.Text) = "" And Trim(txtName2.Text) = "" And Trim(txtCompany.Text) = "" Then
            cmbShowName.Text = ""
        ElseIf Trim(txtName1.Text) <> "" And Trim(txtName2.Text) = "" And Trim(txtCompany.Text) = "" Then
            cmbShowName.Items.Add(Trim(txtName1.Text))

        ElseIf Trim(txtName1.Text) = "" And Trim(txtName2.Text) <> "" And Trim(txtCompany.Text) = "" Then
            cmbShowName.Items.Add(Trim(txtName2.Text))

        ElseIf Trim(txtName1.Text) = "" And Trim(txtName2.Text) = "" And Trim(txtCompany.Text) <> "" Then
            cmbShowName.Items.Add(Trim(txtCompany.Text))

        ElseIf Trim(txtName1.Text) <> "" And Trim(txtName2.Text) <> "" And Trim(txtCompany.Text) = "" Then
            cmbShowName.Items.Add(Trim(txtName1.Text) & ", " & Trim(txtName2.Text))
            cmbShowName.Items.Add(Trim(txtName2.Text) & " " & Trim(txtName1.Text))

        ElseIf Trim(txtName1.Text) <> "" And Trim(txtName2.Text) = "" And Trim(txtCompany.Text) <> "" Then
            cmbShowName.Items.Add(Trim(txtName1.Text))
            cmbShowName.Items.Add(Trim(txtName1.Text) & " (" & Trim(txtCompany.Text) & ")")
            cmbShowName.Items.Add(Trim(txtCompany.Text) & " (" & Trim(txtName1.Text) & ")")

        ElseIf Trim(txtName1.Text) = "" And Trim(txtName2.Text) <> "" And Trim(txtCompany.Text) <> "" Then
            cmbShowName.Items.Add(Trim(txtName2.Text))
            cmbShowName.Items.Add(Trim(txtName2.Text) & " (" & Trim(txtCompany.Text) & ")")
            cmbShowName.Items.Add(Trim(txtCompany.Text) & " (" & Trim(txtName2.Text) & ")")

        ElseIf Trim(txtName1.Text) <> "" And Trim(txtName2.Text) <> "" And Trim(txtCompany.Text) <> "" Then
            cmbShowName.Items.Add(Trim(txtName1.Text) & ", " & Trim(txtName2.Text))
            cmbShowName.Items.Add(Trim(txtName2.Text) & " " & Trim(txtName1.Text))
            cmbShowName.Items.Add(Trim(txtCompany.Text))
            cmbShowName.Items.Add(Trim(txtName1.Text) & ", " & Trim(txtName2.Text) & " (" & Trim(txtCompany.Text) & ")")
            cmbShowName.Items.Add(Trim(txtCompany.Text) & " (" & Trim(txtName1.Text) & ", " & Trim(txtName2.Text) & ")")

        End If

        ' Only an empty Text gets the first candidate, so a name already chosen or typed is kept.
        ' With no items, Items(0) throws and the empty catch leaves Text empty.
        Try
            If cmbShowName.Text = "" Then cmbShowName.Text = cmbShowName.Items(0)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all nine dropdown labels. It places lvCallTitle just to the right of the
    ''' clicked label at 75 by 145 and records the label's name in lvCallTitle.Tag. For example, a
    ''' label at Left 10, Width 20, Top 200 gives position (30, 200), and then Top is limited to
    ''' 124.
    ''' </summary>
    Private Sub lblDrp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDrp1.Click, lblDrp2.Click, lblDrp3.Click, lblDrp4.Click, _
                                                                        lblDrp5.Click, lblDrp6.Click, lblDrp7.Click, lblDrp8.Click, _
                                                                        lblDrp9.Click
        Dim lbl As Label

        lbl = CType(sender, Label)
        Me.lvCallTitle.Tag = lbl.Name
        Me.lvCallTitle.SetBounds(lbl.Left + lbl.Width, lbl.Top, 75, 145)
        ' Caps Top at 124 so that lower rows open the list higher up instead of at their own
        ' height.
        If lvCallTitle.Top > 124 Then lvCallTitle.Top = 124
        Me.lvCallTitle.Visible = True
        ' Focus moves to the list and any earlier selection is cleared, so no call type starts out
        ' chosen.
        Me.lvCallTitle.Select()
        Me.lvCallTitle.SelectedItems.Clear()

    End Sub


End Class

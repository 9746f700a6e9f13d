Public Class cfrmNote
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_REFNOTE
    Private mChangeCat As Boolean = False

    Public Property ChangeCat() As Boolean
        Get
            Return mChangeCat
        End Get
        Set(ByVal value As Boolean)
            mChangeCat = value
        End Set
    End Property

    Private Sub UpdateCategory()
        ' The box is refilled only after a caller sets ChangeCat, and the flag is cleared after
        ' one refill.
        If mChangeCat = True Then
            cMyMethod.Setting.SetComboBox(cmbCat, "NT", 1, True)
            ' IsInitializing stops cmbCat_SelectedIndexChanged from reloading the list or opening
            ' the category popup while the box is refilled. The text is then set back to the
            ' category held in Tag, so the list stays on the category the user had chosen.
            IsInitializing = True
            cmbCat.SelectedIndex = 0
            cmbCat.Text = cmbCat.Tag.ToString
            cmbCat.Tag = cmbCat.Text
            IsInitializing = False
            mChangeCat = False
        End If
    End Sub

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        tbMain.ImageList = frmIcons.Img16x16Tab
        ClearPreview()
    End Sub

    Public Sub Loading()
        ' Set Language
        LoadLangText()

        ' Set Image for every button
        btnAdd.Image = frmIcons.img16x16.Images("AddItem")
        btnDel.Image = frmIcons.img16x16.Images("DeleteItem")
        btnFilter.Image = frmIcons.img16x16.Images("FilterOn")
        btnCancel.Image = frmIcons.img16x16.Images("FilterOff")

        ' Set combobox
        cMyMethod.Setting.SetComboBox(cmbCat, "NT", 1, True)
        ' This guard keeps the first selection from loading the list. The list is loaded once, at
        ' the end of Loading. Tag keeps the starting category so a cancelled popup can restore it.
        IsInitializing = True
        cmbCat.SelectedIndex = 0
        cmbCat.Tag = cmbCat.Text
        IsInitializing = False

        ' Set List header
        cSetLst.SetText(rlstNote)
        cSetLst.ResizeColume(rlstNote)

        ' Set Item in master List
        cSetItemToList.Note.AddNoteList(rlstNote, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("NT", cmbCat.Text), txtFilter.Text.Trim)
    End Sub

    Public Sub UpdateScreen()
        ' Update category combobox
        UpdateCategory()

        ' The notes of the category whose text holds the filter word, if there is one.
        cSetItemToList.Note.AddNoteList(rlstNote, RowSelection.SELECTED, True, cMyMethod.GetData.GetCatNoByCatName("NT", cmbCat.Text), txtFilter.Text.Trim)
    End Sub

    Private Sub LoadLangText()
        lblCat.Text = strLng_Action(2) & " :"
        lblFilter.Text = strLng_General(24) & " :"
        tpMemo.Text = strLng_General(20)
        tpAttach.Text = strLng_Action(23)
        Uc_AttachedListView1.ItemText = strLng_Action(23) ' Item
        Uc_AttachedListView1.PathText = strLng_Action(28)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        MainForm.MemoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        rlstNote.DeleteSelecetdItemInList_DB(True)
    End Sub

#Region "Preview"
    Private Sub rlstNote_NeedToUpdateDetails() Handles rlstNote.NeedToUpdateDetails
        ' An empty list has no note to show.
        If rlstNote.Items.Count = 0 Then
            ClearPreview()
        Else
            SetPreview()
        End If
    End Sub

    Private Sub ClearPreview()
        tpMemo.ImageKey = "MemoOff"
        tpAttach.ImageKey = "AttachOff"
        lblModified.Text = ""
        lblPrivateIcon.Image = frmIcons.img16x16.Images("LockOff")
        Uc_RichTextbox1.ClearText()
        Uc_AttachedListView1.ClearList()
    End Sub

    ''' <summary>
    ''' Shows the note held in mNote, so that object must be loaded before this is called.
    ''' </summary>
    Private Sub SetPreview()
        ' Reset first so the attachments and icons of the previous note never carry over.
        ClearPreview()

        tpMemo.ImageKey = "MemoOn"
        lblModified.Text = strLng_Action(30) & ": " & mNote.NtModifiedDate.ToLongDateString & " " & mNote.NtModifiedDate.ToShortTimeString
        Uc_RichTextbox1.RTF_String = mNote.NtMemoRTF

        ' "None" marks a note without attachments; the list then stays empty.
        If mNote.NtAttachLink <> "None" Then
            Uc_AttachedListView1.SetDataString = mNote.NtAttachLink
            tpAttach.ImageKey = "AttachOn"
        End If

        If mNote.NtPrivateChk = True Then
            lblPrivateIcon.Image = frmIcons.img16x16.Images("LockOn")
        End If
    End Sub
#End Region

    Private Sub cmbCat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCat.SelectedIndexChanged
        If IsInitializing = False Then
            Dim frmC As frmPopCategory
            ' The popup entry is never stored in Tag, so Tag always holds the last category that
            ' filtered the list. On Cancel the box goes back to it without reloading.
            If cmbCat.Text = strLng_General(19) Then
                frmC = New frmPopCategory("NT")
                If frmC.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    IsInitializing = True
                    cmbCat.Text = CStr(cmbCat.Tag)
                    IsInitializing = False
                End If
                frmC.Dispose()

            Else
                cmbCat.Tag = cmbCat.Text
                cSetItemToList.Note.AddNoteList(rlstNote, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("NT", cmbCat.Text), txtFilter.Text.Trim)
            End If

        End If
    End Sub

    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        ' Query note list with filter word
        If Trim(txtFilter.Text) = "" Then
            txtFilter.BackColor = Color.White
        Else
            txtFilter.BackColor = Color.Yellow
            txtFilter.SelectionStart = 0
            txtFilter.SelectionLength = Len(txtFilter.Text)
        End If

        cSetItemToList.Note.AddNoteList(rlstNote, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("NT", cmbCat.Text), txtFilter.Text.Trim)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If txtFilter.Text = "" Then Exit Sub

        ' Clear Filter text
        txtFilter.Text = ""
        txtFilter.BackColor = Color.White

        ' Query note list
        cSetItemToList.Note.AddNoteList(rlstNote, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("NT", cmbCat.Text), txtFilter.Text.Trim)
    End Sub

    ''' <summary>
    ''' Esc in the note list clears the filter the same way Cancel does.
    ''' </summary>
    Private Sub rlstNote_ESCEvent() Handles rlstNote.ESCEvent
        btnCancel_Click(Me, EventArgs.Empty)
    End Sub

    Private Sub txtFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilter.Click
        txtFilter.SelectionStart = 0
        txtFilter.SelectionLength = Len(txtFilter.Text)
    End Sub

    Private Sub txtFilter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFilter.KeyPress
        ' Enter applies the filter, and Esc clears it only when there is text.
        If e.KeyChar = Microsoft.VisualBasic.Chr(13) Then
            Call btnFilter_Click(sender, e)
        ElseIf Asc(e.KeyChar) = 27 Then
            If txtFilter.Text <> "" Then
                Call btnCancel_Click(sender, e)
            End If
        End If
    End Sub

End Class

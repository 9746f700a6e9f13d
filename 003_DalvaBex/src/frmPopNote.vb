''' <summary>
''' A dialog for creating or editing one note, held in the shared Program.mNote object, which must
''' reference a note before the form loads. The constructor stores whether the note is new, plus
''' optional starting RTF text and attachment data. Load sets localized captions and fills the
''' category list. It then either clears the fields and seeds them from the constructor values, or
''' copies Program.mNote into the controls. Save writes the controls back into Program.mNote, adds
''' or updates it, and raises RetunResult with "ADD_EDIT". Delete raises RetunResult with "DELETE"
''' and leaves the actual removal to whoever handles the event.
''' </summary>
Public Class frmPopNote
    ''' <summary>
    ''' Decides two things: whether Load calls SetClear or SetDetails, and whether Save calls
    ''' AddData or UpdateData.
    ''' </summary>
    Private isNewItem As Boolean
    Private ItemTitle As String
    Private ItemAttach As String

    ''' <summary>
    ''' ItemType is "NT" followed by the note number. ProcessType is either "ADD_EDIT" or "DELETE".
    ''' </summary>
    Public Event RetunResult(ByVal sender As Object, ByVal ItemType As String, ByVal ProcessType As String)

    '------------------------------------------------------------------------------------
    ' when start this form
    '------------------------------------------------------------------------------------
    Public Sub New(ByVal isNew As Boolean, Optional ByVal MyItemTitle As String = "", Optional ByVal MyitemAttach As String = "None")

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isNewItem = isNew
        ' An empty string means the editor stays blank. Any other value is loaded as RTF, not as
        ' plain text.
        ItemTitle = MyItemTitle
        ItemAttach = MyitemAttach
    End Sub

    Private Sub frmPopNote_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focus is set on every activation, not only the first, so returning to the dialog puts
        ' typing back in the editor.
        Me.Uc_RichTextbox1.Focus()
    End Sub

    Private Sub frmPopNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Language
        ' form load
        Me.Text = strLng_General(10)

        tbMain.TabPages("General").Text = strLng_Action(26) 'Manual(26)
        tbMain.TabPages("Attach").Text = strLng_Action(23) 'Attach(23)

        btnSave.Text = strLng_Btn(0)
        btnCancel.Text = strLng_Btn(1)
        btnDelete.Text = strLng_Btn(2)

        lblCat.Text = strLng_Action(2) & " :" 'Category(2)
        lblNote.Text = strLng_General(20) 'Note
        chkPrivate.Text = strLng_Action(13) 'Pricate Mode

        lblAttach.Text = strLng_Action(23) 'Attach

        'Load Cat
        cMyMethod.Setting.SetComboBox(cmbCat, "NT", 2, True)
        If isNewItem Then
            '#########################################################################################################
            ' Create New
            '#########################################################################################################
            SetClear()
            ' The empty branch keeps the editor text that SetClear just cleared.
            If ItemTitle = "" Then
            Else
                Uc_RichTextbox1.RTF_String = ItemTitle
            End If
            ' This is applied after SetClear has emptied the list, so the constructor value,
            ' "None" by default, becomes the starting attachment data.
            athList.SetDataString = ItemAttach
            ' For this display mode the category from the main form's note control replaces the
            ' Unfiled default that SetClear set.
            If IngDisplay = MyDisplay.NOW_REFNOTE Then
                '24hour 화면에서 호출시
                Me.cmbCat.Text = MainForm.ctrNote.cmbCat.Text
            End If
        Else
            '#########################################################################################################
            ' Edit item
            '#########################################################################################################
            SetDetails()
        End If

    End Sub

#Region "Buttons"
    Private Sub SetClear()

        '#########################################################################################################
        ' Create New
        '#########################################################################################################

        Me.dtpCreate.Value = Now.Date
        ' A new note's header always shows today's date.
        lblHeader.Text = Program.strLng_General(10) & " (" & strLng_Action(0) & ": " & Now.Date.ToShortDateString & ")"
        Me.cmbCat.Text = Program.strLng_CAT_Unfiled
        Me.Uc_RichTextbox1.ClearText()
        Me.lblModify.Text = ""
        Me.athList.ClearList()
        Me.chkPrivate.Checked = False
    End Sub

    ''' <summary>
    ''' SetClear runs first, so every control starts from its new-note state before the stored
    ''' values overwrite it.
    ''' </summary>
    Private Sub SetDetails()
        '#########################################################################################################
        ' Edit prm Item
        '#########################################################################################################

        SetClear()

        Dim myNote As cNote
        myNote = Program.mNote

        Me.dtpCreate.Value = myNote.NtCreateDate
        ' The header date is read back from the picker after it has been set to the stored
        ' creation date.
        lblHeader.Text = Program.strLng_General(10) & " (" & strLng_Action(0) & ": " & Me.dtpCreate.Value.ToShortDateString & ")" '생성 
        lblModify.Text = strLng_Action(30) & ": " & myNote.NtModifiedDate.ToLongDateString & " " & myNote.NtModifiedDate.ToShortTimeString '수정 
        ' The stored value is a category number. It is turned into a name so the combo box can
        ' show it.
        cmbCat.Text = cMyMethod.GetData.GetCatNameByCatNo(myNote.NtCat)
        Uc_RichTextbox1.RTF_String = myNote.NtMemoRTF
        Application.DoEvents()

        chkPrivate.Checked = myNote.NtPrivateChk
        athList.SetDataString = myNote.NtAttachLink

        myNote = Nothing
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        '#########################################################################################################
        ' Save information and return the result(ADD, EDIT)
        '#########################################################################################################
        If Me.Uc_RichTextbox1.TEXT_String.Trim = "" Then
            Uc_RichTextbox1.Focus()
            Exit Sub
        End If
        Dim myNote As cNote

        myNote = Program.mNote
        ' The modified date changes only when the plain text (line breaks included) or the
        ' attachment string differs. For example, changing only the category or the private flag
        ' keeps the old modified date.
        If Me.Uc_RichTextbox1.TEXT_StringIncVBCRLF <> myNote.NtMemo Or athList.GetDataString <> myNote.NtAttachLink Then
            myNote.NtModifiedDate = Now()
        End If

        ' Maps the chosen name back to a number within the "NT" category set, the same set used to
        ' fill the combo box.
        myNote.NtCat = cMyMethod.GetData.GetCatNoByCatName("NT", Me.cmbCat.Text)
        myNote.NtMemo = Me.Uc_RichTextbox1.TEXT_StringIncVBCRLF
        myNote.NtMemoRTF = Me.Uc_RichTextbox1.RTF_String
        myNote.NtAttachLink = Me.athList.GetDataString
        myNote.NtPrivateChk = chkPrivate.Checked
        ' The creation date comes from the picker, so an edit can change it.
        myNote.NtCreateDate = Me.dtpCreate.Value

        If isNewItem Then
            myNote.AddData(True)
        Else
            myNote.UpdateData()
        End If

        ' The key is built from Program.mNote after AddData or UpdateData has run. For example,
        ' note number 42 gives "NT42".
        RaiseEvent RetunResult(Me, "NT" & Program.mNote.NtNo.ToString, "ADD_EDIT")

        myNote = Nothing
        ' Setting DialogResult on a modal form closes it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        '#########################################################################################################
        ' Cancel Modify
        '#########################################################################################################
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        '#########################################################################################################
        ' Delete Item
        '#########################################################################################################

        RaiseEvent RetunResult(Me, "NT" & Program.mNote.NtNo.ToString, "DELETE")
        ' No data is removed here. Closing a modal form with Close sets its DialogResult to
        ' Cancel.
        Me.Close()
    End Sub


#End Region

#Region "KEY EVENT"
    Private Sub ESC_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '#########################################################################################################
        ' Key pressed
        '#########################################################################################################
        If Asc(e.KeyChar) = 27 Then 'ESC키
            ' The Esc key (character code 27) takes the same path as the Cancel button.
            btnCancel_Click(sender, e) '취소 함수로 이동
        End If
    End Sub
#End Region
End Class

''' <summary>
''' Shows the contacts of the chosen category in a master list, with a detail panel and a list of
''' related actions for the current contact. The category combobox, the filter box and the buttons
''' each reload the master list through cSetItemToList.Contact.AddContactList. That call takes the
''' category number looked up by name under "CO" and the trimmed filter text. The IsInitializing
''' flag is raised around changes made in code, so cmbCat_SelectedIndexChanged ignores them.
''' cmbCat.Tag remembers the last category really chosen, so it can be restored. Loading must run
''' before UpdateScreen, because it fills the combobox and first sets Tag.
''' </summary>
Public Class cfrmContact
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_CONTACT
    ''' <summary>
    ''' When True, the next UpdateScreen rebuilds the category combobox once, and then the flag is
    ''' reset to False.
    ''' </summary>
    Dim mChangeCat As Boolean = False

    Public Property ChangeCat() As Boolean
        Get
            Return mChangeCat
        End Get
        Set(ByVal value As Boolean)
            mChangeCat = value
        End Set
    End Property

    Private Sub UpdateCategory()
        ' The items are rebuilt and index 0 is selected, but the text is then put back from Tag,
        ' so the category shown before the rebuild is kept. Tag is then re-synced with whatever
        ' text the combobox accepted. The flag keeps the change handler from reloading, because
        ' UpdateScreen reloads the list itself afterwards.
        If mChangeCat = True Then

            cMyMethod.Setting.SetComboBox(Me.cmbCat, "CO", 1, True)
            IsInitializing = True
            Me.cmbCat.SelectedIndex = 0
            Me.cmbCat.Text = Me.cmbCat.Tag.ToString()
            Me.cmbCat.Tag = Me.cmbCat.Text
            IsInitializing = False

            mChangeCat = False

        End If
    End Sub

    Public Sub Loading()
        ' Set Language
        LoadLangText()

        ' Set Image for every button
        Me.btnAdd.Image = frmIcons.img16x16.Images("AddItem")
        Me.btnDel.Image = frmIcons.img16x16.Images("DeleteItem")

        Me.btnFilter.Image = frmIcons.img16x16.Images("FilterOn")
        Me.btnCancel.Image = frmIcons.img16x16.Images("FilterOff")

        ' Set Detail area
        Me.Uc_DetailContact1.SetText()

        ' Set combobox
        cMyMethod.Setting.SetComboBox(Me.cmbCat, "CO", 1, True)
        ' Suppresses the change handler while the first category is selected. The master list is
        ' filled explicitly at the end of Loading instead.
        IsInitializing = True
        Me.cmbCat.SelectedIndex = 0
        Me.cmbCat.Tag = Me.cmbCat.Text
        IsInitializing = False

        ' Set List header
        cSetLst.SetText(Me.rlstContact)
        ' Column visibility comes from the preferences INI file, section SetCol, as
        ' comma-separated 1/0 flags, one per column. The default shows all six columns.
        cSetLst.SetColVisiable(Me.rlstContact, modINIFile.GetIniFileString("SetCol", "Act_Act1", "1,1,1,1,1,1", p_PrefFile))
        cSetLst.ResizeColume(Me.rlstContact)

        cSetLst.SetText(Me.rlstActInCont)
        cSetLst.SetColVisiable(Me.rlstActInCont, modINIFile.GetIniFileString("SetCol", "Act_Act2", "0,1,0,1,0,0,0,0,0,0,0,0,0", p_PrefFile))
        cSetLst.ResizeColume(Me.rlstActInCont)

        ' Set Item in master List
        cSetItemToList.Contact.AddContactList(Me.rlstContact, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("CO", Me.cmbCat.Text), "")
    End Sub

    Private Sub cfrmContact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Public Sub UpdateScreen()
        ' Update category combobox
        UpdateCategory()

        'Insert contact that belong to the category  into master list
        cSetItemToList.Contact.AddContactList(Me.rlstContact, RowSelection.SELECTED, True, cMyMethod.GetData.GetCatNoByCatName("CO", Me.cmbCat.Text), Me.txtFilter.Text.Trim)
    End Sub

    Private Sub LoadLangText()
        ' Set language
        Me.lblCat.Text = strLng_Action(2) & " :"
        Me.lblFilter.Text = strLng_General(24) & " :"
        Me.CGredientLabel2.Text = strLng_Project(13)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        MainForm.ContactToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        rlstContact.DeleteSelecetdItemInList_DB(True)
    End Sub

    ''' <summary>
    ''' Handles the result of an add/edit or delete. For ADD_EDIT the item type number is stored as
    ''' the selection first, so the refresh that follows can select that item again.
    ''' </summary>
    Private Sub ReturnProcess(ByVal sender As Object, ByVal ItemTypeNo As String, ByVal ProcessType As String)
        Select Case ProcessType
            Case "ADD_EDIT"
                ' Set the selected item of the listview
                rlstContact.SelectedItemTypeNo = ItemTypeNo

                ' Update data to listview
                modUpdateList.UpdateList_EachScreen()

            Case "DELETE"
                ' Delete select item in listview
                rlstContact.DeleteSelecetdItemInList_DB(True)

        End Select

    End Sub

    ''' <summary>
    ''' An empty list clears the details, the picture and the related actions. Otherwise the details
    ''' and related actions follow the current contact, and the selected row of the action list is
    ''' left as is.
    ''' </summary>
    Private Sub rlstContact_NeedToUpdateDetails() Handles rlstContact.NeedToUpdateDetails
        If rlstContact.Items.Count = 0 Then
            Me.Uc_DetailContact1.ClearDetail()
            Me.Uc_DetailContact1.ClearPicture()

            ' No action if empty
            rlstActInCont.Items.Clear()
        Else
            Me.Uc_DetailContact1.SetDetail()

            ' Update Action List showing activity in contact
            cSetItemToList.Action.AddActionsRelatedTo(rlstActInCont, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, 3, True)
        End If
    End Sub

    Private Sub cmbCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCat.SelectedIndexChanged
        If IsInitializing = False Then
            Dim frmC As frmPopCategory
            ' Choosing the entry whose text equals strLng_General(19) opens the category popup
            ' instead of filtering. On Cancel the previous category is put back from Tag, with the
            ' flag raised so no reload fires.
            If Me.cmbCat.Text = strLng_General(19) Then
                frmC = New frmPopCategory("CO")
                If frmC.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    IsInitializing = True
                    Me.cmbCat.Text = Me.cmbCat.Tag
                    IsInitializing = False
                End If
                frmC.Dispose()

            Else
                ' Tag is updated before the query, so this category is the one restored after a
                ' later cancelled popup.
                Me.cmbCat.Tag = Me.cmbCat.Text
                cSetItemToList.Contact.AddContactList(Me.rlstContact, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("CO", Me.cmbCat.Text), Me.txtFilter.Text.Trim)
            End If

        End If
    End Sub

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        ' Query contact list with filter word
        If Trim(Me.txtFilter.Text) = "" Then
            Me.txtFilter.BackColor = Color.White
        Else
            ' A yellow background marks that a filter is active. All the text is selected so the
            ' next typing replaces it.
            Me.txtFilter.BackColor = Color.Yellow
            Me.txtFilter.SelectionStart = 0
            Me.txtFilter.SelectionLength = Len(Me.txtFilter.Text)
        End If

        cSetItemToList.Contact.AddContactList(Me.rlstContact, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("CO", Me.cmbCat.Text), Me.txtFilter.Text.Trim)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' With no filter text there is nothing to clear, so the reload is skipped.
        If Me.txtFilter.Text = "" Then Exit Sub

        ' Clear Filter text
        Me.txtFilter.Text = ""
        Me.txtFilter.BackColor = Color.White


        ' Query contact list
        cSetItemToList.Contact.AddContactList(Me.rlstContact, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("CO", Me.cmbCat.Text), Me.txtFilter.Text.Trim)
    End Sub

    ''' <summary>
    ''' Pressing ESC in the master list clears the filter in the same way as btnCancel.
    ''' </summary>
    Private Sub rlstContact_ESCEvent() Handles rlstContact.ESCEvent

        If Me.txtFilter.Text = "" Then Exit Sub

        ' Clear Filter text
        Me.txtFilter.Text = ""
        Me.txtFilter.BackColor = Color.White


        ' Query contact list
        cSetItemToList.Contact.AddContactList(Me.rlstContact, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("CO", Me.cmbCat.Text), Me.txtFilter.Text.Trim)
    End Sub

    Private Sub txtFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilter.Click
        Me.txtFilter.SelectionStart = 0
        Me.txtFilter.SelectionLength = Len(Me.txtFilter.Text)
    End Sub

    Private Sub txtFilter_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFilter.KeyPress
        ' Enter (13) applies the filter. Esc (27) clears it, but only when the box holds text.
        If e.KeyChar = Microsoft.VisualBasic.Chr(13) Then
            Call btnFilter_Click(sender, e)
        ElseIf Asc(e.KeyChar) = 27 Then
            If Me.txtFilter.Text <> "" Then
                Call btnCancel_Click(sender, e)
            End If
        End If
    End Sub


End Class

' Shows a category-filtered list of items with two detail panels and swaps to a process panel that
' hands the selected item to a workflow control. When the workflow reports completion, the item is
' deleted and the list view returns. Loading sets up text, icons, the category combo and the list;
' UpdateScreen refreshes them later. The IsInitializing flag stops cmbCat's change handler from
' running during programmatic edits, and cmbCat.Tag holds the last accepted category text so it
' can be restored.
Imports Boot.UI
Imports RicherComponents.Controls
Imports System.Windows.Forms


Public Class cfrmSMaybe
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_SM

#Region "Properties have to call from outside"
    ''' <summary>
    ''' Set from outside; UpdateCategory rebuilds the combo only while this is True and then resets
    ''' it, so each request causes one rebuild.
    ''' </summary>
    Private mChangeCat As Boolean = False

    Public Property ChangeCat() As Boolean
        Get
            Return mChangeCat
        End Get
        Set(ByVal value As Boolean)
            mChangeCat = value
        End Set
    End Property


#End Region

#Region "Call from outside Sub"
    Private Sub UpdateCategory()
        If mChangeCat = True Then
            cMyMethod.Setting.SetComboBox(cmbCat, "SM", 1, True)
            ' Guards the change handler so repopulating the combo neither reloads the list nor
            ' opens the category popup.
            IsInitializing = True
            cmbCat.SelectedIndex = 0
            ' After the combo is refilled, the previously accepted text is put back from Tag, and
            ' Tag is then synced to whatever text the combo actually holds.
            cmbCat.Text = cmbCat.Tag.ToString
            cmbCat.Tag = cmbCat.Text
            IsInitializing = False
            mChangeCat = False
        End If
    End Sub

    Public Sub Loading()
        'GUI setting --------------------
        LoadLangText()
        btnAdd.Image = frmIcons.img16x16.Images("AddItem")
        btnDel.Image = frmIcons.img16x16.Images("DeleteItem")
        btnProcess.Font = New System.Drawing.Font(btnProcess.Font, btnProcess.Font.Style Or FontStyle.Bold)

        Uc_DetailSM1.SetText()
        Uc_DetailSM2.SetText()
        ' [For Data List] ----------------------------
        cMyMethod.Setting.SetComboBox(cmbCat, "SM", 1, True)
        IsInitializing = True
        ' The stored category number (default "0") is turned into its name; CInt throws if the
        ' stored value is not numeric.
        cmbCat.Text = cMyMethod.GetData.GetCatNameByCatNo(CInt(GetIniFileString("CmbSet", "SM_CmbCat", "0", p_PrefFile)))
        cmbCat.Tag = cmbCat.Text
        IsInitializing = False

        'Assing ListView 
        pnlSMList.Dock = DockStyle.Fill
        pnlProcess.Dock = DockStyle.Fill
        cSetLst.SetText(rlstSM)
        ' The default string holds six flags, one per list column.
        cSetLst.SetColVisiable(rlstSM, GetIniFileString("SetCol", "Act_Act1", "1,1,1,1,1,1", p_PrefFile))

       
        SetSMScreen(1)
    End Sub

    Public Sub UpdateScreen()

        UpdateCategory()
        ' The list is rebuilt for the category number that matches the combo's current text.
        cSetItemToList.SMaybe.AddSMList(rlstSM, RowSelection.SELECTED, True, cMyMethod.GetData.GetCatNoByCatName("SM", cmbCat.Text))
    End Sub

#End Region

   

#Region "Private Sub "
    Private Sub cfrmSMaybe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LoadLangText()
        lblCat.Text = strLng_Action(2) & " :"
        btnProcess.Text = strLng_Btn(4)

        btnList.Text = strLng_Btn(1)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
         MainForm.SomedayMaybeToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub ReturnProcess(ByVal sender As Object, ByVal ItemTypeNo As String, ByVal ProcessType As String)
        Select Case ProcessType
            Case "ADD_EDIT"
                rlstSM.SelectedItemTypeNo = ItemTypeNo 'Change selecteditemtypeno so that can call DELETE function.
                modUpdateList.UpdateList_EachScreen()

            Case "DELETE"
                rlstSM.DeleteSelecetdItemInList_DB(True)
        End Select

    End Sub
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        rlstSM.DeleteSelecetdItemInList_DB(True)
    End Sub

#Region "SMaybe List "
    Private Sub rlstSM_NeedToUpdateDetails() Handles rlstSM.NeedToUpdateDetails

        ' An empty list disables processing and clears both detail panels so no stale item stays
        ' shown.
        If rlstSM.Items.Count = 0 Then
            btnProcess.Enabled = False
            Uc_DetailSM2.ClearDetail()
            Uc_DetailSM1.ClearDetail()
        Else
            ' The item type number is read from the first column of the first selected row.
            Uc_WorkFlow1.ProcessItemTypeNo = rlstSM.SelectedItems(0).SubItems(0).Text
            Uc_WorkFlow1.ItemText = mSMaybe.SmMemoRTF
            Uc_WorkFlow1.ItemAttach = mSMaybe.SmAttachLink
            btnProcess.Enabled = True
            Uc_DetailSM2.SetDetail()
            Uc_DetailSM1.SetDetail()
        End If
    End Sub
#End Region

    Private Sub cmbCat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCat.SelectedIndexChanged
        If IsInitializing = True Then Exit Sub

        ' Choosing this entry opens the category dialog instead of filtering. On cancel, the last
        ' accepted category is restored under the guard so this handler does not run again. In
        ' either case the list is not reloaded here.
        If cmbCat.Text = strLng_General(19) Then

            Dim frmCat As New frmPopCategory("SM")
            If frmCat.ShowDialog() = DialogResult.Cancel Then
                IsInitializing = True
                cmbCat.Text = CStr(cmbCat.Tag)
                IsInitializing = False
            End If
            frmCat.Dispose()
            Exit Sub
        End If

        ' Tag records the newly accepted category so a later cancelled popup can fall back to it.
        cmbCat.Tag = cmbCat.Text
        cSetItemToList.SMaybe.AddSMList(rlstSM, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("SM", cmbCat.Text))


    End Sub
    ''' <summary>
    ''' Mode 1 reloads the list and shows it, and mode 2 only swaps panels. Any other value changes
    ''' nothing.
    ''' </summary>
    Private Sub SetSMScreen(ByVal mode As Integer)
        Select Case mode
            Case 1 'show list
                cSetItemToList.SMaybe.AddSMList(rlstSM, RowSelection.SELECTED, True, cMyMethod.GetData.GetCatNoByCatName("SM", cmbCat.Text))
                pnlSMList.Visible = True
                pnlProcess.Visible = False

            Case 2 'show 
                pnlSMList.Visible = False
                pnlProcess.Visible = True
        End Select
    End Sub


    Private Sub btnProcess_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        SetSMScreen(2)
    End Sub

    Private Sub btnList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnList.Click
        SetSMScreen(1)
    End Sub


    Private Sub Uc_WorkFlow1_ProcessCompletedAndDeletedData() Handles Uc_WorkFlow1.ProcessCompletedProcess
        ' The record for the current SmNo is deleted before mode 1 reloads the list, so the
        ' deleted item no longer appears.
        mSMaybe.DeleteDataByNo(mSMaybe.SmNo)
        SetSMScreen(1)
    End Sub

    ''' <summary>
    ''' Opens the process panel for a record chosen elsewhere. For example, MyNo 42 loads that
    ''' record and gives ProcessItemTypeNo "SM42". Only the first detail panel is refreshed.
    ''' </summary>
    Public Sub SetSMProcessFromOutside(ByVal MyNo As Integer)
        SetSMScreen(2)
        MainForm.sTab.SelectedIndex = 10
        mSMaybe.Set_m_DataByNo(MyNo)
        Uc_WorkFlow1.ProcessItemTypeNo = "SM" & mSMaybe.SmNo.ToString
        Uc_WorkFlow1.ItemText = mSMaybe.SmMemoRTF
        Uc_WorkFlow1.ItemAttach = mSMaybe.SmAttachLink
        Uc_DetailSM1.SetDetail()
    End Sub
#End Region

End Class

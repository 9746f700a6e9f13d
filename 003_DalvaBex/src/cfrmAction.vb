' Runs an action screen with two tabs: a full action list, and a second view whose list calls get
' a True flag plus the day count from NumericUpDown1. Every refresh looks up category numbers from
' the texts of cmbCat ("GE") and cmbContext ("AT"), fills rlstWFor with AddWForList and then calls
' AddActionList, which is passed rlstWFor. Selecting an action row fills the detail control, the
' project link and the related-actions list, and the link forwards to the main form's project
' view. The shared IsInitializing flag is set around programmatic combo and checkbox changes so
' their change handlers do not rebuild the lists. Loading must run before UpdateScreen, because
' UpdateCategory reads the combo Tags that Loading sets.
Partial Public Class cfrmAction
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_ACTION
    ''' <summary>
    ''' True while the first tab is active. Each refresh uses it to choose between the unfiltered
    ''' call (False, 0) and the day-limited call (True, day count).
    ''' </summary>
    Private IngActionList As Boolean = True
    ''' <summary>
    ''' Set from outside through ChangeCat, and applied only on the next UpdateScreen, which resets
    ''' it to False.
    ''' </summary>
    Private mChangeCat As Boolean = False

    Public Property ChangeCat() As Boolean
        Get
            Return (mChangeCat)
        End Get
        Set(ByVal Value As Boolean)
            mChangeCat = Value
        End Set
    End Property

    'Update category of actionList screen
    Private Sub UpdateCategory()
        ' Repopulates both combos and puts back the text saved in Tag, then stores in Tag what the
        ' combo really shows. IsInitializing stays True from the first assignment through to the
        ' end so no SelectedIndexChanged reload fires in between.
        If mChangeCat = True Then
            cMyMethod.Setting.SetComboBox(cmbCat, "GE", 1, True)
            IsInitializing = True
            cmbCat.SelectedIndex = 0
            ' Tag.ToString throws if Tag is Nothing, which is why Loading has to have set Tag
            ' first.
            cmbCat.Text = cmbCat.Tag.ToString
            cmbCat.Tag = cmbCat.Text
            cMyMethod.Setting.SetComboBox(cmbContext, "AT", 1, False)
            IsInitializing = True
            cmbContext.SelectedIndex = 0
            cmbContext.Text = cmbContext.Tag
            cmbContext.Tag = cmbContext.Text
            IsInitializing = False
            mChangeCat = False
        End If
    End Sub
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub cfrmAction_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub Loading()
        Me.Text = "창 이름 설정"
        ' The "%d" placeholder in the label text is replaced by the current day count, so a value
        ' of 7 shows 7.
        Label3.Text = strLng_Action(31).Replace("%d", NumericUpDown1.Value.ToString)
        lblTab1.Text = strLng_General(5)
        lblTab2.Text = strLng_General(22)
        lblCat.Text = strLng_Action(2) & " :"

        btnAdd.Image = frmIcons.img16x16.Images("AddItem")
        btnDel.Image = frmIcons.img16x16.Images("DeleteItem")
        cMyMethod.Setting.SetComboBox(cmbCat, "GE", 1, True)
        IsInitializing = True
        ' Selecting index 0 under IsInitializing picks the first entry without triggering a list
        ' reload. Tag then records that text as the value to fall back to if a category dialog is
        ' cancelled.
        cmbCat.SelectedIndex = 0
        cmbCat.Tag = cmbCat.Text
        IsInitializing = False

        cMyMethod.Setting.SetComboBox(cmbContext, "AT", 1, False)
        IsInitializing = True

        cmbContext.SelectedIndex = 0
        cmbContext.Tag = cmbContext.Text
        IsInitializing = False

        Uc_ActionDetail1.SetText()

        ' Setting list feature
        cSetLst.SetText(rlstAction)
        ' Column visibility comes from the preferences file as a comma-separated list with one 1/0
        ' per column, and the second argument is passed as the default.
        cSetLst.SetColVisiable(rlstAction, GetIniFileString("SetCol", "Act_Act1", "1,1,0,1,1,1,1,1,1,1,1,1,1", p_PrefFile))
        cSetLst.ResizeColume(rlstAction)

        cSetLst.SetText(rlstActinPrj)
        cSetLst.SetColVisiable(rlstActinPrj, GetIniFileString("SetCol", "Act_Act2", "0,1,0,1,1,0,0,0,0,0,0,0,0", p_PrefFile))
        cSetLst.ResizeColume(rlstActinPrj)

        lblTab1.ForeColor = Color.Black
        lblTab2.ForeColor = Color.Gray

        lblTab1.Cursor = Cursors.Default
        lblTab2.Cursor = Cursors.Hand


        ' Add data to the list view
        IsInitializing = True       'Set to true to avoid multiple call to reflesh data
        ' Checked under IsInitializing so CheckBox2_CheckedChanged does not query related actions
        ' before any action row exists.
        CheckBox2.Checked = True
        IsInitializing = False
        ' rlstWFor is filled first because AddActionList receives it as an argument. FIRST_ROW
        ' selects the top action so the detail area has a row.
        cSetItemToList.Action.AddWForList(rlstWFor, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), False, 0)
        cSetItemToList.Action.AddActionList(rlstAction, rlstWFor, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text), False, 0)
    End Sub

    Public Sub UpdateScreen()
        ' Runs first so the category numbers below come from the repopulated combos when ChangeCat
        ' was set. SELECTED keeps the current row instead of jumping to the first one.
        UpdateCategory()
        If IngActionList = True Then
            cSetItemToList.Action.AddWForList(rlstWFor, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), False, 0)
            cSetItemToList.Action.AddActionList(rlstAction, rlstWFor, RowSelection.SELECTED, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text), False, 0)
        Else
            cSetItemToList.Action.AddWForList(rlstWFor, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), True, CInt(NumericUpDown1.Value))
            cSetItemToList.Action.AddActionList(rlstAction, rlstWFor, RowSelection.SELECTED, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text), True, CInt(NumericUpDown1.Value))
        End If

    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDel.Click
        rlstAction.DeleteSelecetdItemInList_DB(True)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        ' Adding reuses the main form's menu handler rather than duplicating its logic here.
        MainForm.NextActionToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub rlstAction_ItemDeleted() Handles rlstAction.ItemDeleted
        ' Runs after rlstAction reports a deletion, so the list's day counts are recalculated once
        ' the rows are gone.
        cSetItemToList.Action.AddCountDayList(rlstAction)
    End Sub

    Private Sub rlstAction_NeedToUpdateDetails() Handles rlstAction.NeedToUpdateDetails
        ' Reads the first two characters of the first column of the first selected row, so a row
        ' must be selected and its text must be at least two characters long. "NA15" or "WF3"
        ' fills the details; any other prefix clears them and empties the related list.
        If (rlstAction.SelectedItems(0).SubItems(0).Text.Substring(0, 2) <> "NA") And (rlstAction.SelectedItems(0).SubItems(0).Text.Substring(0, 2) <> "WF") Then
            Uc_ActionDetail1.ClearDetail()
            llblProject.Text = ""
            llblProject.Tag = 0
            lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Status")
            rlstActinPrj.Items.Clear()
        Else
            Uc_ActionDetail1.SetDetail()
            llblProject.Text = rlstAction.SelectedItems(0).SubItems(1).Text
            ' Stored in the Tag so llblProject_LinkClicked can pass the project number to the main
            ' form.
            llblProject.Tag = mAction.NaPrjLinkNo

            ' Status 0 reuses the neutral "Status" icon that the cleared state uses. A status not
            ' listed here leaves the previous icon in place.
            Select Case cMyMethod.GetData.GetPrjStatusByPrjNo(mAction.NaPrjLinkNo)
                Case 0 ' Not decide
                    lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Status")
                Case ProjectStatus.Progress
                    lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Progress")
                Case ProjectStatus.Waiting
                    lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Waiting")
                Case ProjectStatus.Reserved
                    lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Stop")
                Case ProjectStatus.Complete
                    lblPrjStatusIcon.Image = frmIcons.imgForList.Images("Complete")
            End Select

            rlstActinPrj.SelectedItemTypeNo = rlstAction.SelectedItems(0).SubItems(0).Text
            ' The full id text such as "NA15" is kept in Tag. llblProject_LinkClicked drops the
            ' two-letter prefix to get 15.
            rlstActinPrj.Tag = rlstAction.SelectedItems(0).SubItems(0).Text
            ' CheckBox2 decides the final argument, and CheckBox2_CheckedChanged repeats this same
            ' call when the box is toggled.
            cSetItemToList.Action.AddActionsRelatedTo(rlstActinPrj, RowSelection.SELECTED_WITHOUT_DETAILS_UPADT, False, 2, CheckBox2.Checked)
        End If
    End Sub

    Private Sub cmbCat_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCat.SelectedIndexChanged, cmbContext.SelectedIndexChanged
        ' Changes made in code under IsInitializing are ignored here.
        If IsInitializing = True Then
        Else
            ' cmbCat is checked before cmbContext, so only one category dialog opens per change.
            If cmbCat.Text = strLng_General(19) Then  ' 분류 추가
                Dim mfrmCat As frmPopCategory
                mfrmCat = New frmPopCategory("GE")

                If mfrmCat.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    IsInitializing = True
                    ' On Cancel the combo reverts to the last accepted text kept in Tag, again
                    ' under IsInitializing so no reload runs.
                    cmbCat.Text = cmbCat.Tag
                    IsInitializing = False
                End If
                ' ShowDialog does not dispose the form when it closes, so it is released here.
                mfrmCat.Dispose()
            ElseIf cmbContext.Text = strLng_General(19) Then  ' 분류 추가
                Dim mfrmCat As frmPopCategory
                mfrmCat = New frmPopCategory("AT")

                If mfrmCat.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    IsInitializing = True
                    cmbContext.Text = cmbContext.Tag
                    IsInitializing = False
                End If
                mfrmCat.Dispose()
            Else
                ' Records the accepted texts so a later cancelled dialog can revert to them.
                cmbCat.Tag = cmbCat.Text
                cmbContext.Tag = cmbContext.Text
                If IngActionList = True Then
                    cSetItemToList.Action.AddWForList(rlstWFor, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), False, 0)
                    ' A filter change resets the selection to the first row, unlike UpdateScreen,
                    ' which keeps it.
                    cSetItemToList.Action.AddActionList(rlstAction, rlstWFor, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text), False, 0)
                Else
                    cSetItemToList.Action.AddWForList(rlstWFor, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), True, CInt(NumericUpDown1.Value))
                    cSetItemToList.Action.AddActionList(rlstAction, rlstWFor, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text), True, CInt(NumericUpDown1.Value))
                End If
            End If

        End If
    End Sub

    Private Sub lblTab1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblTab1.Click
        ' Clicking the tab that is already active does nothing.
        If IngActionList = False Then
            SetActionPanel(1)
        End If
    End Sub

    Private Sub lblTab2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblTab2.Click
        If IngActionList Then
            SetActionPanel(2)
        End If
    End Sub

    ' Set Action tab pane
    Private Sub SetActionPanel(ByVal MyActionList As Integer)
        ' 1 shows the full list and hides the day counter; 2 shows the counter and limits the
        ' lists by its value. Any other number changes nothing.
        Select Case MyActionList
            Case 1
                IngActionList = True
                Label3.Visible = False
                NumericUpDown1.Visible = False
                cSetItemToList.Action.AddWForList(rlstWFor, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), False, 0)
                cSetItemToList.Action.AddActionList(rlstAction, rlstWFor, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text), False, 0)

                ' Reads the first selected row, so the refreshed list must have left one selected,
                ' as FIRST_ROW does when rows exist.
                rlstActinPrj.SelectedItemTypeNo = rlstAction.SelectedItems(0).SubItems(0).Text

                lblTab1.ForeColor = Color.Black
                lblTab2.ForeColor = Color.Gray

                lblTab1.Cursor = Cursors.Default
                lblTab2.Cursor = Cursors.Hand

            Case 2
                IngActionList = False
                Label3.Visible = True
                NumericUpDown1.Visible = True
                cSetItemToList.Action.AddWForList(rlstWFor, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), True, CInt(NumericUpDown1.Value))
                cSetItemToList.Action.AddActionList(rlstAction, rlstWFor, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text), True, CInt(NumericUpDown1.Value))
                rlstActinPrj.SelectedItemTypeNo = rlstAction.SelectedItems(0).SubItems(0).Text

                lblTab1.ForeColor = Color.Gray
                lblTab2.ForeColor = Color.Black

                lblTab2.Cursor = Cursors.Default
                lblTab1.Cursor = Cursors.Hand
        End Select
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox2.CheckedChanged
        ' Skipped while Loading sets the box in code.
        If IsInitializing = False Then
            cSetItemToList.Action.AddActionsRelatedTo(rlstActinPrj, RowSelection.SELECTED_WITHOUT_DETAILS_UPADT, False, 2, CheckBox2.Checked)
        End If
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown1.ValueChanged
        ' Only the second tab uses the count. A change made on the first tab takes effect when
        ' SetActionPanel(2) reads the value.
        If IngActionList = False Then
            Label3.Text = strLng_Action(31).Replace("%d", NumericUpDown1.Value.ToString)
            cSetItemToList.Action.AddWForList(rlstWFor, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), True, CInt(NumericUpDown1.Value))
            cSetItemToList.Action.AddActionList(rlstAction, rlstWFor, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), cMyMethod.GetData.GetCatNoByCatName("AT", cmbContext.Text), True, CInt(NumericUpDown1.Value))
        End If
    End Sub

    Private Sub rlstActInPrj_AfterDrawRows(ByVal source As Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVDrawArgs) Handles rlstActinPrj.AfterDrawRows
        ' When there are no related actions, the message text is drawn in gray in the middle of
        ' the list area instead of rows.
        If rlstActinPrj.Items.Count = 0 Then
            args.FinishedDrawing = True

            ' Centralize it
            Dim lSize As SizeF = args.Graphics.MeasureString(strLng_Message(8), Me.Font)
            ' Half the free width plus the area's left edge. For X=0, width 301 and text width
            ' 100: 201/2 = 100.5, and CInt rounds half to even, giving 100.
            Dim lX As Integer = CInt(((args.ClientRect.Width - CInt(lSize.Width)) / 2) + args.ClientRect.X)
            Dim lY As Integer = CInt(((args.ClientRect.Height - CInt(lSize.Height)) / 2) + args.ClientRect.Y)
            args.Graphics.DrawString(strLng_Message(8), Me.Font, Brushes.Gray, lX, lY)
        End If
    End Sub

    Private Sub llblProject_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llblProject.LinkClicked
        ' Both Tags must already have been set by rlstAction_NeedToUpdateDetails. A Tag of "NA15"
        ' gives Substring(2, 2) = "15", which is passed as 15.
        MainForm.ctrProject.SetProjectFromOutside(CInt(llblProject.Tag), CInt(rlstActinPrj.Tag.ToString.Substring(2, rlstActinPrj.Tag.ToString.Length - 2)))
    End Sub

    Private Sub rlstAction_AfterSelect(ByVal source As Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVItemSelectionEventArgs) Handles rlstAction.AfterSelect
        ' Refreshes the move buttons' enabled state after each selection change in the action
        ' list.
        C_UpDownButton1.UpdateMoveButtonEnabled()
    End Sub

End Class

Public Class cfrmProject
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_PROJECT
    ''' <summary>
    ''' True shows the list of projects in work; False shows the completed projects. Every refresh
    ''' picks its query from this flag. MainForm's project menu sets it, with the two tab labels,
    ''' before it lists projects into rlstProject itself.
    ''' </summary>
    Public IngProjectList As Boolean = True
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
        ' ChangeCat is set from outside so that the next UpdateScreen refills the combo. It is
        ' cleared once that is done.
        If mChangeCat = True Then
            cMyMethod.Setting.SetComboBox(cmbCat, "GE", 1, True)
            ' IsInitializing stops cmbCat_SelectedIndexChanged from reloading the list or opening
            ' the category popup while the combo is refilled. Tag, set first in Loading, carries
            ' the old name so the choice survives the refill.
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

    End Sub

    Public Sub Loading()
        LoadLangText()

        btnAdd.Image = frmIcons.img16x16.Images("AddItem")
        btnDel.Image = frmIcons.img16x16.Images("DeleteItem")

        Uc_DetailProject1.SetText()

        cMyMethod.Setting.SetComboBox(cmbCat, "GE", 1, True)
        ' This guard keeps the first selection from loading the list; the list is loaded once, at
        ' the end of Loading. Tag keeps the category so a cancelled popup can restore it.
        IsInitializing = True
        cmbCat.SelectedIndex = 0
        cmbCat.Tag = cmbCat.Text
        IsInitializing = False

        ' Setting list feature
        cSetLst.SetText(rlstProject)
        cSetLst.ResizeColume(rlstProject)

        SetProjectPanel(1)
        cSetItemToList.Project.AddProjectList(rlstProject, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), False, 0)
    End Sub

    Public Sub UpdateScreen()
        UpdateCategory()
        cSetItemToList.Project.AddProjectList(rlstProject, RowSelection.SELECTED, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), Not IngProjectList, 0)
    End Sub

    ''' <summary>
    ''' Shows project MyPrjNo on the project view with action MyActNo selected in its actions list
    ''' (0 when no action is to be selected), switching tab, project list and category as needed.
    ''' </summary>
    Public Sub SetProjectFromOutside(ByVal MyPrjNo As Integer, ByVal MyActNo As Integer)
        mProject.Set_m_DataByNo(MyPrjNo)

        ' A completed project is listed only on the second tab, every other status on the first.
        If mProject.PrStatus = ProjectStatus.Complete Then
            SetProjectPanel(2)
        Else
            SetProjectPanel(1)
        End If

        ' A project of another category would not be listed, so the list goes back to all
        ' categories (the first entry of the combo).
        If cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text) <> 0 And cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text) <> mProject.PrCat Then
            IsInitializing = True
            cmbCat.SelectedIndex = 0
            cmbCat.Tag = cmbCat.Text
            IsInitializing = False
        End If

        ' The lists reselect these keys when they are filled.
        rlstProject.SelectedItemTypeNo = "PR" & MyPrjNo.ToString
        Uc_DetailProject1.rlstActInPrj.SelectedItemTypeNo = "NA" & MyActNo.ToString

        ' Activating the project tab refreshes the view; when it is already shown, it is refreshed
        ' here.
        If IngDisplay = MyDisplay.NOW_PROJECT Then
            UpdateScreen()
        Else
            MainForm.sTab.SelectedIndex = 3
        End If
    End Sub

    Private Sub LoadLangText()
        lblTab1.Text = strLng_General(6)
        lblTab2.Text = strLng_ProjectStatus(4)
        lblCat.Text = strLng_Action(2) & " :"
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        MainForm.ProjectToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        rlstProject.DeleteSelecetdItemInList_DB(True)
    End Sub

    Private Sub rlstProject_NeedToUpdateDetails() Handles rlstProject.NeedToUpdateDetails
        ' An empty list has no project to show, so the detail and its actions are cleared.
        If rlstProject.Items.Count = 0 Then
            Uc_DetailProject1.ClearDetail()
        Else
            Uc_DetailProject1.SetDetail()
        End If
    End Sub

    Private Sub rlstProject_AfterSelect(ByVal source As Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVItemSelectionEventArgs) Handles rlstProject.AfterSelect
        ' The up/down buttons are bound to rlstProject, so their enabled state is recomputed on
        ' every selection change.
        C_UpDownButton1.UpdateMoveButtonEnabled()
    End Sub

    Private Sub cmbCat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCat.SelectedIndexChanged
        If IsInitializing = True Then Exit Sub

        If cmbCat.Text = strLng_General(19) Then
            Dim mfrmCat As New frmPopCategory("GE")
            ' On Cancel the previous category is restored; otherwise the list is not reloaded
            ' here.
            If mfrmCat.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                IsInitializing = True
                cmbCat.Text = CStr(cmbCat.Tag)
                IsInitializing = False
            End If
            mfrmCat.Dispose()
            Exit Sub
        End If

        ' Keep the accepted category so a cancelled category dialog can put it back.
        cmbCat.Tag = cmbCat.Text
        cSetItemToList.Project.AddProjectList(rlstProject, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), Not IngProjectList, 0)
    End Sub

    Private Sub lblTab1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTab1.Click
        ' Clicking the tab that is already active does nothing, which avoids a needless reload.
        If IngProjectList = False Then
            SetProjectPanel(1)
            cSetItemToList.Project.AddProjectList(rlstProject, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), False, 0)
        End If
    End Sub

    Private Sub lblTab2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTab2.Click
        If IngProjectList Then
            SetProjectPanel(2)
            cSetItemToList.Project.AddProjectList(rlstProject, RowSelection.FIRST_ROW, True, cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text), True, 0)
        End If
    End Sub

    ''' <summary>
    ''' Marks which of the two lists is shown: 1 the projects in work, 2 the completed projects.
    ''' The active tab is black with the default cursor, the other grey with a hand. The list
    ''' itself is filled by the caller.
    ''' </summary>
    Private Sub SetProjectPanel(ByVal MyProjectList As Integer)
        Select Case MyProjectList
            Case 1
                IngProjectList = True
                lblTab1.ForeColor = Color.Black
                lblTab2.ForeColor = Color.Gray
                lblTab1.Cursor = Cursors.Default
                lblTab2.Cursor = Cursors.Hand
            Case 2
                IngProjectList = False
                lblTab1.ForeColor = Color.Gray
                lblTab2.ForeColor = Color.Black
                lblTab2.Cursor = Cursors.Default
                lblTab1.Cursor = Cursors.Hand
        End Select
    End Sub

End Class

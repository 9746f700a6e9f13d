Imports System.Linq
Imports DalvaBex

''' <summary>
''' Drives the dialogs by filling their controls and calling their handlers directly, or through the
''' Raise helper with a control and the name of its On method, then checks the data file with
''' TestData.Count.
''' </summary>
Public Class DialogTests
    <Theory>
    <InlineData("secret", DialogResult.OK)>
    <InlineData("wrong", DialogResult.None)>
    <InlineData("", DialogResult.None)>
    Public Sub LoginAcceptsOnlyRightPassword(ByVal typed As String, ByVal expected As DialogResult)
        ' The dialog is given the expected password; only a typed value equal to it sets
        ' DialogResult to OK, while a wrong or empty one leaves None.
        Using f As New frmLogin("secret", "hint", "Enter password", "Test.gmd")
            f.txtPassword.Text = typed
            ' The handler is called without showing the form, so the result comes from btnOK_Click
            ' alone.
            f.btnOK_Click(Nothing, EventArgs.Empty)
            Assert.Equal(expected, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub SetPassStoresPasswordThatCheckDBInfoDecodes()
        Dim dataFile As String = TestData.NewDataFile()
        Using f As New frmSetPass
            f.txtOldPass.Text = Program.pf_MyDBInfo.DBPassword
            f.txtNewPass.Text = "n3w Pass"
            f.txtCfmPass.Text = "n3w Pass"
            f.txtHintPass.Text = "the usual"
            f.btnOK_Click(Nothing, EventArgs.Empty)
        End Using
        ' Reading back through CheckDBInfo, not pf_MyDBInfo, shows the password and hint were
        ' written to the file and decode to the typed text.
        Dim info As DBInfo = Program.CheckDBInfo(dataFile)
        Assert.Equal("n3w Pass", info.DBPassword)
        Assert.Equal("the usual", info.DBPassHint)
    End Sub

    <Fact>
    Public Sub SavedPreferenceIsReadBack()
        TestData.NewDataFile()
        Using f As New FrmPref
            f.nudBackupNumber.Value = 7
            f.chkTime24.Checked = True
            f.SavePreference()
        End Using
        ' The globals are reset first, so the asserts can only pass if GetPreference reads the
        ' saved values back.
        Program.pf_DBBackupNumber = 0
        Program.pf_Time24 = False
        cMyMethod.GetData.GetPreference()
        Assert.Equal(7, Program.pf_DBBackupNumber)
        Assert.True(Program.pf_Time24)
    End Sub

    ' An empty memo is not saved; a memo with text is added as one row. Made from the inbox view,
    ' a new memo takes today's date.
    <Fact>
    Public Sub NewCalendarMemoIsStored()
        TestData.NewDataFile()
        Program.IngDisplay = Program.MyDisplay.NOW_INBOX
        Using f As New frmPopCalMemo(True)
            ' Saving with the text still empty must add no row.
            f.btnSave_Click(Nothing, EventArgs.Empty)
            Assert.Equal(0, TestData.Count("SELECT COUNT(*) FROM CalMemoTable"))
            f.Uc_RichTextbox1.TEXT_String = "Dentist at 10"
            f.btnSave_Click(Nothing, EventArgs.Empty)
        End Using
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM CalMemoTable"))
        ' The trailing % lets CmMemo hold more after the typed text; the count still has to be
        ' exactly one row.
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM CalMemoTable WHERE CmMemo LIKE 'Dentist at 10%'"))
    End Sub

    ''' <summary>
    ''' A special-day category saved through its dialog (shown on the calendar, as a new one is)
    ''' and, when a title is given, one item on a fixed date saved through the item dialog.
    ''' </summary>
    Friend Shared Sub AddSpecialDay(ByVal category As String, ByVal title As String, ByVal month As Integer, ByVal day As Integer)
        ' The category is saved first, because the item dialog below is given its name.
        Using cat As New frmPopSDay_Cat(1)
            cat.txtTitle.Text = category
            Raise(cat.btnSave, "OnClick", EventArgs.Empty)
        End Using
        ' Passing Nothing for the title gives a category with no items.
        If title Is Nothing Then Return
        Using item As New frmPopSDay_Item(1, category)
            item.txtTitle.Text = title
            ' Month and day are counted from 1 and the combo indexes from 0, so month 1 and day 1
            ' select index 0 in each.
            item.cmbMonthByDate.SelectedIndex = month - 1
            item.cmbDayByDate.SelectedIndex = day - 1
            Raise(item.btnSave, "OnClick", EventArgs.Empty)
        End Using
    End Sub

    ' Deleting a special-day category while another stays leaves no items of it listed.
    <Fact>
    Public Sub DeletedSpecialDayCategoryLeavesNoItemsListed()
        TestData.NewDataFile()
        AddSpecialDay("Birthdays", "Grandma", 1, 1)
        ' A second category without items, so one category is still listed after the delete.
        AddSpecialDay("Holidays", Nothing, 0, 0)
        Using f As New frmPopSDay
            f.Show()
            ' Only Birthdays has an item, so one listed item means that category is the one shown.
            Assert.Equal(1, f.rlstbSdayItem.Items.Count)

            Raise(f.btnDel, "OnClick", EventArgs.Empty)
            Assert.Equal(1, f.rlstbSdayCat.Items.Count)
            Assert.Equal(0, f.rlstbSdayItem.Items.Count)
            ' The item table itself is empty, so the item was deleted with its category, not just
            ' taken out of the list.
            Assert.Equal(0, TestData.Count("SELECT COUNT(*) FROM SDayItemTable"))
        End Using
    End Sub

    ' Deleting a category with "move to Unfiled" keeps its actions, now in Unfiled.
    <Fact>
    Public Sub DeletedCategoryMovesItsActionsToUnfiled()
        TestData.NewDataFile()
        ' The category row is inserted with plain SQL under a number from GetNewNo, with GE, the
        ' id the category dialog is opened with.
        Dim catNo As Integer = cMyMethod.GetData.GetNewNo("LOOKUP")
        Dim cmd As New OleDb.OleDbCommand("INSERT INTO LookUpTable (LkNo, LkCatID, LkCatName) VALUES (?, ?, ?)", Program.dbCon)
        cmd.Parameters.Add("LkNo", OleDb.OleDbType.Integer).Value = catNo
        cmd.Parameters.Add("LkCatID", OleDb.OleDbType.VarWChar).Value = "GE"
        cmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = "Errands"
        cmd.ExecuteNonQuery()
        For Each title As String In {"Buy nails", "Fix the shelf"}
            ' Each action is moved into the new category and saved, so the delete has two actions
            ' to move.
            Dim act As cAction = AddAction(title, Now.Date)
            act.NaCat = catNo
            act.UpdateData()
        Next
        Using f As New frmPopCategory("GE")
            f.Show()
            ' The new category's row is found by its Tag number and selected before the delete.
            f.RListviewBase1.Items.First(Function(i) CInt(i.Tag) = catNo).Selected = True
            ' The answer to the delete dialog is registered before the click that shows it.
            WhenDialogShown(Of frmPopCategory_Delete)(Sub(dlg)
                                                          dlg.rdoMove.Checked = True
                                                          dlg.btnOk.PerformClick()
                                                      End Sub)
            Raise(f.btnItemDel, "OnClick", EventArgs.Empty)
            Assert.DoesNotContain(catNo, f.RListviewBase1.Items.Select(Function(i) CInt(i.Tag)))
        End Using
        ' Both actions now carry NaCat 1 (Unfiled in the new data file), and the category row is
        ' gone.
        Assert.Equal(2, TestData.Count("SELECT COUNT(*) FROM ActionTable WHERE NaCat = 1"))
        Assert.Equal(0, TestData.Count("SELECT COUNT(*) FROM LookUpTable WHERE LkNo = " & catNo))
    End Sub

    ' A template opened in an action's checklist adds its items unticked, and saving the action
    ' stores them.
    <Fact>
    Public Sub ChecklistTemplateGivesTheActionItsItemsUnticked()
        TestData.NewDataFile()
        ' The template list has one line per item, including an empty line, and ends with the
        ' <END> line.
        Dim template As New cChkTemp With {.CtTitle = "Travel", .CtCat = 0,
            .CtList = "Passport" & vbCrLf & "" & vbCrLf & "Tickets" & vbCrLf & "In the inbox" & vbCrLf & "<END>"}
        template.AddData()
        Dim act As cAction = AddAction("Fly to Oslo", Now.Date)
        mAction.Set_m_DataByNo(act.NaNo)
        Using dlg As New frmPopAction(False, "NA", True)
            dlg.Show()
            ' frmSelectItem is answered with OK, which picks the one template added above.
            WhenDialogShown(Of frmSelectItem)(Sub(sel) sel.btnOK.PerformClick())
            Raise(dlg.Uc_ChkList.btnOpen, "OnClick", EventArgs.Empty)
            Raise(dlg.btnSave, "OnClick", EventArgs.Empty)
        End Using
        mAction.Set_m_DataByNo(act.NaNo)
        ' Traced: Passport and Tickets each get a CN line before them, while the empty line, In
        ' the inbox and <END> are stored as they stand.
        Assert.Equal("CN" & vbCrLf & "Passport" & vbCrLf & vbCrLf & "CN" & vbCrLf & "Tickets" & vbCrLf & "In the inbox" & vbCrLf & "<END>", mAction.NaCheckList)
    End Sub

    ' Deleting a template shows the next one, so an item added then is saved to it; a double-click
    ' on either list with no row selected does nothing.
    <Fact>
    Public Sub DeletedTemplateLeavesTheNextOneToEdit()
        TestData.NewDataFile()
        For Each title As String In {"Alpha", "Beta"}
            Dim template As New cChkTemp With {.CtTitle = title, .CtCat = 0, .CtList = title & " item" & vbCrLf & vbCrLf & "<END>"}
            template.AddData()
        Next
        Using f As New frmPopTempChkList
            f.Show()
            Raise(f.btnDel, "OnClick", EventArgs.Empty)
            ' Gamma is handed over as if returned from the item dialog, after the delete has left
            ' Beta as the shown template.
            f.RetunItem(1, "Gamma", "")
            ' Both lists have no selection before their double-click, so neither double-click
            ' should change a row.
            f.rlvChkList.ClearSelection()
            Raise(f.rlvChkList, "OnDoubleClick", EventArgs.Empty)
            f.rlvChkListItem.ClearSelection()
            Raise(f.rlvChkListItem, "OnDoubleClick", EventArgs.Empty)
        End Using
        ' Exactly one Beta row whose list has Beta item followed by Gamma shows the added item
        ' went to the template left after the delete.
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM ChkTempTable WHERE CtTitle = 'Beta' AND CtList LIKE 'Beta item%Gamma%'"))
    End Sub
End Class

Imports DalvaBex

Public Class DialogTests
    <Theory>
    <InlineData("secret", DialogResult.OK)>
    <InlineData("wrong", DialogResult.None)>
    <InlineData("", DialogResult.None)>
    Public Sub LoginAcceptsOnlyRightPassword(ByVal typed As String, ByVal expected As DialogResult)
        Using f As New frmLogin("secret", "hint", "Enter password", "Test.gmd")
            f.txtPassword.Text = typed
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
            f.btnSave_Click(Nothing, EventArgs.Empty)
            Assert.Equal(0, TestData.Count("SELECT COUNT(*) FROM CalMemoTable"))
            f.Uc_RichTextbox1.TEXT_String = "Dentist at 10"
            f.btnSave_Click(Nothing, EventArgs.Empty)
        End Using
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM CalMemoTable"))
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM CalMemoTable WHERE CmMemo LIKE 'Dentist at 10%'"))
    End Sub

    ' Deleting a special-day category while another stays leaves no items of it listed.
    <Fact>
    Public Sub DeletedSpecialDayCategoryLeavesNoItemsListed()
        TestData.NewDataFile()
        For Each title As String In {"Birthdays", "Holidays"}
            Using cat As New frmPopSDay_Cat(1)
                cat.txtTitle.Text = title
                Raise(cat.btnSave, "OnClick", EventArgs.Empty)
            End Using
        Next
        Using item As New frmPopSDay_Item(1, "Birthdays")
            item.txtTitle.Text = "Grandma"
            Raise(item.btnSave, "OnClick", EventArgs.Empty)
        End Using
        Using f As New frmPopSDay
            f.Show()
            Assert.Equal(1, f.rlstbSdayItem.Items.Count)

            Raise(f.btnDel, "OnClick", EventArgs.Empty)
            Assert.Equal(1, f.rlstbSdayCat.Items.Count)
            Assert.Equal(0, f.rlstbSdayItem.Items.Count)
            Assert.Equal(0, TestData.Count("SELECT COUNT(*) FROM SDayItemTable"))
        End Using
    End Sub
End Class

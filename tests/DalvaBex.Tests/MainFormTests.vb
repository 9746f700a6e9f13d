Imports System.IO
Imports System.Linq
Imports DalvaBex

Public Class MainFormTests
    ' Sub Main's first start: frmSelectLang, then frmDBSetting with an existing data file. The next
    ' start reads both back from the INI (GetPreference) and opens that file straight away.
    <Fact>
    Public Sub FirstStartStepsLeaveLanguageAndDataFileForTheNextStart()
        Dim folder As String = Path.GetDirectoryName(TestData.NewDataFile())
        Program.CloseDataFile()
        Program.p_PrefFile = Path.Combine(folder, "First.ini")
        Program.p_LngFile = Nothing
        Program.p_MyDocPath = folder
        Directory.CreateDirectory(Path.Combine(folder, "LMData"))
        File.Copy(Path.Combine(TestData.OutputDir, Program.TEMPDB_FILENAME), Path.Combine(folder, "LMData", "Mine.gmd"))

        ' frmSelectLang lists the files in the exe's language folder on Load.
        Using lang As New frmSelectLang
            lang.cmbLng.Items.Add("English(US).lng")
            lang.cmbLng.SelectedIndex = 0
            Raise(lang.Button1, "OnClick", EventArgs.Empty)
        End Using
        Using db As New frmDBSetting
            db.Show()
            db.rdoOpen.Checked = True
            Using AnswerFileDialog("Mine.gmd")
                db.btnOK.PerformClick()
            End Using
            Assert.Equal(DialogResult.OK, db.DialogResult)
        End Using

        Program.p_DB_FileFullName = Nothing
        cMyMethod.GetData.GetPreference()
        Assert.Equal("English(US).lng", modINIFile.GetIniFileString("SYSTEM", "LngFileName", "", Program.p_PrefFile))
        Assert.Equal(Path.Combine(folder, "LMData", "Mine.gmd"), Program.p_DB_FileFullName.Replace("\", "/"))
        Assert.Equal("3.2", Program.CheckDBInfo(Program.p_DB_FileFullName).DBVer)
    End Sub

    ' MainForm_Load puts the views on the pages in tab order; each page's ActivatedTab handler shows
    ' its view and sets IngDisplay, which UpdateList_EachScreen and the menus read.
    <Fact>
    Public Sub SelectingEachTabShowsItsViewAndSetsIngDisplay()
        TestData.NewDataFile()
        Dim main As MainForm = DalvaBex.My.MyProject.Forms.MainForm
        main.Show()
        Try
            Dim views() As Control = {main.ctrDay, main.ctrWeek, main.ctrMonth, main.ctrProject, main.ctrAction, main.ctrContact,
                main.ctrJournal, main.ctrHabit, main.ctrNote, main.ctrInbox, main.ctrSMaybe, main.ctrSearch}
            Dim shown() As MyDisplay = {MyDisplay.NOW_DAY, MyDisplay.NOW_WEEK, MyDisplay.NOW_MONTH, MyDisplay.NOW_PROJECT,
                MyDisplay.NOW_ACTION, MyDisplay.NOW_CONTACT, MyDisplay.NOW_JOURNAL, MyDisplay.NOW_HABIT, MyDisplay.NOW_REFNOTE,
                MyDisplay.NOW_INBOX, MyDisplay.NOW_SM, MyDisplay.NOW_SEARCH}
            For i As Integer = views.Length - 1 To 0 Step -1
                main.sTab.SelectedIndex = i
                Application.DoEvents()
                Assert.Equal(shown(i), Program.IngDisplay)
                Assert.Same(main.sTab.Tabs(i), views(i).Parent)
                Assert.True(views(i).Visible, "view " & i & " is not shown")
            Next
        Finally
            ' Closing MainForm ends the program (ExitDalvaBex).
            main.Hide()
        End Try
    End Sub

    ' File > Open closes the data file before it checks the chosen one; a file that is no data file
    ' brings back the one that was open.
    <Fact>
    Public Sub OpeningAFileThatIsNoDataFileKeepsTheCurrentOne()
        Dim dataFile As String = TestData.NewDataFile()
        File.WriteAllText(Path.Combine(Program.p_DB_FilePath, "Notes.gmd"), "not a data file")
        Using AnswerFileDialog("Notes.gmd")
            DalvaBex.My.MyProject.Forms.MainForm.OpenDatabaseToolStripMenuItem.PerformClick()
        End Using

        Assert.Equal(dataFile, Program.p_DB_FileFullName)
        Assert.Equal(1, TestData.Count("SELECT COUNT(*) FROM DBInfoTable"))
        Assert.Equal("", modINIFile.GetIniFileString("SYSTEM", "DBFileName", "", Program.p_PrefFile))
    End Sub
End Class

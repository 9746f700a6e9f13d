Imports System.Linq
Imports System.IO
Imports DalvaBex

''' <summary>
''' Each test except the ini one starts from TestData.NewDataFile, so rows and files left by one
''' test never reach the next. The ini test makes its own folder under the temp path instead.
''' </summary>
Public Class DataFileTests
    ''' <summary>
    ''' Adds one inbox row through cInbox.AddData and returns the IbNo that AddData leaves on the
    ''' object, so a caller can read the same row back by number.
    ''' </summary>
    Private Shared Function AddInboxItem(ByVal memo As String) As Integer
        Dim ib As New cInbox With {.IbCollectDate = #3/5/2010#, .IbMemo = memo, .IbMemoRTF = "", .IbAttachLink = "", .IbPrivateChk = True}
        ib.AddData()
        Return ib.IbNo
    End Function

    <Fact>
    Public Sub InboxItemAddedIsReadBack()
        TestData.NewDataFile()
        Dim back As New cInbox
        ' back starts empty, so every field asserted below must come from the row found by the
        ' returned number.
        back.Set_m_DataByNo(AddInboxItem("Call Bob"))
        Assert.Equal("Call Bob", back.IbMemo)
        Assert.Equal(#3/5/2010#, back.IbCollectDate)
        Assert.True(back.IbPrivateChk)
    End Sub

    <Fact>
    Public Sub CheckDBInfoReadsDataFileAndRefusesOtherFiles()
        Dim dataFile As String = TestData.NewDataFile()
        ' A text file in the same folder, so only the content differs from the data file.
        Dim textFile As String = Path.Combine(Program.p_DB_FilePath, "notes.txt")
        File.WriteAllText(textFile, "not a data file")
        Assert.Equal("3.2", Program.CheckDBInfo(dataFile).DBVer)
        ' For a file that is not a data file, CheckDBInfo reports NOT_LMDATA as DBVer rather than
        ' throwing.
        Assert.Equal("NOT_LMDATA", Program.CheckDBInfo(textFile).DBVer)
    End Sub

    ' Jet does not create a missing data file, so Sub Main's FileExists check is what sends a first
    ' start to frmDBSetting.
    <Fact>
    Public Sub OpenDataFileRefusesMissingFile()
        TestData.NewDataFile()
        Program.CloseDataFile()
        Program.p_DB_FileFullName = Path.Combine(Program.p_DB_FilePath, "Missing.gmd")
        Assert.ThrowsAny(Of Exception)(Sub() Program.OpenDataFile())
        ' Besides the exception, the failed open must leave no file behind under the missing name.
        Assert.False(File.Exists(Program.p_DB_FileFullName))
    End Sub

    ' Sub Main compacts before OpenDataFile, so the file is closed first.
    <Fact>
    Public Sub CompactDatabaseLeavesWorkingFile()
        TestData.NewDataFile()
        Dim no As Integer = AddInboxItem("Kept")
        Program.CloseDataFile()
        Program.CompactDatabase()
        ' temp.mdb is the work file of the compaction and must be gone afterwards.
        Assert.False(File.Exists(Path.Combine(Program.p_DB_FilePath, "temp.mdb")))
        ' Reopening and reading by the same number shows the compacted file kept the row and its
        ' number.
        Program.OpenDataFile()
        Dim back As New cInbox
        back.Set_m_DataByNo(no)
        Assert.Equal("Kept", back.IbMemo)
    End Sub

    <Fact>
    Public Sub IniValueIsWrittenReplacedAndReadBack()
        ' A fresh folder per run, so an ini file from an earlier run cannot supply the value.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "dalvabex-ini-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim ini As String = folder & "\x.ini"
        modINIFile.PutIniFileString("SYSTEM", "Time24", "False", ini)
        ' The second write to the same key must replace the first; the read below expects True.
        modINIFile.PutIniFileString("SYSTEM", "Time24", "True", ini)
        Assert.True(File.Exists(Path.Combine(folder, "x.ini")))
        Assert.Equal("True", modINIFile.GetIniFileString("SYSTEM", "Time24", "", ini))
        ' A key never written returns the default passed in.
        Assert.Equal("20", modINIFile.GetIniFileString("SYSTEM", "DBBackupNumber", "20", ini))
    End Sub

    ' A manual backup goes to the folder chosen in the dialog, which need not be the default
    ' backup folder; the oldest backups beyond pf_DBBackupNumber are removed from that folder.
    <Fact>
    Public Sub BackupToChosenFolderKeepsTheNewestThere()
        TestData.NewDataFile()
        Dim chosen As String = Path.Combine(Program.p_DB_FilePath, "Chosen")
        Directory.CreateDirectory(chosen)
        ' Two old backups with distinct write times, so old2020 is the oldest.
        For year As Integer = 2020 To 2021
            Dim old As String = Path.Combine(chosen, "old" & year & ".gbk")
            File.WriteAllText(old, "")
            File.SetLastWriteTime(old, New Date(year, 1, 1))
        Next
        ' The default backup path names a folder that is never created, so the backup has to land
        ' in the chosen folder.
        Program.pf_DBBackupPath = Path.Combine(Program.p_DB_FilePath, "Missing")
        ' With a limit of 2, the new backup plus the two old files make three, so only old2020
        ' should be removed.
        Program.pf_DBBackupNumber = 2

        Using backup As New frmDBBackup(True)
            backup.BackupProcess(chosen)
        End Using

        ' Sorted by name, the new backup (starting with L) comes before old2021.
        Dim kept As String() = Directory.GetFiles(chosen, "*.gbk").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
        Assert.Equal(2, kept.Length)
        Assert.StartsWith("LMBackup_Test_", kept(0))
        Assert.Equal("old2021.gbk", kept(1))
    End Sub
End Class

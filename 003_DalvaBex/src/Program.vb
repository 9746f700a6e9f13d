Imports System.Diagnostics
Imports System.Data
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.IO

''' <summary>
''' Starts the application and holds its shared state: one Jet database connection, the preference
''' and language-text globals, and one instance of each data class. Main runs a fixed sequence: a
''' single-instance check, a first-run language choice, preferences, the language file, then checks
''' of the data file through CheckDBInfo (password and version), compaction, opening the shared
''' connection and loading database-held preferences before MainForm runs. A failure on that path
''' shows a message and ends the process. LoadLanguageText fills the string arrays that the message
''' helpers read for captions, so it has to run before them. CompactDatabase rewrites the data file
''' in place, so it has to run while no connection holds the file.
''' </summary>
Module Program
    ''' <summary>
    ''' The connection shared by the whole program; OpenDataFile creates and opens it and
    ''' CloseDataFile sets it back to Nothing, so it is Nothing before Main's OpenDataFile call.
    ''' </summary>
    Public dbCon As OleDbConnection
    Public sqlCmd As OleDbCommand
    Public DR As OleDbDataReader
    Public DR2 As OleDbDataReader
    ''' <summary>
    ''' Selects the current view, which is held in IngDisplay. The first twelve members count up
    ''' from 0 (NOW_DAY = 0 through NOW_SEARCH = 11) and the rest are aliases.
    ''' </summary>
    Public Enum MyDisplay
        NOW_DAY
        NOW_WEEK
        NOW_MONTH
        NOW_ACTION
        NOW_PROJECT
        NOW_CONTACT
        NOW_JOURNAL
        NOW_REFNOTE
        NOW_INBOX
        NOW_SM
        NOW_HABIT
        NOW_SEARCH
        ''' <summary>
        ''' Aliases reuse existing values rather than adding new ones: Day and DayS are both 0 and
        ''' Search is 11. A comparison or Select Case on an alias therefore matches its NOW_ member,
        ''' and two aliases of one value can't be told apart.
        ''' </summary>
        Day = NOW_DAY
        DayS = NOW_DAY
        Week = NOW_WEEK
        WeekS = NOW_WEEK
        Month = NOW_MONTH
        MonthS = NOW_MONTH
        Action = NOW_ACTION
        Project = NOW_PROJECT
        Contact = NOW_CONTACT
        Journal = NOW_JOURNAL
        Note = NOW_REFNOTE
        Inbox = NOW_INBOX
        SMaybe = NOW_SM
        Someday = NOW_SM
        Habit = NOW_HABIT
        Search = NOW_SEARCH
    End Enum
    Public Enum RowSelection
        ''' <summary>
        ''' Numbering starts at 1, so SELECTED is 2, SELECTED_WITHOUT_DETAILS_UPADT is 3 and
        ''' LEAVE_SELETED_ROW_AS_IS is 4; a variable left at its default of 0 matches no member.
        ''' </summary>
        FIRST_ROW = 1
        SELECTED
        SELECTED_WITHOUT_DETAILS_UPADT
        LEAVE_SELETED_ROW_AS_IS
    End Enum
    Public Enum DateFormat
        ''' <summary>
        ''' Only 0 and 3 are named; other integers still convert to this type without error but
        ''' match no member.
        ''' </summary>
        T = 0
        JST = 3
    End Enum
    Public Enum MsgReturnNo
        msgReturn46 = 46
    End Enum
    Public Enum curState
        ''' <summary>
        ''' NOW_ADDING is 0, the default, so icurState reads as adding until something assigns it.
        ''' </summary>
        NOW_ADDING
        NOW_EDITING
    End Enum
    Public Const PRGNAME As String = "DalvaBex II"
    Public Const PRGVERSION As String = "2.14 Beta"
    ''' <summary>
    ''' A data file is accepted only when its DBInfoTable version equals this value; Main compares
    ''' the two as numbers, not as text.
    ''' </summary>
    Public Const CURRENT_DB_VERSION As String = "3.2"
    Public CodingChk As Boolean = False
    Public PreparingFinished As Boolean = False
    Public p_DB_FileName As String
    Public p_DB_FilePath As String
    Public p_DB_FileFullName As String
    ''' <summary>
    ''' The user's Documents folder, resolved once when the module is initialized.
    ''' </summary>
    Public p_MyDocPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    Public Const TEMPDB_FILENAME As String = "tlmbas.emp"
    Public Const TEMPSDAYDB_FILENAME As String = "tlmsdy.emp"
    Public Const TEMPCHECKLISTDB_FILENAME As String = "tlmchk.emp"
    Public IsInitializing As Boolean

    Public Const MyIcon16 As String = "MainForm.img16x16.Images.Item"

    Public strLng_CAT_Unfiled As String
    Public strLng_CAT_Anywhere As String
    ''' <summary>
    ''' Declared with an upper bound of 100, so each array has 101 slots; LoadLanguageText fills
    ''' only a leading range and leaves the rest Nothing.
    ''' </summary>
    Public strLng_General(100) As String
    Public strLng_Message(100) As String
    Public strLng_Action(100) As String
    Public strLng_Contact(100) As String
    Public strLng_Project(100) As String
    ''' <summary>
    ''' An upper bound of 8 gives nine slots, and the 0 To 8 loop in LoadLanguageText fills all of
    ''' them.
    ''' </summary>
    Public strLng_Call(8) As String
    Public strLng_ProjectStatus(4) As String
    Public strLng_Pref(100) As String
    Public strLng_Btn(50) As String
    Public strLng_Menu(50) As String

    Public p_LngFile As String
    ''' <summary>
    ''' The preference INI file sits beside the executable; Main treats its absence as a first run.
    ''' </summary>
    Public p_PrefFile As String = Application.StartupPath & "\LMPref.ini"
    Public p_MasterFont As Drawing.Font

    'Preference
    'System
    Public p_HidePrivateCurrent As Boolean
    Public pf_DBBackupPath As String
    Public pf_DBBackupOnExit As Boolean
    Public pf_DBBackupNumber As Integer
    Public pf_DateFormat As Integer
    Public pf_MasterFontName As String
    Public pf_FontSize As Single
    Public pf_FontStyle As FontStyle
    Public pf_ShowWFin As Integer
    Public pf_ShowNAin As Integer
    Public pf_HideReserved As Boolean
    Public pf_GTDMode As Boolean
    Public pf_Time24 As Boolean
    Public pf_ShowLunarDate As Boolean
    Public pf_LunarType As Integer
    Public pf_FirstDay As Integer
    Public pf_ListbarColor As Color = Color.FromArgb(242, 213, 105)
    Public pf_ShowMainTabText As Boolean
    Public pf_MyDBInfo As DBInfo

    'Calendar
    Public pf_PastDateColor As Color
    Public pf_CurrentDateColor As Color
    Public pf_FutureDateColor As Color
    Public pf_CompleteColor As Color
    Public pf_NoDateColor As Color
    Public pf_StrikeoutLine As Boolean
    Public pf_PrjProgressColor As Color
    Public pf_PrjWFColor As Color
    Public pf_PrjReservedColor As Color
    Public pf_PrjCompletedColor As Color
    Public pf_MemoOnCal As Color
    Public pf_AnnColor As Color


    ''' <summary>
    ''' One shared instance of each data class, created with the module and used across the program
    ''' rather than created per form.
    ''' </summary>
    Public mAction As New cAction
    Public mContact As New cContact
    Public mProject As New cProject
    Public mInbox As New cInbox
    Public mNote As New cNote
    Public mSMaybe As New cSMaybe
    Public mCalMemo As New cCalMemo
    Public mChkTemp As New cChkTemp
    Public mCheckList As New cCheckList

    Public IngDisplay As MyDisplay
    Public icurState As curState
    Public rlvRightMenu As RListview

    ''' <summary>
    ''' Workflow texts that LoadLanguageText reads from the Workflow section, keyed by the same
    ''' names as these fields.
    ''' </summary>
    Public FLOW_YES As String
    Public FLOW_NO As String
    Public FLOW_REF As String
    Public FLOW_STEP1_TITLE As String
    Public FLOW_STEP1_EXPLAIN As String
    Public FLOW_STEP1_TIP As String
    Public FLOW_STEP2_TITLE As String
    Public FLOW_STEP2_EXPLAIN As String
    Public FLOW_STEP2_TIP As String
    Public FLOW_STEP3_TITLE As String
    Public FLOW_STEP3_EXPLAIN As String
    Public FLOW_STEP3_TIP As String
    Public FLOW_STEP4_TITLE As String
    Public FLOW_STEP4_EXPLAIN As String
    Public FLOW_STEP4_TIP As String
    Public FLOW_STEP5_TITLE As String
    Public FLOW_STEP5_EXPLAIN As String
    Public FLOW_STEP5_TIP As String
    Public FLOW_STEP6_TITLE As String
    Public FLOW_STEP6_EXPLAIN As String
    Public FLOW_STEP6_TIP As String
    Public FLOW_STEP7_TITLE As String
    Public FLOW_STEP7_EXPLAIN As String
    Public FLOW_STEP7_TIP As String
    Public FLOW_STEP8_TITLE As String
    Public FLOW_STEP8_EXPLAIN As String
    Public FLOW_STEP8_TIP As String
    Public FLOW_STEP9_TITLE As String
    Public FLOW_STEP9_EXPLAIN As String
    Public FLOW_STEP9_TIP As String
    Public FLOW_STEP10_TITLE As String
    Public FLOW_STEP10_EXPLAIN As String
    Public FLOW_STEP10_TIP As String
    Public FLOW_STEP11_TITLE As String
    Public FLOW_STEP11_EXPLAIN As String
    Public FLOW_STEP11_TIP As String
    Sub Main()
        Application.EnableVisualStyles()

        'Single Instance Check
        Dim p = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        If p.Length > 1 Then
            MsgBox("DalvaBex is already running!", MsgBoxStyle.OkOnly, PRGNAME)
            End
            Application.Exit()
        End If

        ' No preference file means a first run. The language dialog has to pick a language before
        ' any language file can be read, and Cancel ends the program.
        If My.Computer.FileSystem.FileExists(p_PrefFile) = False Then
            'SelectLanguage
            Dim frm As New frmSelectLang
            If frm.ShowDialog = DialogResult.Cancel Then
                frm.Dispose()
                Application.Exit()
                End
            End If
        End If

        ' Preferences load before the language path below is built, because that path is read from
        ' the same INI file.
        cMyMethod.GetData.GetPreference()
        ' If the SYSTEM/LngFileName key is absent, the path falls back to English(US).lng in the
        ' language folder under the executable.
        p_LngFile = Application.StartupPath & "\language\" & modINIFile.GetIniFileString("SYSTEM", "LngFileName", "English(US).lng", p_PrefFile)

        If My.Computer.FileSystem.FileExists(p_LngFile) = False Then
            MessageBox.Show("Langage file does not exist" & vbCrLf & p_LngFile, strLng_General(1), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
            End
        End If

        ' Has to run before any MsgError, MsgNotice or strLng_ lookup below, since those read
        ' their captions and messages from the arrays it fills.
        LoadLanguageText()

        ' When no data file exists at the configured path, the database setup dialog runs instead,
        ' and cancelling it ends the program.
        If My.Computer.FileSystem.FileExists(p_DB_FileFullName) = False Then
            Dim frmDB As New frmDBSetting
            If frmDB.ShowDialog = DialogResult.Cancel Then
                frmDB.Dispose()
                Application.Exit()
                End
            End If
        Else
            ' CheckDBInfo reports "NOT_LMDATA" when the file can't be opened and read under either
            ' layout, or when it has no DBNo = 1 row.
            Dim mDBInfo As DBInfo = CheckDBInfo(p_DB_FileFullName)
            If mDBInfo.DBVer = "NOT_LMDATA" Then
                ' Message 41 carries a %s placeholder, which is replaced by the full file path.
                MsgError(strLng_Message(41).Replace("%s", p_DB_FileFullName))
                Application.Exit()
                End
            Else
                If mDBInfo.AskPassword = True Then
                    ' The decoded password and the hint come from CheckDBInfo; a False result ends
                    ' the program before the shared connection is ever opened.
                    If cMyMethod.GetData.CheckPassword(mDBInfo.DBPassword, mDBInfo.DBPassHint, strLng_Message(30), p_DB_FileName) = False Then
                        Application.Exit()
                        End
                    End If
                End If

                ' Versions compare as numbers. A file at 3.3 is newer and refused with a request
                ' to upgrade, a file at 3.1 is older and gets message 54 before exit, and only an
                ' exact 3.2 continues.
                If CDbl(mDBInfo.DBVer.Trim) > CDbl(CURRENT_DB_VERSION) Then
                    MsgError("Cannot open the data file." & vbCrLf & p_DB_FileFullName & vbCrLf & vbCrLf & "Please upgrade the DalvaBex.")
                    Application.Exit()
                    End
                ElseIf CDbl(mDBInfo.DBVer.Trim) < CDbl(CURRENT_DB_VERSION) Then
                    MsgNotice(strLng_Message(54))
                    Application.Exit()
                    End
                Else
                    ' Compaction runs only for an existing file whose version matches, and before
                    ' OpenDataFile, so the shared connection isn't yet holding the file; a file
                    ' just made through the setup dialog skips this step.
                    CompactDatabase()
                End If
            End If
        End If
        ' Opens the shared connection that GetPreferenceFromDB and the rest of the program use, so
        ' this order has to stay.
        OpenDataFile()
        cMyMethod.GetData.GetPreferenceFromDB()

        'ReleasedDate Check
        Dim releasedDate As Date = #3/30/2010#
        ' The comparison is strict, so the first day that passes is nine days before the release
        ' date. The label shows release minus today in days: 9 on that first day, 0 on the release
        ' day, and negative after it.
        If Now.Date > releasedDate.AddDays(-10) Then
            'Message for User
            MainForm.ToolStripStatusLabel4.IsLink = True
            MainForm.ToolStripStatusLabel4.LinkBehavior = LinkBehavior.AlwaysUnderline
            MainForm.ToolStripStatusLabel4.Text = strLng_Message(52).Replace("%d", DateDiff(DateInterval.Day, Now.Date, releasedDate).ToString)
        End If

        ' A ChangeLng value of "1" in the preference file makes the category names get rewritten
        ' in the chosen language.
        If modINIFile.GetIniFileString("SYSTEM", "ChangeLng", "0", p_PrefFile) = "1" Then
            cMyMethod.Setting.UpdateCategoryNameByLanguage()
        End If

        ' STATUS/About defaults to "0", so the about dialog appears on every start until the
        ' preference file records another value.
        If modINIFile.GetIniFileString("STATUS", "About", "0", p_PrefFile) = "0" Then
            Dim AboutForm As New frmAbout
            AboutForm.StartPosition = FormStartPosition.CenterScreen
            AboutForm.ShowInTaskbar = True
            AboutForm.ShowDialog()
        End If

        ' DoEvents lets the splash form paint before Application.Run blocks in MainForm's message
        ' loop.
        frmSplash.Show()
        Application.DoEvents()
        Application.Run(MainForm)
    End Sub
    Public Sub OpenDataFile()
        ' Uses the same database password as CheckDBInfo's first attempt and both connection
        ' strings in CompactDatabase; changing one without the others leaves files this code can't
        ' open or compact.
        Dim ConStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & p_DB_FileFullName & ";Persist Security Info=False;Jet OLEDB:Database Password=*fkdlvmaoslwjeoqkr*"
        dbCon = New OleDbConnection(ConStr)
        dbCon.Open()
    End Sub
    Public Sub CloseDataFile()
        ' Leaves dbCon as Nothing, so any code that uses it after this needs OpenDataFile called
        ' first.
        dbCon.Close()
        dbCon = Nothing
    End Sub
    Public Sub OpenDB()
    End Sub
    Public Sub CloseDB()
    End Sub
    ''' <summary>
    ''' Reads the DBNo = 1 row of DBInfoTable and returns its settings, trying the current layout
    ''' first and an older layout second.
    ''' </summary>
    Public Function CheckDBInfo(ByVal CheckingFile As String) As DBInfo
        ' Every field starts at the "not a data file" defaults, so a file that opens but has no
        ' DBNo = 1 row still comes back as NOT_LMDATA.
        Dim DBInfo As DBInfo
        DBInfo.DBVer = "NOT_LMDATA"
        DBInfo.DBPassword = ""
        DBInfo.DBPassHint = ""
        DBInfo.AskPassword = False
        DBInfo.HidePrivate = False
        DBInfo.EvrJnalPassChk = False
        DBInfo.FTPAdd = ""
        DBInfo.FTPID = ""
        DBInfo.FTPPass = ""

        Dim ConStr As String
        ' These locals shadow the module's dbCon, DR and sqlCmd, so checking a file never disturbs
        ' the shared connection or readers.
        Dim dbCon As OleDbConnection
        Dim DR As OleDbDataReader
        Dim strSelect As String
        Dim sqlCmd As OleDbCommand

        ConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CheckingFile & ";Persist Security Info=False;Jet OLEDB:Database Password=*fkdlvmaoslwjeoqkr*"
        Try
            dbCon = New OleDbConnection(ConStr)
            dbCon.Open()

            strSelect = "SELECT * "
            strSelect = strSelect & "FROM DBInfoTable WHERE DBNo = 1"

            sqlCmd = New OleDbCommand(strSelect, dbCon)
            DR = sqlCmd.ExecuteReader

            If DR.Read = True Then
                DBInfo.DBVer = DR.Item("DBVer")
                ' The stored password is decoded through cMyMethod.Change.DecodePassword with
                ' argument 4 before Main hands it to CheckPassword.
                DBInfo.DBPassword = cMyMethod.Change.DecodePassword(DR.Item("DBPassword").ToString, 4)
                DBInfo.DBPassHint = DR.Item("DBPassHint").ToString
                ' Boolean columns are assigned straight from the reader; a null in one raises an
                ' exception, which sends control to the older-layout attempt.
                DBInfo.AskPassword = DR.Item("AskPassword")
                DBInfo.HidePrivate = DR.Item("HidePrivate")
                DBInfo.EvrJnalPassChk = DR.Item("EvrJnalPassChk")
                DBInfo.FTPAdd = DR.Item("FTPAdd").ToString
                DBInfo.FTPID = DR.Item("FTPID").ToString
                DBInfo.FTPPass = DR.Item("FTPPass").ToString
            End If

            DR.Close()
            DR = Nothing

            dbCon.Close()
            dbCon = Nothing
        Catch ex As Exception
            Try
                ' The older layout uses a different database password and different column names.
                ' Its password is returned as stored, with no decoding, and it has no hint or FTP
                ' fields.
                ConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CheckingFile & ";Persist Security Info=False;Jet OLEDB:Database Password=db9999"
                dbCon = New OleDbConnection(ConStr)
                dbCon.Open()

                strSelect = "SELECT * "
                strSelect = strSelect & "FROM DBInfoTable WHERE DBNo = 1"

                sqlCmd = New OleDbCommand(strSelect, dbCon)
                DR = sqlCmd.ExecuteReader

                If DR.Read = True Then
                    DBInfo.DBVer = DR.Item("DBVer")
                    DBInfo.DBPassword = DR.Item("DBPass")
                    DBInfo.DBPassHint = ""
                    DBInfo.AskPassword = DR.Item("DBPassChk")
                    DBInfo.HidePrivate = DR.Item("PrivateChk")
                    DBInfo.EvrJnalPassChk = DR.Item("JnalPassChk")
                    DBInfo.FTPAdd = ""
                    DBInfo.FTPID = ""
                    DBInfo.FTPPass = ""
                End If

                DR.Close()
                DR = Nothing

                dbCon.Close()
                dbCon = Nothing
            Catch ex2 As Exception
                DBInfo.DBVer = "NOT_LMDATA"
                DBInfo.DBPassword = ""
                DBInfo.DBPassHint = ""
                DBInfo.AskPassword = False
                DBInfo.HidePrivate = False
                DBInfo.EvrJnalPassChk = False
                DBInfo.FTPAdd = ""
                DBInfo.FTPID = ""
                DBInfo.FTPPass = ""
            End Try
        End Try
        Return DBInfo
    End Function
    Private Sub LoadLanguageText()
        ' The third argument is the fallback value, as in Main's reads, so a key missing from the
        ' language file yields that placeholder text rather than an error.
        strLng_CAT_Unfiled = modINIFile.GetIniFileString("Category", "0000", "LanguageText", p_LngFile)
        strLng_CAT_Anywhere = modINIFile.GetIniFileString("Category", "0003", "LanguageText", p_LngFile)

        ' Keys are the index written as four digits, so 7 becomes "0007". The loop bounds decide
        ' how much of each array is filled, so adding a text needs both a key in the file and a
        ' larger bound here.
        For i = 0 To 77
            strLng_General(i) = modINIFile.GetIniFileString("General", Format(i, "0000"), "LanguageText", p_LngFile)
        Next

        For i = 0 To 54
            strLng_Message(i) = modINIFile.GetIniFileString("Message", Format(i, "0000"), "LanguageText", p_LngFile)
        Next

        For i = 0 To 32
            strLng_Action(i) = modINIFile.GetIniFileString("NextAction", Format(i, "0000"), "LanguageText", p_LngFile)
        Next

        For i = 0 To 18
            strLng_Contact(i) = modINIFile.GetIniFileString("Contact", Format(i, "0000"), "LanguageText", p_LngFile)
        Next

        For i = 0 To 8
            ' Call texts use their own "CallText" fallback and fill all nine slots.
            strLng_Call(i) = modINIFile.GetIniFileString("Calls", Format(i, "0000"), "CallText", p_LngFile)
        Next

        For i = 0 To 15
            strLng_Project(i) = modINIFile.GetIniFileString("Project", Format(i, "0000"), "LanguageText", p_LngFile)
        Next

        For i = 0 To 4
            strLng_ProjectStatus(i) = modINIFile.GetIniFileString("Project_Status", Format(i, "0000"), "LanguageText", p_LngFile)
        Next

        For i = 0 To 27
            ' Section names are matched exactly as written, "Prefrence" included, so the language
            ' file has to use the same spelling.
            strLng_Pref(i) = modINIFile.GetIniFileString("Prefrence", Format(i, "0000"), "LanguageText", p_LngFile)
        Next

        For i = 0 To 6
            strLng_Btn(i) = modINIFile.GetIniFileString("Button", Format(i, "0000"), "LanguageText", p_LngFile)
        Next

        For i = 0 To 42
            strLng_Menu(i) = modINIFile.GetIniFileString("Menu", Format(i, "0000"), "LanguageText", p_LngFile)
        Next

        FLOW_YES = modINIFile.GetIniFileString("Workflow", "FLOW_YES", "LanguageText", p_LngFile)
        FLOW_NO = modINIFile.GetIniFileString("Workflow", "FLOW_NO", "LanguageText", p_LngFile)
        FLOW_REF = modINIFile.GetIniFileString("Workflow", "FLOW_REF", "LanguageText", p_LngFile)
        FLOW_STEP1_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP1_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP1_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP1_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP1_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP1_TIP", "LanguageText", p_LngFile)
        FLOW_STEP2_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP2_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP2_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP2_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP2_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP2_TIP", "LanguageText", p_LngFile)
        FLOW_STEP3_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP3_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP3_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP3_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP3_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP3_TIP", "LanguageText", p_LngFile)
        FLOW_STEP4_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP4_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP4_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP4_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP4_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP4_TIP", "LanguageText", p_LngFile)
        FLOW_STEP5_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP5_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP5_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP5_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP5_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP5_TIP", "LanguageText", p_LngFile)
        FLOW_STEP6_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP6_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP6_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP6_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP6_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP6_TIP", "LanguageText", p_LngFile)
        FLOW_STEP7_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP7_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP7_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP7_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP7_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP7_TIP", "LanguageText", p_LngFile)
        FLOW_STEP8_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP8_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP8_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP8_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP8_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP8_TIP", "LanguageText", p_LngFile)
        FLOW_STEP9_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP9_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP9_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP9_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP9_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP9_TIP", "LanguageText", p_LngFile)
        FLOW_STEP10_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP10_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP10_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP10_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP10_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP10_TIP", "LanguageText", p_LngFile)
        FLOW_STEP11_TITLE = modINIFile.GetIniFileString("Workflow", "FLOW_STEP11_TITLE", "LanguageText", p_LngFile)
        FLOW_STEP11_EXPLAIN = modINIFile.GetIniFileString("Workflow", "FLOW_STEP11_EXPLAIN", "LanguageText", p_LngFile)
        FLOW_STEP11_TIP = modINIFile.GetIniFileString("Workflow", "FLOW_STEP11_TIP", "LanguageText", p_LngFile)

        ' Appended after loading, so General text 19 always ends with "..." whatever the language
        ' file holds.
        strLng_General(19) &= "..."

    End Sub
    Public Sub OpenDB2()
    End Sub
    Public Sub CloseDB2()
    End Sub
    Public Sub MsgNotice(ByVal strMsg As String)
        ' The captions come from General texts 0, 1 and 17, so these helpers depend on
        ' LoadLanguageText having run.
        MessageBox.Show(strMsg, strLng_General(0), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Public Sub MsgError(ByVal strMsg As String)
        MessageBox.Show(strMsg, strLng_General(1), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    Public Function MsgQuestion(ByVal strMsg As String) As Boolean
        ' Only a Yes answer gives True; any other result gives False.
        If MessageBox.Show(strMsg, strLng_General(17), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Sub ShowStatusMsg(ByVal value As String)
        ' Writes to the default MainForm instance, the same one that Main passes to
        ' Application.Run.
        MainForm.ToolStripStatusLabel4.Text = value
    End Sub
    Public Sub SetMainProgress(ByVal value As Integer)
        MainForm.ToolStripProgressBar1.Value = value
        ' A value from 1 to 99 shows the bar and 100 or more hides it. A value of 0 leaves
        ' visibility as it was, so a bar hidden at 100 stays hidden when reset to 0.
        If MainForm.ToolStripProgressBar1.Value > 0 And MainForm.ToolStripProgressBar1.Value < 100 Then
            MainForm.ToolStripProgressBar1.Visible = True
        ElseIf MainForm.ToolStripProgressBar1.Value >= 100 Then
            MainForm.ToolStripProgressBar1.Visible = False
        End If

    End Sub
    Public Sub CompactDatabase()
        ' The Jet and Replication Objects engine performs the compaction.
        Dim JRO As New JRO.JetEngine

        Dim DBSourceFile As String
        Dim DBReSourceFile As String

        DBSourceFile = p_DB_FileFullName
        ' Compacts into temp.mdb in the data file's folder, first removing any leftover copy,
        ' because the compact needs a target file that doesn't yet exist.
        DBReSourceFile = p_DB_FilePath & "\temp.mdb"
        If My.Computer.FileSystem.FileExists(DBReSourceFile) = True Then
            My.Computer.FileSystem.DeleteFile(DBReSourceFile)
        End If

        Try
            ' Both sides carry the same database password, so the compacted copy still opens with
            ' OpenDataFile's connection string.
            JRO.CompactDatabase( _
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + DBSourceFile + ";Jet OLEDB:Database Password=*fkdlvmaoslwjeoqkr*", _
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + DBReSourceFile + ";Jet OLEDB:Database Password=*fkdlvmaoslwjeoqkr*")
        Catch ex As Exception
            ' On failure the original file is left untouched and only the partial temp file is
            ' removed, so startup continues with the uncompacted file.
            If My.Computer.FileSystem.FileExists(DBReSourceFile) = True Then
                My.Computer.FileSystem.DeleteFile(DBReSourceFile)
            End If
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        ' The original is deleted only after a successful compact, then temp.mdb takes its name.
        ' RenameFile takes a bare file name, so p_DB_FileName has to hold the name alone and
        ' p_DB_FilePath the folder of p_DB_FileFullName.
        If My.Computer.FileSystem.FileExists(DBSourceFile) = True Then
            My.Computer.FileSystem.DeleteFile(DBSourceFile)
        End If
        My.Computer.FileSystem.RenameFile(DBReSourceFile, p_DB_FileName)
        JRO = Nothing
    End Sub
End Module

Option Explicit On
Imports System.Data.OleDb

''' <summary>
''' Groups the settings of one database file; SelectedDBInfo holds the copy for the database
''' currently selected.
''' </summary>
Public Structure DBInfo
    Public DBVer As String
    Public DBPassword As String
    Public DBPassHint As String
    Public AskPassword As Boolean
    Public HidePrivate As Boolean
    Public EvrJnalPassChk As Boolean
    Public FTPAdd As String
    Public FTPID As String
    Public FTPPass As String
End Structure

Module Module1
    ''' <summary>
    ''' Single connection shared by every query in this module. OpenDataFile creates and opens it
    ''' from SelectedDBNamePath, and CloseDataFile closes and clears it, so queries must run between
    ''' those two calls.
    ''' </summary>
    Public dbCon As OleDbConnection 'Í∏∞Î≥∏ DB Ïó∞Í≤∞
    ''' <summary>
    ''' Reassigned by each query helper, so a command stays valid only until the next helper call.
    ''' </summary>
    Public sqlCmd As OleDbCommand
    Public DR As OleDbDataReader

    Public Const PRGNAME = "DalvaBex II" 'ÌîÑÎ°úÍ∑∏Îû®Ïù¥Î¶Ñ
    Public Const PRGVERSION = "2.10 Beta"   'ÌîÑÎ°úÍ∑∏Îû® Î≤ÑÏ†Ñ
    Public Const CURRENT_DB_VERSION = "3.2" 'ÌîÑÎ°úÍ∑∏Îû®Ïù¥ ÌÜµÌï©ÌûàÎäî DB Î≤ÑÏ†Ñ

    ''' <summary>
    ''' The preferences file sits beside the executable in the startup folder.
    ''' </summary>
    Public p_PrefFile As String = Application.StartupPath & "\LMPref.ini" '(ÌÉ≠ÏúÑÏπò), (Esc ÏúÑÏπò), (ÌÖçÏä§Ìä∏ÌåêÎÑêÎ©îÏù∏ ÏãúÏûëÍ∏ÄÏûê Ïù¥Ìè∞Ìä∏Ï≤¥) - #,#,#,
    ''' <summary>
    ''' Language file that SetSMCategoryByFirst reads category names from; it has to be set before
    ''' that call.
    ''' </summary>
    Public p_LngFile As String
    Public p_DefaultDB_FilePath As String
    Public p_MyDocPath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

    Public SelectedDBNamePath As String
    Public SelectedDBName As String
    Public SelectedDBPath As String
    Public SelectedDBInfo As DBInfo

    ''' <summary>
    ''' One instance of each record class is created when the module first loads and is shared
    ''' across the program.
    ''' </summary>
    Public mAction As New cAction       'Action Class
    Public mContact As New cContact     'Contact Class
    Public mProject As New cProject     'Project Class
    Public mInbox As New cInbox         'Inbox Class
    Public mNote As New cNote           'Note Class
    Public mSMaybe As New cSMaybe       'SomeDayMaybe Class
    Public mCalMemo As New cCalMemo     'Calendar Memo Class
    Public mChkTemp As New cChkTemp     'Checklist Template Class
    Public mCheckList As New cCheckList 'Checklist Class

    Public Sub MsgNotice(ByVal strMsg As String)
        MessageBox.Show(strMsg, "Notice", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Public Sub MsgError(ByVal strMsg As String)
        MessageBox.Show(strMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    ''' <summary>
    ''' Returns True only when the user picks Yes; DialogResult.Yes and MsgBoxResult.Yes share the
    ''' same numeric value, which is what lets this comparison work.
    ''' </summary>
    Public Function MsgQuestion(ByVal strMsg As String) As Boolean
        'Yes = True, No = False
        If MessageBox.Show(strMsg, "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reverses EncodePassword. The first four characters, each lowered by 26, give a two-digit
    ''' length and a two-digit shift. The Check argument is replaced by that stored shift, so the
    ''' caller's value has no effect. The next "length" characters, each lowered by the shift, form
    ''' the result, and any trailing padding is ignored. For example, a header that decodes to
    ''' "0305" reads three characters and lowers each by 5.
    ''' </summary>
    Public Function DecodePassword(ByVal Password As String, ByVal Check As Integer) As String 'CheckÌï©ÏàòÎ•º ÎπºÏÑú (-)Î∞∏Î•òÏóê ÏùòÌï¥ÏÑú Ïó∞ÏÇ∞
        Dim PwdPosition As Integer
        Dim EvrPassLen As Integer
        Dim strPW_Length As String = ""
        Dim strDecode As String = ""
        ' Empty input maps to empty output, matching EncodePassword.
        If Password = "" Then Return ""
        For PwdPosition = 0 To 3
            strPW_Length += Chr(Asc(Password.Substring(PwdPosition, 1)) - 26)
        Next PwdPosition
        EvrPassLen = Val(strPW_Length.Substring(0, 2))
        Check = Val(strPW_Length.Substring(2, 2))

        For PwdPosition = 4 To EvrPassLen + 3
            strDecode += Chr(Asc(Password.Substring(PwdPosition, 1)) - Check)
        Next PwdPosition
        Return strDecode
    End Function

    ''' <summary>
    ''' Builds a four-character header, then the shifted password, then random padding. With "abc"
    ''' and Check 5, the header text "0305" becomes "JMJO" (each digit plus 26) and the body becomes
    ''' "fgh" (each letter plus 5). The padding loop then fills body and padding out to 57
    ''' characters, for 61 in all. Length and Check each fit the header only as two digits, 0 to 99.
    ''' </summary>
    Public Function EncodePassword(ByVal Password As String, ByVal Check As Integer) As String 'CheckÌï©ÏàòÎ•º ÎçîÌï¥ÏÑú (+)Î∞∏Î•òÏóê ÏùòÌï¥ÏÑú Ïó∞ÏÇ∞
        Dim PwdPosition As Integer
        Dim intLen As Integer
        Dim strNewPass As String
        Dim strPassLen As String
        Dim strCheck As String
        Dim strLP As String
        Dim RanNumber As Integer
        Const EncodeLen As Integer = 60
        If Password = "" Then Return ""
        strPassLen = Format(Len(Password), "00")
        strCheck = Format(Check, "00")
        strLP = strPassLen + strCheck
        strNewPass = ""
        For PwdPosition = 0 To 3
            intLen = Asc(strLP.Substring(PwdPosition, 1)) + 26
            strNewPass += Format(Chr(intLen), "")
        Next
        strPassLen = ""
        For PwdPosition = 0 To Len(Password) - 1
            intLen = Asc(Password.Substring(PwdPosition, 1)) + Check
            strPassLen += Chr(intLen)
        Next
        strCheck = strPassLen
        Randomize()
        ' Each padding character is redrawn until its code falls between 32 and 127, so the
        ' padding never holds control characters below the space.
        For PwdPosition = Len(strPassLen) To EncodeLen - 4
            Do
                RanNumber = Rnd() * 127
                If RanNumber < Asc(" ") Or RanNumber > 127 Then
                Else
                    Exit Do
                End If
            Loop
            strCheck = strCheck & Chr(RanNumber)
        Next

        Password = strNewPass & strCheck
        Return Password
    End Function

    Public Sub OpenDataFile()
        ' Opens a Jet database file at SelectedDBNamePath, which must be set before this call.
        Dim CS As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SelectedDBNamePath & ";Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        dbCon = New OleDbConnection(CS)
        dbCon.Open()
    End Sub

    Public Sub CloseDataFile()
        dbCon.Close()
        dbCon = Nothing
    End Sub

    Public Sub OpenDB()
    End Sub
    Public Sub CloseDB()
    End Sub

    ''' <summary>
    ''' Joins a four-digit year with month, day, hour and minute, each padded to two digits, giving
    ''' 12 characters, or 14 when seconds are requested; hour 9 and minute 5 add "0905".
    ''' </summary>
    Public Function DateTimeToDBStr(ByVal MyDateTime As Date, Optional ByVal MySecont As Boolean = False) As String
        Dim strDT As String = ""
        strDT = MyDateTime.Year.ToString
        strDT += Format(MyDateTime.Month, "00").ToString
        strDT += Format(MyDateTime.Day, "00").ToString
        strDT += Format(MyDateTime.Hour, "00").ToString
        strDT += Format(MyDateTime.Minute, "00").ToString
        If MySecont = True Then
            strDT += Format(MyDateTime.Second, "00").ToString
        End If
        Return strDT
    End Function
    ''' <summary>
    ''' Parses the first 12 characters in the DateTimeToDBStr layout; any seconds digits are ignored
    ''' and seconds are set to zero. An empty string returns Nothing, which for Date is its default
    ''' value.
    ''' </summary>
    Public Function DBStrToDateTime(ByVal strMyDateTime As String) As Date
        If strMyDateTime = "" Then
            Return Nothing
        Else
            Return New Date(CInt(strMyDateTime.Substring(0, 4)), CInt(strMyDateTime.Substring(4, 2)), CInt(strMyDateTime.Substring(6, 2)), CInt(strMyDateTime.Substring(8, 2)), CInt(strMyDateTime.Substring(10, 2)), 0)
        End If
    End Function
    ''' <summary>
    ''' Reads only the first eight characters (year, month, day), so a full date-time string also
    ''' parses to just its date part.
    ''' </summary>
    Public Function DBstrToDate(ByVal strDate As String) As Date
        If strDate = "" Then
            Return Nothing
        Else
            Return New Date(CInt(strDate.Substring(0, 4)), CInt(strDate.Substring(4, 2)), CInt(strDate.Substring(6, 2)))
        End If
    End Function
    Public Function DateToDBStr(ByVal MyDate As Date) As String
        Dim strDate As String = ""
        strDate = MyDate.Year.ToString
        strDate += Format(MyDate.Month, "00").ToString
        strDate += Format(MyDate.Day, "00").ToString
        Return strDate
    End Function
    ''' <summary>
    ''' Percent of the project's actions that are marked complete, truncated: 2 complete out of 3
    ''' gives Int(66.67) = 66. A project with no actions returns 0 instead of dividing by zero. The
    ''' function is declared without a type, so the Integer comes back as Object. It needs the open
    ''' dbCon.
    ''' </summary>
    Public Function CalculateProjectProgress(ByVal MyPrjNo As Integer)
        Dim totCompleted As Integer
        Dim totNum As Integer
        Dim newProgress As Integer
        Dim strSelect As String

        strSelect = "SELECT COUNT(*) "
        strSelect = strSelect & "FROM ActionTable WHERE NaPrjLinkNo = " & MyPrjNo
        ' True is appended as its text form, so the SQL compares the column against the literal
        ' True.
        strSelect = strSelect & " AND NaCompleteChk = " & True
        sqlCmd = New OleDbCommand(strSelect, dbCon)
        totCompleted = CInt(sqlCmd.ExecuteScalar)

        strSelect = "SELECT COUNT(*) "
        strSelect = strSelect & "FROM ActionTable WHERE NaPrjLinkNo = " & MyPrjNo
        sqlCmd = New OleDbCommand(strSelect, dbCon)
        totNum = CInt(sqlCmd.ExecuteScalar)

        If totNum = 0 Then
            newProgress = 0
        Else
            newProgress = Int(totCompleted / totNum * 100)
        End If
        Return newProgress
    End Function

    ''' <summary>
    ''' Inserts seven "SM" lookup rows, one for each language-file key 0010 to 0016 in section
    ''' Category, with "LanguageText" as the default when a key is missing. The first key is two
    ''' above the current maximum because GetNewNo already adds one and the loop adds another before
    ''' each insert: with a maximum LkNo of 20, the rows get 22 through 28.
    ''' </summary>
    Public Sub SetSMCategoryByFirst()
        Dim maxLkNo As Integer
        Dim newValue As String
        Dim strInsert As String
        maxLkNo = GetNewNo("LOOKUP")
        newValue = "SM"
        For i = 10 To 16
            maxLkNo = maxLkNo + 1
            strInsert = "insert into LookUpTable (LkNo,LkCatID,LkCatName) values ( " & maxLkNo & ",'" & newValue & "',?)"
            sqlCmd = New OleDbCommand(strInsert, dbCon)
            ' The category name is passed as a parameter, while the key and category ID are built
            ' into the SQL text.
            sqlCmd.Parameters.AddWithValue("@LkCatName", GetIniFileString("Category", Format(i, "0000"), "LanguageText", p_LngFile))
            sqlCmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Maps a table code to its key column and table, then returns the maximum of that key plus
    ''' one. An empty table yields a DBNull maximum whose text is empty, so 1 is returned.
    ''' </summary>
    Public Function GetNewNo(ByVal DBName As String) As Integer
        Dim MaxNumString As String
        Dim strDBNoName As String = ""
        Dim PKNumString As String
        Dim strTableName As String = ""
        Select Case DBName
            Case "ACTION"
                strDBNoName = "NaNo"
                strTableName = "ActionTable"
            Case "CONTACT"
                strDBNoName = "CoNo"
                strTableName = "ContactTable"
            Case "PROJECT"
                strDBNoName = "PrNo"
                strTableName = "ProjectTable"
            Case "LOOKUP"
                strDBNoName = "LkNo"
                strTableName = "LookUpTable"
            Case "INBOX"
                strDBNoName = "IbNo"
                strTableName = "InboxTable"
            Case "SM"
                strDBNoName = "SmNo"
                strTableName = "SMaybeTable"
            Case "NOTE"
                strDBNoName = "NtNo"
                strTableName = "NoteTable"
            Case "CMEMO"
                strDBNoName = "CmNo"
                strTableName = "CalMemoTable"
            Case "CHKTMP"
                strDBNoName = "CtNo"
                strTableName = "ChkTempTable"
            Case "HABIT"
                strDBNoName = "HbNo"
                strTableName = "HabitTable"
            Case "SDAYCAT"
                strDBNoName = "SdNo"
                strTableName = "SDayTable"
            Case "SDAYITEM"
                strDBNoName = "SiNo"
                strTableName = "SDayItemTable"
        End Select

        PKNumString = "SELECT MAX(" & strDBNoName & ") from " & strTableName
        sqlCmd = New OleDbCommand(PKNumString, dbCon)
        MaxNumString = sqlCmd.ExecuteScalar.ToString  'ÏµúÎåÄÌïÑÎìú+1Î∞òÌôò
        If MaxNumString <> "" Then
            GetNewNo = CInt(MaxNumString) + 1
        Else
            GetNewNo = 1  ' Ï≤´Î≤àÏß∏ Î†àÏΩîÎìúÏùº Í≤ΩÏö∞ 1 Î∞òÌôò
        End If

    End Function

End Module

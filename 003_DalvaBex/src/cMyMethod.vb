''' <summary>
''' Groups the program's shared helpers as nested classes over one data file, all working through
''' the shared connection state dbCon, sqlCmd, DR and DR2 and the OpenDB/CloseDB and
''' OpenDB2/CloseDB2 pairs. xUpgrading_DataFile decides whether a file may be opened by comparing
''' its stored version with the program's. Change converts dates, times, lunisolar dates and stored
''' password text to and from the compact strings kept in the tables. GetData reads single values,
''' counts and preferences, SaveData writes project and action changes, and Setting builds culture
''' date patterns, category lists and the first default categories. Most helpers open the
''' connection, run their command, close the reader and close the connection before returning.
''' CopyProject, SetCatList and SetSMCategoryByFirst instead run on dbCon without opening it, so the
''' caller must have it open.
''' </summary>
Public NotInheritable Class cMyMethod

  ''' <summary>Check the data file version and upgrade or compact it.</summary>
  ''' <param name="CheckingFile">Data file.</param>
  ''' <param name="CheckedDBInfo">DB information of the data file.</param>
  ''' <param name="AskPass">Ask password when the version is current.</param>
  ''' <returns>True if the data file can be used.</returns>
  ''' <remarks>Reserved.</remarks>
  Public Shared Function xUpgrading_DataFile(ByVal CheckingFile As String, ByVal CheckedDBInfo As DBInfo, Optional ByVal AskPass As Boolean = True) As Boolean
    Dim myDlg As frmDBUpgrade
    ' Both the stored version text and CURRENT_DB_VERSION go through CDbl, which parses with the
    ' current culture's number format. A file newer than the program is refused: the user gets a
    ' message and False comes back without the file being touched.
    If CDbl(CheckedDBInfo.DBVer.Trim) > CDbl(CURRENT_DB_VERSION) Then
      MsgError("Cannot open the data file." & vbCrLf & CheckingFile & vbCrLf & vbCrLf & "Please upgrade the DalvaBex.")
      Return False
    ElseIf CDbl(CheckedDBInfo.DBVer.Trim) < CDbl(CURRENT_DB_VERSION) Then
      ' An older file asks for the password whenever the file requires one, whatever AskPass says.
      ' A failed or cancelled check returns False before the upgrade dialog is shown.
      If CheckedDBInfo.AskPassword Then
        If Not GetData.CheckPassword(CheckedDBInfo.DBPassword, CheckedDBInfo.DBPassHint, strLng_Message(30), CheckingFile) Then
          Return False
        End If
      End If
      ' The upgrade dialog is given the file's own trimmed version and its path. ShowDialog's
      ' result is not read, so True is returned however the dialog closes.
      myDlg = New frmDBUpgrade(CheckedDBInfo.DBVer.Trim, CheckingFile)
      myDlg.ShowDialog()
      Return True
    Else
      ' For a current-version file the password is asked only when the file requires it and the
      ' caller passed AskPass as True. Otherwise the file goes straight to compaction.
      If CheckedDBInfo.AskPassword And AskPass Then
        If Not GetData.CheckPassword(CheckedDBInfo.DBPassword, CheckedDBInfo.DBPassHint, strLng_Message(30), CheckingFile) Then
          Return False
        End If
      End If
      ' Compaction happens only on the current-version path, and only after any password check
      ' there has passed.
      CompactDatabase()
      Return True
    End If
  End Function

#Region "Change"
  Public NotInheritable Class Change
    ''' <summary>
    ''' The values 1 to 3 match the MyFormat codes read by DBStrToDateStrBySystemFormat: four-digit
    ''' year, two-digit year, and month and day only.
    ''' </summary>
    Public Enum pf_nDateType
      YYYYMMDD = 1
      YYMMDD = 2
      MMDD = 3
    End Enum

    ''' <summary>Date to the DB str.</summary>
    ''' <param name="MyDate">My date.</param>
    ''' <returns>Recored Date String</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function DateToDBStr(ByVal MyDate As Date) As String
      ' Builds the eight-character key used for dates in the tables: the year, then the month and
      ' the day, each padded to two digits. Month 3 and day 7 therefore become "03" and "07".
      ' Year.ToString is not padded, so only four-digit years give eight characters.
      Dim MyStr As String = ""

      MyStr = MyDate.Year.ToString
      MyStr &= Format(MyDate.Month, "00")
      MyStr &= Format(MyDate.Day, "00")

      Return MyStr
    End Function

    ''' <summary>Date String to Date.</summary>
    ''' <param name="strDate">Date String.</param>
    ''' <returns>Result</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function DBstrToDate(ByVal strDate As String) As Date
      ' Empty text maps to the date literal with no date part, which VB treats as midnight on the
      ' first day of year 1 (Date.MinValue), and no error is raised.
      If strDate = "" Then Return #12:00:00 AM#
      ' Reads fixed positions: characters 0-3 are the year, 4-5 the month and 6-7 the day.
      ' Anything after the eighth character, such as the time part of a DBStrToDateTime key, is
      ' ignored. A shorter or non-numeric string throws.
      Return New Date(CInt(strDate.Substring(0, 4)), CInt(strDate.Substring(4, 2)), CInt(strDate.Substring(6, 2)))
    End Function

    ''' <summary>Date String to Date String By System Format.</summary>
    ''' <param name="DBDateStr">DB Date String.</param>
    ''' <param name="MyFormat">My format.</param>
    ''' <returns>Date String By User Format.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function DBStrToDateStrBySystemFormat(ByVal DBDateStr As String, ByVal MyFormat As Integer) As String
      ' Empty input returns empty text, so undated rows show as blank.
      If DBDateStr = "" Then Return ""
      ' Only the separator comes from the current thread culture. The order of the parts comes
      ' from pf_DateFormat.
      Dim MyCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
      Dim MyDTFInfo As System.Globalization.DateTimeFormatInfo = MyCulture.DateTimeFormat
      Dim myDateSeparator As String = MyDTFInfo.DateSeparator
      Dim MyResult As String = ""
      ' pf_DateFormat picks the order of the parts: 1 puts the year first, 2 the month first and 3
      ' the day first. MyFormat picks the year width: 1 is four digits, 2 the last two digits and
      ' 3 no year. For key YYYYMMDD with separator "/", order 3 with format 2 gives "DD/MM/YY". A
      ' value outside 1 to 3 in either setting matches no case and returns an empty string.
      Select Case pf_DateFormat
        Case 1
          Select Case MyFormat
            Case 1 'yyyy/MM/dd
              MyResult = DBDateStr.Substring(0, 4) & myDateSeparator & DBDateStr.Substring(4, 2) & myDateSeparator & DBDateStr.Substring(6, 2)
            Case 2 'yy/MM/dd
              ' Substring(2, 2) takes the last two year digits, which relies on the four-digit
              ' year that DateToDBStr writes.
              MyResult = DBDateStr.Substring(2, 2) & myDateSeparator & DBDateStr.Substring(4, 2) & myDateSeparator & DBDateStr.Substring(6, 2)
            Case 3 'MM/dd
              MyResult = DBDateStr.Substring(4, 2) & myDateSeparator & DBDateStr.Substring(6, 2)
          End Select
        Case 2
          Select Case MyFormat
            Case 1 'MM/dd/yyyy
              MyResult = DBDateStr.Substring(4, 2) & myDateSeparator & DBDateStr.Substring(6, 2) & myDateSeparator & DBDateStr.Substring(0, 4)
            Case 2 'MM/dd/yy
              MyResult = DBDateStr.Substring(4, 2) & myDateSeparator & DBDateStr.Substring(6, 2) & myDateSeparator & DBDateStr.Substring(2, 2)
            Case 3 'MM/dd
              MyResult = DBDateStr.Substring(4, 2) & myDateSeparator & DBDateStr.Substring(6, 2)
          End Select
        Case 3
          Select Case MyFormat
            Case 1 'dd/MM/yyyy
              MyResult = DBDateStr.Substring(6, 2) & myDateSeparator & DBDateStr.Substring(4, 2) & myDateSeparator & DBDateStr.Substring(0, 4)
            Case 2 'dd/MM/yy
              MyResult = DBDateStr.Substring(6, 2) & myDateSeparator & DBDateStr.Substring(4, 2) & myDateSeparator & DBDateStr.Substring(2, 2)
            Case 3 'dd/MM
              MyResult = DBDateStr.Substring(6, 2) & myDateSeparator & DBDateStr.Substring(4, 2)
          End Select
      End Select
      Return MyResult
    End Function

    ''' <summary>Time String to Time.</summary>
    ''' <param name="strTime">Time String</param>
    ''' <returns>Time</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function TimeStrToTime(ByVal strTime As String) As Date
      ' Empty input gives midnight of Date.MinValue, the same rule as DBstrToDate.
      If strTime = "" Then Return #12:00:00 AM#
      ' Expects "HH?mm", where the one-character separator at index 2 is skipped. The date part is
      ' a fixed constant and carries no meaning here, and seconds are always zero.
      Return New Date(2009, 1, 1, CInt(strTime.Substring(0, 2)), CInt(strTime.Substring(3, 2)), 0)
    End Function

    ''' <summary>Time String to Time String By Format.</summary>
    ''' <param name="MyTime">My time.</param>
    ''' <returns>Time String By Format.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function TimeStrToTimeStrByFormat(ByVal MyTime As String) As String
      Dim MyDate As Date
      ' Parsing and formatting are split so that stored time text is shown again in whichever
      ' pattern GetDateFormat(0) picks from pf_Time24 and the current culture.
      MyDate = TimeStrToTime(MyTime)
      Return MyDate.ToString(Setting.GetDateFormat(0))
    End Function

    ''' <summary>DateTime String to DateTime.</summary>
    ''' <param name="strMyDateTime">DateTime String</param>
    ''' <returns>DateTime</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function DBStrToDateTime(ByVal strMyDateTime As String) As Date
      ' Same empty-input rule as DBstrToDate.
      If strMyDateTime = "" Then Return #12:00:00 AM#
      ' Reads the twelve-character key written by DateTimeToDBStr: yyyyMMdd, then the hour at 8-9
      ' and the minute at 10-11. Seconds are always set to zero, so a fourteen-character key that
      ' includes seconds loses them when read back.
      Return New Date(CInt(strMyDateTime.Substring(0, 4)), CInt(strMyDateTime.Substring(4, 2)), CInt(strMyDateTime.Substring(6, 2)), _
                      CInt(strMyDateTime.Substring(8, 2)), CInt(strMyDateTime.Substring(10, 2)), 0)
    End Function

    ''' <summary>DateTime to the DB str.</summary>
    ''' <param name="MyDateTime">My date time.</param>
    ''' <param name="MySecont">Second.</param>
    ''' <returns>Result</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function DateTimeToDBStr(ByVal MyDateTime As Date, Optional ByVal MySecont As Boolean = False) As String
      ' Writes yyyyMMddHHmm and adds ss only when MySecont is True; hour 9 and minute 5 add
      ' "0905". The first eight characters equal DateToDBStr's output for the same day, so a date
      ' key is a prefix of the date-time key.
      Dim MyStr As String = ""

      MyStr = MyDateTime.Year.ToString
      MyStr &= Format(MyDateTime.Month, "00")
      MyStr &= Format(MyDateTime.Day, "00")
      MyStr &= Format(MyDateTime.Hour, "00")
      MyStr &= Format(MyDateTime.Minute, "00")
      If MySecont Then MyStr &= Format(MyDateTime.Second, "00")

      Return MyStr
    End Function

    ''' <summary>Sun to lun.</summary>
    ''' <param name="Mydate">My date.</param>
    ''' <param name="MyType">My type.</param>
    ''' <returns>Result.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function SunToLun(ByVal Mydate As Date, ByVal MyType As Integer) As String
      ' All four calendars are created on every call, although only the one chosen by MyType is
      ' read.
      Dim ChinaLuar As New System.Globalization.ChineseLunisolarCalendar
      Dim JapanLuar As New System.Globalization.JapaneseLunisolarCalendar
      Dim KorraLuar As New System.Globalization.KoreanLunisolarCalendar
      Dim TwianLuar As New System.Globalization.TaiwanLunisolarCalendar
      ' MyType values 1 to 4 select China, Japan, Korea and Taiwan. Any other value leaves yy, mm
      ' and dd at zero, and the result is "00000".
      Dim yy, mm, dd, leap As Integer
      Select Case MyType
        Case 1 'China
          yy = ChinaLuar.GetYear(Mydate)
          mm = ChinaLuar.GetMonth(Mydate)
          dd = ChinaLuar.GetDayOfMonth(Mydate)
          ' In a 13-month year .NET numbers the months 1 to 13, counting the leap month in
          ' sequence, and GetLeapMonth returns its position. This block folds that back to 1-12:
          ' the leap month takes the number of the month before it, and later months move down
          ' one. With a leap position of 5, month 5 becomes 4, month 7 becomes 6 and month 3 stays
          ' 3.
          If ChinaLuar.GetMonthsInYear(yy) > 12 Then
            leap = ChinaLuar.GetLeapMonth(yy)
            If ChinaLuar.IsLeapMonth(yy, mm) Then
              mm -= 1
            Else
              If mm > leap Then mm -= 1
            End If
          End If

        ' Same folding as the China case, using the Japanese lunisolar calendar.
        Case 2 'Japan
          yy = JapanLuar.GetYear(Mydate)
          mm = JapanLuar.GetMonth(Mydate)
          dd = JapanLuar.GetDayOfMonth(Mydate)
          If JapanLuar.GetMonthsInYear(yy) > 12 Then
            leap = JapanLuar.GetLeapMonth(yy)
            If JapanLuar.IsLeapMonth(yy, mm) Then
              mm -= 1
            Else
              If mm > leap Then mm -= 1
            End If
          End If

        ' Same folding, using the Korean lunisolar calendar.
        Case 3 'Korea
          yy = KorraLuar.GetYear(Mydate)
          mm = KorraLuar.GetMonth(Mydate)
          dd = KorraLuar.GetDayOfMonth(Mydate)
          If KorraLuar.GetMonthsInYear(yy) > 12 Then
            leap = KorraLuar.GetLeapMonth(yy)
            If KorraLuar.IsLeapMonth(yy, mm) Then
              mm -= 1
            Else
              If mm > leap Then mm -= 1
            End If
          End If

        ' Same folding, using the Taiwan lunisolar calendar.
        Case 4 'Taiwan
          yy = TwianLuar.GetYear(Mydate)
          mm = TwianLuar.GetMonth(Mydate)
          dd = TwianLuar.GetDayOfMonth(Mydate)
          If TwianLuar.GetMonthsInYear(yy) > 12 Then
            leap = TwianLuar.GetLeapMonth(yy)
            If TwianLuar.IsLeapMonth(yy, mm) Then
              mm -= 1
            Else
              If mm > leap Then mm -= 1
            End If
          End If

      End Select
      ' The result is the year followed by the folded month and the day, each padded to two
      ' digits. No leap marker is kept, so a leap month and the ordinary month with the same
      ' number give the same digits.
      Dim s As String = yy.ToString & Format(mm, "00") & Format(dd, "00")
      Return s
    End Function

    ''' <summary>Lun to sun.</summary>
    ''' <param name="yy">Yy.</param>
    ''' <param name="mm">Mm.</param>
    ''' <param name="dd">Dd.</param>
    ''' <param name="MyType">My type.</param>
    ''' <returns>Solar date.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function LunToSun(ByVal yy As Integer, _
                                    ByVal mm As Integer, _
                                    ByVal dd As Integer, _
                                    ByVal MyType As Integer) As Date

      ' MyType 1, 2 and 4 pick China, Japan and Taiwan. A value of 3, or any other value, falls
      ' through to Korea, whereas SunToLun returns zeros for unknown types.
      Dim LunarCal As System.Globalization.EastAsianLunisolarCalendar
      Select Case MyType
        Case 1 : LunarCal = New System.Globalization.ChineseLunisolarCalendar
        Case 2 : LunarCal = New System.Globalization.JapaneseLunisolarCalendar
        Case 4 : LunarCal = New System.Globalization.TaiwanLunisolarCalendar
        Case Else : LunarCal = New System.Globalization.KoreanLunisolarCalendar
      End Select
      Dim leap As Integer
      Dim ChgLeap As Boolean = False
      Dim ChgYY As Integer = yy
      Dim ChgMM As Integer = mm
      Dim ChgDD As Integer = dd
      ' Reverses SunToLun's folding for 13-month years: a month number at or above the leap
      ' position moves up one, into .NET's 1-13 numbering. With a leap position of 5, input month
      ' 4 stays 4 and input month 5 becomes 6.
      If LunarCal.GetMonthsInYear(ChgYY) > 12 Then
        leap = LunarCal.GetLeapMonth(ChgYY)
        If ChgLeap Then
          ChgMM += 1
        Else
          If ChgMM > leap - 1 Then ChgMM += 1
        End If
      End If

      ' ToDateTime returns the Gregorian date at midnight. A year outside the calendar's supported
      ' range, or a day past the end of the month, raises ArgumentOutOfRangeException.
      Dim yresult = LunarCal.ToDateTime(ChgYY, ChgMM, ChgDD, 0, 0, 0, 0)

      Return yresult
    End Function

    ''' <summary>Re Password.</summary>
    ''' <param name="Password">My password.</param>
    ''' <param name="Check">Check.</param>
    ''' <returns>Re Password.</returns>
    ''' <remarks>Reserved.</remarks>
    ''' <see cref="EncodePassword">Reference to EncodePassword.</see>
    Public Shared Function DecodePassword(ByVal Password As String, ByVal Check As Integer) As String
      Dim strHead As String
      Dim strPass As String
      Dim I As Integer
      strHead = ""
      strPass = ""
      ' Reverses EncodePassword, and empty input returns empty text. Input shorter than its
      ' four-character header throws from Substring.
      If Password = "" Then
        Return ""
      Else
        ' The first four characters are the header, each shifted up by 26. Shifting them back
        ' gives two digits of length followed by two digits of offset; a password of length 2 with
        ' offset 4 has a header that decodes to "0204".
        For I = 0 To 3
          strHead = strHead & Chr(Asc(Password.Substring(I, 1)) - 26)
        Next

        Dim Cnt1 As Integer
        Dim Cnt2 As Integer
        Cnt1 = Val(strHead.Substring(0, 2))
        ' The Check argument is overwritten by the offset stored in the header, so the value a
        ' caller passes does not affect the result. Val gives 0 for header text that is not
        ' digits, which makes the length 0 and the result empty.
        Check = Val(strHead.Substring(2, 2))
        Cnt2 = Cnt1 + 3
        ' Reads exactly the stored number of characters starting at index 4 and subtracts the
        ' offset from each; the random tail after them is ignored. With header "0204", only
        ' characters 4 and 5 are read, and "ef" becomes "ab".
        For I = 4 To Cnt2
          strPass = strPass & Chr(Asc(Password.Substring(I, 1)) - Check)
        Next
        Return strPass
      End If
    End Function 'End DecodePassword

    ''' <summary>Encode password.</summary>
    ''' <param name="Password">My password.</param>
    ''' <param name="Check">Check.</param>
    ''' <returns>Encode password.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function EncodePassword(ByVal Password As String, ByVal Check As Integer) As String
      Dim strHead As String
      Dim strHeadCode As String
      Dim strCode As String
      Dim I As Integer
      ' AllLen fixes the padded size. The loop below adds characters up to index AllLen - 4, so
      ' any password of up to 57 characters encodes to 61 characters: 4 of header, n shifted, and
      ' 57 - n random.
      Dim AllLen As Integer = 60
      Dim strPadded As String
      Dim X As Integer
      Dim Y As Integer

      'Check if null
      If Password = "" Then
        Return ""
      End If

      'Header: length and check
      strCode = Format(Len(Password), "00")
      strPadded = Format(Check, "00")
      strHead = strCode & strPadded

      strHeadCode = ""
      ' Each header character is raised by 26, so the digits '0' to '9' (codes 48-57) become codes
      ' 74-83, which are all letters.
      For I = 0 To 3
        X = Asc(strHead.Substring(I, 1)) + 26
        strHeadCode = strHeadCode & Format(Chr(X), "")
      Next

      strCode = ""
      ' Every password character is shifted up by Check; with Check 4, 'a' becomes 'e'.
      For I = 0 To Len(Password) - 1
        X = Asc(Password.Substring(I, 1)) + Check
        strCode = strCode & Chr(X)
      Next

      strPadded = strCode
      'Add other
      Randomize()
      For I = Len(strCode) To AllLen - 4
        Y = 0
        ' Y starts at 0 only so that the loop is entered. Rnd() * 127, rounded by CInt, is redrawn
        ' until it falls between 32 and 127, so padding uses codes from that range only.
        Do While (Y < 32) Or (Y > 127)
          Y = CInt(Rnd() * 127)
        Loop
        strPadded = strPadded & Chr(Y)
      Next

      ' The output is the shifted header, then the shifted password, then the padding.
      Password = strHeadCode & strPadded
      Return Password
    End Function
  End Class
#End Region


#Region "GetData"
  ''' <summary>
  ''' Read helpers that each open their own connection pair, run one query and close it before
  ''' returning. The exceptions are GetPreference, which reads only the INI file, and CheckPassword,
  ''' which only shows a dialog.
  ''' </summary>
  Public NotInheritable Class [GetData]
    ''' <summary>Get New No By Name.</summary>
    ''' <param name="DBName">DB Name.</param>
    ''' <returns>The new No.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetNewNo(ByVal DBName As String) As Integer
      Dim mStr As String
      Dim strNo As String = ""
      Dim strTable As String = ""
      ' DBName selects the number column and table from a fixed list. It must be one of the listed
      ' keys, because any other leaves both names empty and the SQL text unusable.
      Select Case DBName
        Case "ACTION"
          strNo = "NaNo"
          strTable = "ActionTable"
        Case "CONTACT"
          strNo = "CoNo"
          strTable = "ContactTable"
        Case "PROJECT"
          strNo = "PrNo"
          strTable = "ProjectTable"
        Case "LOOKUP"
          strNo = "LkNo"
          strTable = "LookUpTable"
        Case "INBOX"
          strNo = "IbNo"
          strTable = "InboxTable"
        Case "SM"
          strNo = "SmNo"
          strTable = "SMaybeTable"
        Case "NOTE"
          strNo = "NtNo"
          strTable = "NoteTable"
        Case "CMEMO"
          strNo = "CmNo"
          strTable = "CalMemoTable"
        Case "CHKTMP"
          strNo = "CtNo"
          strTable = "ChkTempTable"
        Case "HABIT"
          strNo = "HbNo"
          strTable = "HabitTable"
        Case "SDAYCAT"
          strNo = "SdNo"
          strTable = "SDayTable"
        Case "SDAYITEM"
          strNo = "SiNo"
          strTable = "SDayItemTable"
      End Select
      OpenDB2()
      ' The next number is the column maximum plus one, so a maximum of 41 gives 42. On an empty
      ' table MAX yields DBNull, whose ToString is empty, so the first number is 1. Gaps left by
      ' deleted rows below the maximum are not reused.
      mStr = "SELECT MAX(" & strNo & ") from " & strTable
      sqlCmd = New OleDb.OleDbCommand(mStr, dbCon)
      Dim MyNo As String = sqlCmd.ExecuteScalar.ToString
      ' The connection is closed before the text is converted, so a conversion failure cannot
      ' leave it open.
      CloseDB2()
      If MyNo <> "" Then
        Return CInt(MyNo) + 1
      Else
        Return 1
      End If
    End Function

    ''' <summary>Get Category No By Category Name.</summary>
    ''' <param name="MyCatID">My Category ID.</param>
    ''' <param name="MyCatName">My Category Name.</param>
    ''' <returns>The Category No.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetCatNoByCatName(ByVal MyCatID As String, _
                                             ByVal MyCatName As String) As Integer
      OpenDB2()

      ' OleDb binds parameters by position, not by name, so the two Add calls must stay in the
      ' same order as the ? marks.
      Dim Mystr As String = "SELECT LkNo FROM LookUpTable WHERE LkCatID = ? AND LkCatName = ?"
      sqlCmd = New OleDb.OleDbCommand(Mystr, dbCon)

      Dim MyCatID2 As OleDb.OleDbParameter = _
          sqlCmd.Parameters.Add("LkCatID", OleDb.OleDbType.VarWChar)
      MyCatID2.Value = MyCatID

      Dim MyCatName2 As OleDb.OleDbParameter = _
          sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar)
      MyCatName2.Value = MyCatName

      DR2 = sqlCmd.ExecuteReader
      ' Only the first matching row is read. No match returns 0, which GetCatNameByCatNo maps to
      ' the general text without querying.
      If DR2.Read Then
        GetCatNoByCatName = CInt(DR2("LKNo"))
      Else : GetCatNoByCatName = 0
      End If
      DR2.Close()
      DR2 = Nothing

      CloseDB2()
    End Function

    ''' <summary>Get Category Name By No.</summary>
    ''' <param name="MyCatNo">My No.</param>
    ''' <returns>The Category Name.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetCatNameByCatNo(ByVal MyCatNo As Integer) As String
      Dim myStr As String = ""
      ' Number 0 never reaches the database and returns the language text strLng_General(18). This
      ' pairs with the 0 that GetCatNoByCatName returns when no name matches.
      If MyCatNo = 0 Then
        myStr = strLng_General(18)
      Else
        OpenDB2()
        Dim MySql As String = "Select LkCatName FROM LookUpTable Where LkNo =" & CStr(MyCatNo)
        sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
        DR2 = sqlCmd.ExecuteReader
        ' A missing row shows a message box, and the empty string is returned.
        If DR2.Read Then
          myStr = CStr(DR2(0))
        Else : MessageBox.Show("Error: Category Name does not exist.")
        End If
        DR2.Close()
        DR2 = Nothing
        CloseDB2()
      End If
      Return myStr
    End Function

    ''' <summary>Get Contact Name By No.</summary>
    ''' <param name="MyNo">My No.</param>
    ''' <returns>The Contact Name.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetContNameByContNo(ByVal MyNo As Integer) As String
      Dim myStr As String = ""

      ' There is no shortcut for 0 here, so number 0 is queried, and a missing row shows the
      ' message and returns empty text.
      OpenDB2()
      Dim MySql As String = "Select CoShownName FROM ContactTable Where CoNo =" & CStr(MyNo)
      sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
      DR2 = sqlCmd.ExecuteReader
      If DR2.Read Then
        myStr = CStr(DR2(0))
      Else : MessageBox.Show("Error: Category Name does not exist.")
      End If
      DR2.Close()
      DR2 = Nothing
      CloseDB2()

      Return myStr
    End Function

    ''' <summary>Get Action Order No By Item No.</summary>
    ''' <param name="MyNo">My No.</param>
    ''' <returns>The Order No.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetActOrderNoByItemNo(ByVal MyNo As Integer) As Double
      Dim myStr As Double

      OpenDB2()
      Dim MySql As String = "Select NaOrder FROM ActionTable Where NaNo =" & CStr(MyNo)
      sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
      DR2 = sqlCmd.ExecuteReader
      ' When no row matches, the message is shown and the Double keeps its default of 0.
      If DR2.Read Then
        myStr = CDbl(DR2(0))
      Else : MessageBox.Show("Error: Category Name does not exist.")
      End If
      DR2.Close()
      DR2 = Nothing
      CloseDB2()

      Return myStr
    End Function

    ''' <summary>Get Project Order No By Number.</summary>
    ''' <param name="MyNo">My No.</param>
    ''' <returns>The Number.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetPrjOrderNoByItemNo(ByVal MyNo As Integer) As Double
      Dim myStr As Double

      OpenDB2()
      Dim MySql As String = "Select PrOrder FROM ProjectTable Where PrNo =" & CStr(MyNo)
      sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
      DR2 = sqlCmd.ExecuteReader
      ' Same rule as GetActOrderNoByItemNo: a missing row shows the message and 0 is returned.
      If DR2.Read Then
        myStr = CDbl(DR2(0))
      Else : MessageBox.Show("Error: Category Name does not exist.")
      End If
      DR2.Close()
      DR2 = Nothing
      CloseDB2()

      Return myStr
    End Function

    ''' <summary>Get Project Name By Number.</summary>
    ''' <param name="MyNo">My No.</param>
    ''' <returns>The Project Title.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetPrjNameByPrjNo(ByVal MyNo As Integer) As String
      Dim myStr As String = ""
      ' Number 0 returns empty text without querying.
      If MyNo = 0 Then
        myStr = ""
      Else
        OpenDB2()
        Dim MySql As String = "Select PrTitle FROM ProjectTable Where PrNo =" & CStr(MyNo)
        sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
        DR2 = sqlCmd.ExecuteReader
        If DR2.Read Then
          myStr = CStr(DR2(0))
        Else : MessageBox.Show("Error: Category Name does not exist.")
        End If
        DR2.Close()
        DR2 = Nothing
        CloseDB2()
      End If

      Return myStr
    End Function

    ''' <summary>Get Project Auto Progress By Project No.</summary>
    ''' <param name="MyPrjNo">My Project No.</param>
    ''' <returns>System Auto Calculater Project Progress.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetPrjAutoProgressByPrjNo(ByVal MyPrjNo As Integer) As Boolean
      Dim myStr As Boolean
      ' Number 0 returns False without querying. This helper uses the OpenDB/CloseDB pair and the
      ' DR reader, not the OpenDB2/DR2 pair used by its neighbours.
      If MyPrjNo = 0 Then

      Else
        OpenDB()
        Dim MySql As String = "Select PrAutoCalc FROM ProjectTable Where PrNo =" & CStr(MyPrjNo)
        sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
        DR = sqlCmd.ExecuteReader
        If DR.Read Then
          myStr = CBool(DR(0))
        Else : MessageBox.Show("Error: Category Name does not exist.")
        End If
        DR.Close()
        DR = Nothing
        CloseDB()
      End If

      Return myStr
    End Function

    ''' <summary>Get Project Progress Value By Project No.</summary>
    ''' <param name="MyPrjNo">My Project No.</param>
    ''' <returns>System Project Progress Value.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetPrjProgressValueByPrjNo(ByVal MyPrjNo As Integer) As Integer
      Dim myStr As Integer
      ' Number 0 returns 0 without querying; like the helper above, it uses OpenDB and DR.
      If MyPrjNo = 0 Then

      Else
        OpenDB()
        Dim MySql As String = "Select PrProgress FROM ProjectTable Where PrNo =" & CStr(MyPrjNo)
        sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
        DR = sqlCmd.ExecuteReader
        If DR.Read Then
          myStr = CInt(DR(0))
        Else : MessageBox.Show("Error: Category Name does not exist.")
        End If
        DR.Close()
        DR = Nothing
        CloseDB()
      End If

      Return myStr
    End Function

    ''' <summary>Get Project Status By Project No.</summary>
    ''' <param name="MyNo">My Project No.</param>
    ''' <returns>System Project Status.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetPrjStatusByPrjNo(ByVal MyNo As Integer) As Integer
      Dim myStr As Integer
      ' Number 0 returns status 0 before any connection is opened.
      If MyNo = 0 Then
        Return 0
      End If

      OpenDB2()
      Dim MySql As String = "Select PrStatus FROM ProjectTable Where PrNo =" & CStr(MyNo)
      sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
      DR2 = sqlCmd.ExecuteReader
      If DR2.Read Then
        myStr = CInt(DR2(0))
      Else : MessageBox.Show("Error: Category Name does not exist.")
      End If
      DR2.Close()
      DR2 = Nothing
      CloseDB2()

      Return myStr
    End Function

    ''' <summary>Get Project Attach Path By Project No.</summary>
    ''' <param name="MyNo">My Project No</param>
    ''' <returns>Project Attach Path.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetPrjAttachNyPrjNo(ByVal MyNo As Integer) As String
      Dim myStr As String = ""

      ' There is no shortcut for 0, so every number is queried.
      OpenDB2()
      Dim MySql As String = "Select PrAttachLink FROM ProjectTable Where PrNo =" & CStr(MyNo)
      sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
      DR2 = sqlCmd.ExecuteReader
      If DR2.Read Then
        myStr = CStr(DR2(0))
      Else : MessageBox.Show("Error: Category Name does not exist.")
      End If
      DR2.Close()
      DR2 = Nothing
      CloseDB2()

      Return myStr
    End Function

    ''' <summary>Get Project Private.</summary>
    ''' <param name="MyNo">My Project No.</param>
    ''' <returns>Project Private.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetPrjPrivateByPrjNo(ByVal MyNo As Integer) As Boolean
      ' There is no shortcut for 0; a missing row shows the message and returns False, the Boolean
      ' default.
      OpenDB2()
      Dim myStr As Boolean
      Dim MySql As String = "Select PrPrivateChk FROM ProjectTable Where PrNo =" & CStr(MyNo)
      sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
      DR2 = sqlCmd.ExecuteReader
      If DR2.Read Then
        myStr = CBool(DR2(0))
      Else : MessageBox.Show("Error: Category Name does not exist.")
      End If
      DR2.Close()
      DR2 = Nothing
      CloseDB2()
      Return myStr
    End Function

    ''' <summary>Calculate Project Progress.</summary>
    ''' <param name="MyPrjNo">My Project No.</param>
    ''' <returns>Project Progress.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function CalculateProjectProgress(ByVal MyPrjNo As Integer)
      Dim CompNo As Integer
      Dim ProgressCalc As Integer
      Dim AllNo As Integer

      OpenDB()
      Dim sqlstring As String = "SELECT COUNT(*) "
      sqlstring &= "FROM ActionTable WHERE NaPrjLinkNo = " & MyPrjNo
      ' The Boolean is concatenated into the SQL as the text "True", so only completed actions
      ' linked to the project are counted.
      sqlstring &= " AND NaCompleteChk = " & True
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      CompNo = CInt(sqlCmd.ExecuteScalar)

      sqlstring = "SELECT COUNT(*) "
      sqlstring &= "FROM ActionTable WHERE NaPrjLinkNo = " & MyPrjNo
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      AllNo = CInt(sqlCmd.ExecuteScalar)
      CloseDB()

      ' A project with no linked actions gets 0 rather than a division by zero. Otherwise Int
      ' truncates, so 3 done out of 8 gives 37.5 and then 37, and 100 appears only when every
      ' action is complete. With no As clause, the function returns an Object holding the Integer.
      If AllNo = 0 Then
        ProgressCalc = 0
      Else
        ProgressCalc = Int((CompNo / AllNo) * 100)
      End If
      Return ProgressCalc
    End Function

    ''' <summary>Table Item Count.</summary>
    ''' <param name="MyTable">My Table.</param>
    ''' <returns>Table Item Count.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetTableItemCount(ByVal MyTable As String) As Integer
      OpenDB2()
      Dim sqlstring As String = "SELECT COUNT(*) "
      ' MyTable is placed straight into the SQL text, so it must be an exact table name.
      sqlstring &= "FROM " & MyTable
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      Dim countNo As Integer
      countNo = CInt(sqlCmd.ExecuteScalar)
      CloseDB2()

      Return countNo
    End Function

    ''' <summary>Srttings Day For Show on Calendar.</summary>
    ''' <returns>Srttings Day.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetSDayShowNo()
      Dim myStr As String = ""

      OpenDB2()
      ' Each shown number is wrapped as "$n$", so rows 2 and 15 give "$2$$15$". Wrapping lets a
      ' search for "$5$" avoid matching inside "$15$". No shown rows gives empty text.
      Dim MySql As String = "Select SdNo FROM SDayTable Where SdShowCal =" & CStr(True)
      sqlCmd = New OleDb.OleDbCommand(MySql, dbCon)
      DR2 = sqlCmd.ExecuteReader
      Do While DR2.Read
        myStr &= "$" & DR2(0).ToString & "$"
      Loop
      DR2.Close()
      DR2 = Nothing
      CloseDB2()

      Return myStr
    End Function

    ''' <summary>Get Date From Known Week.</summary>
    ''' <param name="MyYear">My Year.</param>
    ''' <param name="MyMonth">My Month.</param>
    ''' <param name="MyCount">My Count.</param>
    ''' <param name="MyWeek">My Week.</param>
    ''' <returns>New Date.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetDateFromWeek(ByVal MyYear As Integer, ByVal MyMonth As Integer, _
                                           ByVal MyCount As Integer, ByVal MyWeek As DayOfWeek) As Date
      Dim newDate As Date
      ' A MyCount of 1 to 4 asks for that occurrence of the weekday, and 5 asks for the last one,
      ' since a fifth occurrence does not exist in every month.
      If MyCount <> 5 Then
        newDate = New Date(MyYear, MyMonth, 1)
        ' Walks forward from the first of the month to the first matching weekday, then adds whole
        ' weeks. In a month starting on a Wednesday, Monday with count 2 finds the 6th and adds 7,
        ' giving the 13th.
        Do Until newDate.DayOfWeek = MyWeek
          newDate = newDate.AddDays(1)
        Loop
        newDate = newDate.AddDays(7 * (MyCount - 1))
      Else
        Dim baseDate As Date = New Date(MyYear, MyMonth, 1)
        ' The last day is the first of the month plus one month minus one day; the loop then walks
        ' back to the weekday. In a month ending on a Thursday, asking for Tuesday goes back two
        ' days.
        newDate = baseDate.AddMonths(1).AddDays(-1)
        Do Until newDate.DayOfWeek = MyWeek
          newDate = newDate.AddDays(-1)
        Loop
      End If
      Return newDate
    End Function

    ''' <summary>Get Title By Context.</summary>
    ''' <param name="str">My Text.</param>
    ''' <returns>Title.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetTitle(ByVal str As String) As String
      If str = "" Then Return ""
      ' The text is trimmed, then split at the first CRLF only, so the title is the first line. A
      ' lone line feed does not split it.
      Dim str1 As String() = Split(str.Trim, ControlChars.CrLf, 2)

      Dim MyStr As String
      MyStr = str1(0)
      ' Titles are capped at 190 characters.
      If MyStr.Length > 190 Then MyStr = MyStr.Substring(0, 190)
      Return MyStr
    End Function

    ''' <summary>Get All Category String.</summary>
    ''' <param name="MyType">My Type.</param>
    ''' <returns>All Category String.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetAllCatString(ByVal MyType As String)
      Dim mylLst As String = ""
      Dim mystr As String = ""
      ' Only "SDAY" and the five listed category codes build a query. Each name is wrapped as
      ' "@$name$@", so a search for one whole name cannot match a longer name that contains it.
      Select Case MyType
        Case "SDAY" : mystr = "Select SdTitle FROM SDayTable"
        Case "GE", "CO", "NT", "SM", "AT" : mystr = "Select LkCatName FROM LookUpTable Where LkCatID ='" & MyType & "'"
      End Select
      OpenDB2()
      sqlCmd = New OleDb.OleDbCommand(mystr, dbCon)
      DR2 = sqlCmd.ExecuteReader
      Do While DR2.Read
        mylLst &= "@$" & DR2(0).ToString & "$@"
      Loop
      DR2.Close()
      DR2 = Nothing
      CloseDB2()
      Return mylLst
    End Function

    ''' <summary>Check Password.</summary>
    ''' <param name="RightPassword">DB right password.</param>
    ''' <param name="RightPasswordHint">DB right password hint.</param>
    ''' <param name="EnterPassMsg">Enter password my message.</param>
    ''' <param name="DBName">DB name.</param>
    ''' <returns>password if right.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function CheckPassword(ByVal RightPassword As String, _
                                         ByVal RightPasswordHint As String, _
                                         ByVal EnterPassMsg As String, _
                                         ByVal DBName As String) As Boolean
      ' Using disposes the dialog on every return path. The dialog is given the expected password
      ' and hint, and only an OK close returns True; any other close returns False.
      Using myDlg As New frmLogin(RightPassword, RightPasswordHint, EnterPassMsg, DBName)
        If myDlg.ShowDialog() = DialogResult.OK Then
          Return True
        Else
          Return False
        End If
      End Using
    End Function

    ''' <summary>Get Preference from Ini.</summary>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub GetPreference()
      ' Each call reads one key from the SYSTEM section of p_PrefFile, with the third argument as
      ' the value used when the key is missing. Path and name are read first because the full name
      ' is built from them.
      p_DB_FilePath = modINIFile.GetIniFileString("SYSTEM", "DBFilePath", System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\LMdata", p_PrefFile)
      p_DB_FileName = modINIFile.GetIniFileString("SYSTEM", "DBFileName", "LMData.gmd", p_PrefFile)
      p_DB_FileFullName = p_DB_FilePath & "\" & p_DB_FileName
      pf_DBBackupPath = modINIFile.GetIniFileString("SYSTEM", "DBBackupPath", p_MyDocPath & "\LMBackup", p_PrefFile)
      ' CBool, CInt and CSng convert the INI text, so a value that does not parse raises
      ' InvalidCastException.
      pf_DBBackupOnExit = CBool(modINIFile.GetIniFileString("SYSTEM", "DBBackupOnExit", CStr(False), p_PrefFile))
      pf_DBBackupNumber = CInt(modINIFile.GetIniFileString("SYSTEM", "DBBackupNumber", CStr(20), p_PrefFile))
      pf_MasterFontName = modINIFile.GetIniFileString("SYSTEM", "MasterFontName", System.Drawing.SystemFonts.DefaultFont.Name, p_PrefFile)
      pf_FontSize = CSng(modINIFile.GetIniFileString("SYSTEM", "FontSize", CStr(System.Drawing.SystemFonts.DefaultFont.Size), p_PrefFile))
      pf_FontStyle = CInt(modINIFile.GetIniFileString("SYSTEM", "FontStyle", CStr(System.Drawing.SystemFonts.DefaultFont.Style), p_PrefFile))
      ' The font is built only after its name, size and style have been read; the style is stored
      ' as the integer form of FontStyle.
      p_MasterFont = New System.Drawing.Font(pf_MasterFontName, pf_FontSize, pf_FontStyle)

      pf_GTDMode = CBool(modINIFile.GetIniFileString("SYSTEM", "GTDMode", CStr(False), p_PrefFile))
      pf_Time24 = CBool(modINIFile.GetIniFileString("SYSTEM", "Time24", CStr(False), p_PrefFile))
      ' pf_DateFormat chooses the order of parts used by DBStrToDateStrBySystemFormat.
      pf_DateFormat = CInt(modINIFile.GetIniFileString("SYSTEM", "DateFormat", CStr(1), p_PrefFile))
      pf_ShowMainTabText = CBool(modINIFile.GetIniFileString("SYSTEM", "ShowMainTabText", CStr(True), p_PrefFile))
      pf_ShowWFin = CInt(modINIFile.GetIniFileString("SYSTEM", "ShowWFin", CStr(3), p_PrefFile))
      pf_ShowNAin = CInt(modINIFile.GetIniFileString("SYSTEM", "ShowNAin", CStr(3), p_PrefFile))
      pf_HideReserved = CBool(modINIFile.GetIniFileString("SYSTEM", "Reserved", CStr(False), p_PrefFile))
      pf_ShowLunarDate = CBool(modINIFile.GetIniFileString("SYSTEM", "ShowLunarDate", CStr(False), p_PrefFile))
      ' LunarType uses the same 1 to 4 codes as SunToLun.
      pf_LunarType = CInt(modINIFile.GetIniFileString("SYSTEM", "LunarType", CStr(1), p_PrefFile))
      pf_FirstDay = CInt(modINIFile.GetIniFileString("SYSTEM", "FirstDay", CStr(1), p_PrefFile))
      ' Colours are stored as signed ARGB integers, the form Color.FromArgb reads back and
      ' Color.ToArgb produces.
      pf_PastDateColor = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "PastDateColor", CStr(-4194304), p_PrefFile)))
      pf_CurrentDateColor = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "CurrentDateColor", CStr(-16777216), p_PrefFile)))
      pf_FutureDateColor = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "FutureDateColor", CStr(-16760704), p_PrefFile)))
      pf_CompleteColor = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "CompleteColor", CStr(-8355712), p_PrefFile)))
      pf_NoDateColor = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "NoDateColor", CStr(-16777216), p_PrefFile)))
      pf_StrikeoutLine = CBool(modINIFile.GetIniFileString("SYSTEM", "StrikeoutLine", CStr(True), p_PrefFile))
      pf_PrjProgressColor = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "PrjProgressColor", CStr(-16777216), p_PrefFile)))
      pf_PrjWFColor = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "PrjWFColor", CStr(-4194304), p_PrefFile)))
      pf_PrjReservedColor = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "PrjReservedColor", CStr(-16760704), p_PrefFile)))
      pf_PrjCompletedColor = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "PrjCompletedColor", CStr(-8355712), p_PrefFile)))
      pf_MemoOnCal = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "MemoOnCal", CStr(-6127590), p_PrefFile)))
      pf_AnnColor = Color.FromArgb(CInt(modINIFile.GetIniFileString("SYSTEM", "AnnColor", CStr(-16760832), p_PrefFile)))
    End Sub

    ''' <summary>Get Preference from DB.</summary>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub GetPreferenceFromDB()
      OpenDB()
      Dim sqlstring As String = "SELECT * "
      ' Settings live in the single row with DBNo = 1.
      sqlstring &= "FROM DBInfoTable WHERE DBNo = 1"
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      DR = sqlCmd.ExecuteReader
      If DR.Read Then
        With pf_MyDBInfo
          .DBVer = DR("DBVer").ToString
          ' Both stored passwords are decoded. The 4 passed in has no effect, because
          ' DecodePassword takes its offset from the stored header.
          .DBPassword = Change.DecodePassword(DR("DBPassword").ToString, 4)
          .DBPassHint = DR("DBPassHint").ToString
          .AskPassword = CBool(DR("AskPassword"))
          .HidePrivate = CBool(DR("HidePrivate"))

          .EvrJnalPassChk = CBool(DR("EvrJnalPassChk"))

          .FTPAdd = DR("FTPAdd").ToString
          .FTPID = DR("FTPID").ToString
          .FTPPass = Change.DecodePassword(DR("FTPPass").ToString, 4)

        End With
      End If
      ' If no row was read, pf_MyDBInfo keeps whatever values it held before.
      DR.Close()
      DR = Nothing
      CloseDB()
      ' The current hide state is reset from the stored setting each time these preferences load.
      p_HidePrivateCurrent = pf_MyDBInfo.HidePrivate
    End Sub
  End Class
#End Region

#Region "SaveData"
  Public NotInheritable Class SaveData
    ''' <summary>Copy Project.</summary>
    ''' <param name="MyPrjNo">My Project No.</param>
    ''' <param name="MyPrjTitle">My Project Title.</param>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub CopyProject(ByVal MyPrjNo As Integer, ByVal MyPrjTitle As String)
      Dim oldpStartDate As Date
      Dim intDaysFromStart As Integer

      ' Loads the source project into the shared mProject. Its fields are then changed in place
      ' and saved as a new project, so mProject no longer holds the source afterwards.
      mProject.Set_m_DataByNo(MyPrjNo)
      'Set old pStartDate.
      oldpStartDate = mProject.PrStartDate
      'Days from old pStartDate to old pEndDate.
      intDaysFromStart = DateDiff(DateInterval.Day, mProject.PrStartDate, mProject.PrEndDate)

      'Set start date and end date.
      mProject.PrTitle = MyPrjTitle
      ' The copy starts today and keeps the original span, so a project lasting 10 days ends on
      ' today plus 10. It also restarts with status Progress and progress 0.
      mProject.PrStartDate = Now.Date
      mProject.PrEndDate = Now.Date.AddDays(intDaysFromStart)
      mProject.PrStatus = ProjectStatus.Progress
      mProject.PrProgress = 0
      ' The links below use mProject.PrNo as it stands after this save.
      mProject.AddData(True)

      Dim sqlstring = "SELECT * "
      sqlstring &= "FROM ActionTable WHERE NaPrjLinkNo = " & MyPrjNo
      ' This query runs on dbCon without opening it here, so the connection must already be open.
      ' It selects the actions of the source project MyPrjNo, not those of the copy. The reader is
      ' held in the local MyDR, separate from the shared DR and DR2 fields.
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      Dim MyDR As OleDb.OleDbDataReader = sqlCmd.ExecuteReader
      Do While MyDR.Read
        mAction.Set_m_DataByNo(CInt(MyDR("NaNo")))

        ' Each date keeps its offset from the old start. An action due 3 days after the old start
        ' is due 3 days after today, and one due before the old start lands before today.
        If mAction.NaDatedChk Then
          'Calculate days from pStartDate to NADuteDate.
          intDaysFromStart = DateDiff(DateInterval.Day, oldpStartDate, mAction.NaDueDate)
          'Set action due date according to this.
          mAction.NaDueDate = Now.Date.AddDays(intDaysFromStart)
        End If
        ' The WF date is shifted by the same rule as the due date.
        If mAction.NaWFChk Then
          'Calculate days from pStartDate to naWFDate.
          intDaysFromStart = DateDiff(DateInterval.Day, oldpStartDate, mAction.NaWFDate)
          'Set action WF date according to this.
          mAction.NaWFDate = Now.Date.AddDays(intDaysFromStart)
        End If

        'Save action and update it.
        mAction.NaCompleteChk = False
        ' Every copied action starts incomplete and is linked to the new project before it is
        ' saved.
        mAction.NaWFCompleteChk = False
        mAction.NaPrjLinkNo = mProject.PrNo
        mAction.AddData(True)
      Loop
      MyDR.Close()
      MyDR = Nothing
    End Sub

    ''' <summary>Update Project Status.</summary>
    ''' <param name="MyPrjNo">My Project No.</param>
    ''' <param name="StatusChangeTo">Status Change To.</param>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub UpdateProjectStatus(ByVal MyPrjNo As Integer, ByVal StatusChangeTo As Integer)
      OpenDB()
      ' Both values are Integers, so only digits and a sign enter the SQL text.
      Dim MyStr As String = "UPDATE ProjectTable Set PrStatus = " & StatusChangeTo & _
                            " Where PrNo =" & MyPrjNo
      sqlCmd = New OleDb.OleDbCommand(MyStr, dbCon)
      sqlCmd.ExecuteNonQuery()
      CloseDB()
    End Sub

    ''' <summary>Update Project Color.</summary>
    ''' <param name="MyPrjNo">My Project No.</param>
    ''' <param name="ColorChangeTo">Color Change To.</param>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub UpdateProjectColor(ByVal MyPrjNo As Integer, ByVal ColorChangeTo As Integer)
      OpenDB()
      Dim MyStr As String = "UPDATE ProjectTable Set PrColor = " & ColorChangeTo & _
                            " Where PrNo =" & MyPrjNo
      sqlCmd = New OleDb.OleDbCommand(MyStr, dbCon)
      sqlCmd.ExecuteNonQuery()
      CloseDB()
    End Sub

    ''' <summary>Update Project Order.</summary>
    ''' <param name="MyNo">My Project No.</param>
    ''' <param name="MyOrder">My Order.</param>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub UpdatePrjOrder(ByVal MyNo As Integer, ByVal MyOrder As Double)
      OpenDB()
      ' The Double goes in as a parameter rather than as text, so the culture's decimal separator
      ' never reaches the SQL; CStr of 1.5 is "1,5" in comma cultures.
      Dim MyStr As String = "UPDATE ProjectTable Set PrOrder = ?" & _
                            " Where PrNo =" & MyNo
      sqlCmd = New OleDb.OleDbCommand(MyStr, dbCon)
      sqlCmd.Parameters.Add("PrOrder", OleDb.OleDbType.Double).Value = MyOrder
      sqlCmd.ExecuteNonQuery()
      CloseDB()
    End Sub

    ''' <summary>Update Action Order.</summary>
    ''' <param name="MyNo">My Action No.</param>
    ''' <param name="MyOrder">My Order.</param>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub UpdateActionOrder(ByVal MyNo As Integer, ByVal MyOrder As Double)
      OpenDB()
      ' The Double order value is passed as a parameter for the same reason as in UpdatePrjOrder.
      Dim MyStr As String = "UPDATE ActionTable Set NaOrder = ?" & _
                            " Where NaNo =" & MyNo
      sqlCmd = New OleDb.OleDbCommand(MyStr, dbCon)
      sqlCmd.Parameters.Add("NaOrder", OleDb.OleDbType.Double).Value = MyOrder
      sqlCmd.ExecuteNonQuery()
      CloseDB()
    End Sub
  End Class
#End Region

#Region "Setting"
  Public NotInheritable Class Setting

    ''' <summary>Get Data Format.</summary>
    ''' <param name="MyType">My format Type.</param>
    ''' <returns>My Date Format.</returns>
    ''' <remarks>Reserved.</remarks>
    Public Shared Function GetDateFormat(ByVal MyType As Integer)
      Dim MyCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
      Dim MyDTFInfo As System.Globalization.DateTimeFormatInfo = MyCulture.DateTimeFormat

      'https://msdn2.microsoft.com/en-us/library/system.globalization.datetimeformatinfo.aspx
      Dim strFormat As String = MyDTFInfo.GetAllDateTimePatterns("D")(1)
      ' Types not listed below, and type 6, keep the default: the second long-date pattern of the
      ' current culture. With no As clause, the function returns an Object holding the String.
      Select Case MyType
        Case 0 'Time
          ' pf_Time24 chooses between two entries of the culture's "t" pattern list.
          If pf_Time24 Then
            strFormat = MyDTFInfo.GetAllDateTimePatterns("t")(3)
          Else
            strFormat = MyDTFInfo.GetAllDateTimePatterns("t")(1)
          End If
        Case 1 'Annniversary(mm/dd)
          strFormat = MyDTFInfo.MonthDayPattern
        Case 2 'Annniversary(yyyy/mm)
          strFormat = MyDTFInfo.YearMonthPattern
        Case 3 'Long Date
          strFormat = MyDTFInfo.GetAllDateTimePatterns(CChar("D"))(1)
        Case 4 'Long Date On Calendar
          strFormat = MyDTFInfo.LongDatePattern
        Case 5 'Short Date On DateTimePicker
          strFormat = MyDTFInfo.ShortDatePattern
          ' Removes the year together with the separator on either side, so "yyyy/MM/dd" becomes
          ' "MM/dd" and "dd/MM/yyyy" becomes "dd/MM". A pattern with "yy", or with a different
          ' separator next to the year, is left unchanged.
          strFormat = strFormat.Replace("yyyy" & MyDTFInfo.DateSeparator, "")
          strFormat = strFormat.Replace(MyDTFInfo.DateSeparator & "yyyy", "")
        Case 6 'Short Date On ComboBox
        Case 7 'Year Month On Calendar
          strFormat = MyDTFInfo.GetAllDateTimePatterns("d")(1)
        Case 8 'Short Year Month On CalendarBtn(For Time Button)
          strFormat = MyDTFInfo.GetAllDateTimePatterns("d")(0)
          ' Starts from the first "d" pattern and switches to the fourth when the first is exactly
          ' eight characters long.
          If strFormat.Length = 8 Then strFormat = MyDTFInfo.GetAllDateTimePatterns("d")(3)
        Case 9
          ' Type 9 is the short date pattern followed by the full weekday name.
          strFormat = MyDTFInfo.ShortDatePattern & " dddd"
      End Select
      Return strFormat
    End Function

    ''' <summary>Set Combo Box By Lookup.</summary>
    ''' <param name="CmbBx">My Combo Box.</param>
    ''' <param name="CatType">Cat Type</param>
    ''' <param name="Mode">Mode.</param>
    ''' <param name="WFor">WF Or.</param>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub SetComboBox(ByVal CmbBx As ComboBox, ByVal CatType As String, ByVal Mode As Integer, Optional ByVal WFor As Boolean = True)
      ' IsInitializing stays True for the whole fill and is set back to False at the end.
      IsInitializing = True
      Dim CatTemp As String = ""
      Dim myStr As String

      CmbBx.MaxDropDownItems = 15
      CmbBx.Items.Clear()
      OpenDB2()
      myStr = "SELECT * FROM LookUpTable "
      myStr &= "WHERE LkCatID = ? "
      myStr &= "ORDER BY LkCatName"
      sqlCmd = New OleDb.OleDbCommand(myStr, dbCon)
      sqlCmd.Parameters.Add("LkCatID", OleDb.OleDbType.VarWChar).Value = CatType
      DR2 = sqlCmd.ExecuteReader
      ' In Mode 1, strLng_General(18), the text GetCatNameByCatNo shows for 0, goes first and
      ' strLng_General(19) goes last.
      If Mode = 1 Then CmbBx.Items.Add(strLng_General(18))
      If WFor Then
        Do While DR2.Read
          ' Rows arrive sorted by name. A row with LkNo of 10 or less is not added in its sorted
          ' place: its name is held in CatTemp and appended after the sorted names, and only the
          ' last such row is kept. Rows 3 "X", 12 "B" and 14 "A" in Mode 1 give the text for 18,
          ' then A, B, X, then the text for 19.
          If CInt(DR2("LkNo")) > 10 Then
            CmbBx.Items.Add(DR2("LkCatName"))
          Else
            CatTemp = CStr(DR2("LkCatName"))
          End If
        Loop
      Else
        Do While DR2.Read
          If CInt(DR2("LkNo")) > 10 Then
            ' With WFor False, the row with LkNo 13 is also left out.
            If CInt(DR2("LkNo")) <> 13 Then CmbBx.Items.Add(DR2("LkCatName"))
          Else
            CatTemp = CStr(DR2("LkCatName"))
          End If
        Loop
      End If

      ' The reader and connection are closed before the tail items are added, since those items
      ' need no database access.
      DR2.Close()
      DR2 = Nothing
      CloseDB2()
      If CatTemp <> "" Then CmbBx.Items.Add(CatTemp)
      If Mode = 1 Then CmbBx.Items.Add(strLng_General(19))

      IsInitializing = False
    End Sub

    ''' <summary>Set Category List.</summary>
    ''' <param name="MyList">My List.</param>
    ''' <param name="CatType">Cat Type.</param>
    ''' <param name="Mode">Adding 'Other' text when mode = 1.</param>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub SetCatList(ByVal MyList As RListview, ByVal CatType As String, ByVal Mode As Integer)
      Dim itm As RicherComponents.Controls.RichListViewNS.RLVItem
      Dim CatTemp As String = ""
      Dim CatNoTemp As String = ""
      Dim myStr As String

      MyList.Items.Clear()
      myStr = "SELECT * FROM LookUpTable "
      myStr &= "WHERE LkCatID = ? "
      myStr &= "ORDER BY LkCatName"
      ' Runs on dbCon and the shared DR without opening the connection, so the caller must have it
      ' open.
      sqlCmd = New OleDb.OleDbCommand(myStr, dbCon)
      sqlCmd.Parameters.Add("LkCatID", OleDb.OleDbType.VarWChar).Value = CatType
      DR = sqlCmd.ExecuteReader
      ' The Mode 1 lead item gets no Tag, while every category item carries its LkNo as text in
      ' Tag.
      If Mode = 1 Then MyList.Items.Add(strLng_General(18))
      Do While DR.Read
        If CInt(DR("LkNo")) > 10 Then
          itm = MyList.Items.Add(DR("LkCatName"))
          itm.Tag = DR("LkNo").ToString
        Else
          CatTemp = CStr(DR("LkCatName"))
          CatNoTemp = DR("LkNo").ToString
        End If
      Loop

      DR.Close()
      DR = Nothing

      ' In a single-line If, both statements after Then depend on the condition, so the Tag is set
      ' only when the item was added.
      If CatTemp <> "" Then itm = MyList.Items.Add(CatTemp) : itm.Tag = CatNoTemp
    End Sub

    ''' <summary>Update Category Name By Language.</summary>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub UpdateCategoryNameByLanguage()
      Dim mystr As String
      ' The third argument is the value used when the key is missing. Rows 1 to 10 all receive the
      ' text for key "0000".
      Dim CatCmbText As String = modINIFile.GetIniFileString("Category", "0000", "LanguageText", p_LngFile)
      OpenDB()
      For I As Integer = 1 To 10
        mystr = "update LookUpTable Set LkCatName = ? Where LkNo =" & CStr(I)
        sqlCmd = New OleDb.OleDbCommand(mystr, dbCon)
        sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = CatCmbText
        sqlCmd.ExecuteNonQuery()
      Next
      ' Rows 11, 13 and 12 take the texts for keys "0003", "0001" and "0002". Each update touches
      ' a different row, so their order does not matter.
      mystr = "update LookUpTable Set LkCatName = ? Where LkNo =" & CStr(11)
      sqlCmd = New OleDb.OleDbCommand(mystr, dbCon)
      sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = modINIFile.GetIniFileString("Category", "0003", "LanguageText", p_LngFile)
      sqlCmd.ExecuteNonQuery()

      mystr = "update LookUpTable Set LkCatName = ? Where LkNo =" & CStr(13)
      sqlCmd = New OleDb.OleDbCommand(mystr, dbCon)
      sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = modINIFile.GetIniFileString("Category", "0001", "LanguageText", p_LngFile)
      sqlCmd.ExecuteNonQuery()
      mystr = "update LookUpTable Set LkCatName = ? Where LkNo =" & CStr(12)
      sqlCmd = New OleDb.OleDbCommand(mystr, dbCon)
      sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = modINIFile.GetIniFileString("Category", "0002", "LanguageText", p_LngFile)
      sqlCmd.ExecuteNonQuery()
      CloseDB()

      ' ChangeLng is reset to "0" only after all the renames have run.
      modINIFile.PutIniFileString("SYSTEM", "ChangeLng", "0", p_PrefFile)
    End Sub

    ''' <summary>Set Category By First.</summary>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub SetCategoryByFirst()
      Dim J As Integer
      '-----------
      ' AT = 'At Place' Category
      ' GE = 'General' Category
      ' CO = 'Contact' Category
      ' NT = 'Notes' Category
      '-----------
      ' Setting Default value
      ' 
      Dim Category As String
      Dim CategoryNo As Integer
      Dim Category2 As String
      Dim Category3 As String

      ' GetNewNo opens and closes its own connection before the OpenDB below. The ten rows
      ' inserted here take consecutive numbers starting at the table's maximum plus one. On an
      ' empty table they become 1 to 10, the range that SetComboBox and SetCatList hold back to
      ' the end and that UpdateCategoryNameByLanguage rewrites.
      CategoryNo = GetData.GetNewNo("LOOKUP")

      ' For each of GE, CO and NT, the first row gets the text for key "0008" and the second the
      ' text for key "0009".
      Category3 = modINIFile.GetIniFileString("Category", "0008", "LanguageText", p_LngFile)
      Category2 = modINIFile.GetIniFileString("Category", "0009", "LanguageText", p_LngFile)

      OpenDB()

      Category = "GE"

      ' The number and code are written into the SQL text, while the name goes in as a parameter.
      Dim sqlstring As String = "insert into LookUpTable (LkNo,LkCatID,LkCatName) values ( " & CStr(CategoryNo) & ",'" + Category + "',?)"
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = Category3
      sqlCmd.ExecuteNonQuery()

      CategoryNo = CategoryNo + 1
      sqlstring = "insert into LookUpTable (LkNo,LkCatID,LkCatName) values ( " & CStr(CategoryNo) & ",'" + Category + "',?)"
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = Category2
      sqlCmd.ExecuteNonQuery()

      Category = "CO"

      CategoryNo = CategoryNo + 1
      sqlstring = "insert into LookUpTable (LkNo,LkCatID,LkCatName) values ( " & CStr(CategoryNo) & ",'" + Category + "',?)"
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = Category3
      sqlCmd.ExecuteNonQuery()

      CategoryNo = CategoryNo + 1
      sqlstring = "insert into LookUpTable (LkNo,LkCatID,LkCatName) values ( " & CStr(CategoryNo) & ",'" + Category + "',?)"
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = Category2
      sqlCmd.ExecuteNonQuery()

      Category = "NT"
      CategoryNo = CategoryNo + 1
      sqlstring = "insert into LookUpTable (LkNo,LkCatID,LkCatName) values ( " & CStr(CategoryNo) & ",'" + Category + "',?)"
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = Category3
      sqlCmd.ExecuteNonQuery()

      CategoryNo = CategoryNo + 1
      sqlstring = "insert into LookUpTable (LkNo,LkCatID,LkCatName) values ( " & CStr(CategoryNo) & ",'" + Category + "',?)"
      sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
      sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = Category2
      sqlCmd.ExecuteNonQuery()
      Category = "AT"
      ' The four AT rows take their names from keys "0004" to "0007".
      For J = 4 To 7
        CategoryNo = CategoryNo + 1
        sqlstring = "insert into LookUpTable (LkNo,LkCatID,LkCatName) values ( " & CStr(CategoryNo) & ",'" + Category + "',?)"
        sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
        sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = modINIFile.GetIniFileString("Category", Format(J, "0000"), "LanguageText", p_LngFile)
        sqlCmd.ExecuteNonQuery()
      Next
      CloseDB()
    End Sub

    ''' <summary>Set Someday Category By First.</summary>
    ''' <remarks>Reserved.</remarks>
    Public Shared Sub SetSMCategoryByFirst()
      Dim I As Integer
      Dim Category As String
      Dim CategoryNo As Integer
      ' The counter is raised before each insert, so the first row gets one above GetNewNo's
      ' result. With a maximum of 20, GetNewNo gives 21 and the seven rows get 22 to 28. This
      ' method does not open the connection itself.
      CategoryNo = GetData.GetNewNo("LOOKUP")
      Category = "SM"

      For I = 10 To 16
        CategoryNo = CategoryNo + 1
        Dim sqlstring As String = "insert into LookUpTable (LkNo,LkCatID,LkCatName) values ( " _
                                  & CStr(CategoryNo) & ",'" + Category + "',?)"
        sqlCmd = New OleDb.OleDbCommand(sqlstring, dbCon)
        ' Names come from the keys "0010" to "0016".
        sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar).Value = _
            modINIFile.GetIniFileString("Category", Format(I, "0000"), "LanguageText", p_LngFile)
        sqlCmd.ExecuteNonQuery()
      Next
    End Sub

  End Class
#End Region
End Class

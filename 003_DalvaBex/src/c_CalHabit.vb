''' <summary>
''' A month calendar control: row 0 of tlpCalendar holds seven weekday labels, and rows 1 to 6 hold
''' 42 day cells that DrawCalendar fills for the month of mCurrentDate. SetItem then loads that
''' month's HabitItemTable records for mCheckList into the matching cells. Setting CurrentDate or
''' WeekStart runs ClearCalendar, then DrawCalendar, which also removes the loaded items. The
''' navigation handlers set CurrentDate, then sync cmbMonth and udYear with IsInitializing set so
''' their own handlers stay silent, then call SetItem. SetItem must run after DrawCalendar, because
''' it matches records to cells by the dates DrawCalendar assigned.
''' </summary>
Public Class c_CalHabit

    Private mWeekStart As MyWeekStart

    <System.ComponentModel.Category("유저설정"), _
     System.ComponentModel.Description("한주의 시작설정. 월요일 또는 일요일")> _
    Public Property WeekStart() As MyWeekStart
        Get
            Return mWeekStart
        End Get
        Set(ByVal value As MyWeekStart)
            ' SetWeekName relabels the header and DrawCalendar shifts the dates into new columns.
            ' SetItem is not called here, so cells stay without items until it runs.
            mWeekStart = value
            SetWeekName()
            DrawCalendar()
        End Set
    End Property

    Public Enum MyWeekStart
        Sunday
        Monday
    End Enum


    'weekname
    Private mWeekName As String = "Sun,Mon,Tue,Wed,Thu,Fri,Sat"

    <System.ComponentModel.Category("유저설정"), _
     System.ComponentModel.Description("요일이름 언어별 설정")> _
    Public Property WeekName() As String
        Get
            Return mWeekName
        End Get
        Set(ByVal value As String)
            mWeekName = value
            ' Only the header text changes. Cell dates do not depend on the names, so no redraw is
            ' needed.
            SetWeekName()
        End Set
    End Property


    <System.ComponentModel.Description("현재 설정된 날짜값"), _
     System.ComponentModel.Category("유저설정")> _
    Public Property CurrentDate() As Date
        Get
            Return Me.mCurrentDate
        End Get
        Set(ByVal value As Date)
            ' Redraws and empties the grid but does not move cmbMonth or udYear or reload items;
            ' the event handlers below do those steps.
            mCurrentDate = value
            Call Me.DrawCalendar()
        End Set
    End Property
    Private mCurrentDate As DateTime

    ''' <summary>
    ''' One habit title parsed from a line of mCheckList.HbItem, written as number|text.
    ''' </summary>
    Structure ChkItem
        Dim intTitleNo As Integer
        Dim strTitleText As String
    End Structure

    ''' <summary>
    ''' The cells fill the grid row-major, so cDay(0) is row 1, column 0, and cDay(7) is row 2,
    ''' column 0.
    ''' </summary>
    Dim cDay(41) As c_CalHabit_Day
    Dim lblWeek(6) As Label

    ''' <summary>
    ''' Starts True, so change events raised before the constructor clears it are ignored.
    ''' </summary>
    Dim IsInitializing As Boolean = True

#Region "디자인 변수"

    ''' <summary>
    ''' DrawCalendar and ClearCalendar copy these into the cells. The Out colors mark cells that
    ''' hold no date of the shown month.
    ''' </summary>
    Dim TitleBackColor As System.Drawing.Color = System.Drawing.Color.White                                    '달력위의 타이틀 Bar 색
    Dim DayTitleForeColor As System.Drawing.Color = System.Drawing.Color.Black                              '일자타이틀 글꼴
    Dim DayTitleBackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(242, 242, 242)                    '일자타이틀 배경색
    Dim DayTitleOutForeColor As System.Drawing.Color = System.Drawing.Color.DimGray                         '영역밖 일자타이틀 글꼴
    Dim DayTitleOutBackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(243, 243, 233)                 '영역밖 일자타이틀 배경색
    Dim DayTitleHolBackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 216, 215)                 '일요일 타이틀 배경색
    Dim DayTitleSatBackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(218, 219, 255)                    '토요일 타이틀 배경색
    Dim DayBackColor As System.Drawing.Color = System.Drawing.Color.White                                    '일자 배경색
    Dim DayOutBackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(243, 243, 233)                  '영역밖 일자 배경색

#End Region

    Public Sub New()
        Dim idx, i, j, row, col, k As Integer
        For i = 0 To 41
            cDay(i) = New c_CalHabit_Day
        Next


        For j = 0 To 6
            lblWeek(j) = New Label
        Next

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.mCurrentDate = Now.Date

        ' Row 0 is left for the weekday labels, so day cells start at row 1.
        idx = 0
        For row = 1 To 6
            For col = 0 To 6
                Me.tlpCalendar.Controls.Add(Me.cDay(idx), col, row)
                Me.cDay(idx).Dock = DockStyle.Fill
                idx += 1
            Next
        Next

        For k = 0 To 6
            Me.tlpCalendar.Controls.Add(Me.lblWeek(k), k, 0)
            Me.lblWeek(k).Margin = New Padding(1, 1, 0, 1)
            Me.lblWeek(k).Dock = DockStyle.Fill
            Me.lblWeek(k).BackColor = Color.White
            Me.lblWeek(k).TextAlign = ContentAlignment.MiddleCenter
        Next

        SetWeekName()

        '콤보박스 설정
        Me.IsInitializing = True
        ' While IsInitializing is True, udYear_ValueChanged and cmbMonth_SelectedIndexChanged skip
        ' their work. Setting these controls then changes neither CurrentDate nor calls SetItem.
        Me.cmbMonth.SelectedIndex = Me.mCurrentDate.Month - 1
        Me.udYear.Value = Me.mCurrentDate.Year
        Me.IsInitializing = False

        DrawCalendar()

    End Sub

    Private Sub SetWeekName()
        ' Split gives one entry per name; ReDim Preserve pads or cuts the array to eight entries.
        Dim mWeekSplit() As String = Split(mWeekName, ",")

        ReDim Preserve mWeekSplit(7)
        ' With Monday start, label i reads entry i+1, so label 6 gets this copy of Sunday: Mon,
        ' Tue, ... Sat, Sun.
        mWeekSplit(7) = mWeekSplit(0)
        Dim i As Integer
        For i = 0 To 6
            If Me.mWeekStart = MyWeekStart.Sunday Then
                Me.lblWeek(i).Text = Trim(mWeekSplit(i))
            Else
                Me.lblWeek(i).Text = Trim(mWeekSplit(i + 1))
            End If

        Next
    End Sub

    Private Sub DrawCalendar()

        Call ClearCalendar()

        Dim StartDay As Integer
        ' Weekday returns 1 for the chosen first day of the week, so StartDay - 1 is the column of
        ' day 1 in row 1.
        Dim DayCount As Integer = DateTime.DaysInMonth(Me.mCurrentDate.Year, Me.mCurrentDate.Month)
        Dim StartDate As New DateTime(Me.mCurrentDate.Year, Me.mCurrentDate.Month, 1)
        Dim cnt2 As Integer = 1
        If Me.mWeekStart = MyWeekStart.Sunday Then
            StartDay = Weekday(StartDate, FirstDayOfWeek.Sunday)
        Else
            StartDay = Weekday(StartDate, FirstDayOfWeek.Monday)
        End If

        Dim icnt As Integer = StartDay - 1
        ' Example: March 2024 begins on a Friday. With Sunday start, StartDay is 6, so day 1 goes
        ' to cDay(5) and day 31 to cDay(31+6-2) = cDay(35). The largest possible index is 7+31-2 =
        ' 36, inside the 42 cells.
        For i As Integer = icnt To DayCount + StartDay - 2
            Me.cDay(i).CurrentDate = New DateTime(Me.mCurrentDate.Year, Me.mCurrentDate.Month, cnt2)
            Me.cDay(i).SelectBorder = False
            ' Title colours follow the real weekday, not the column, so Sundays and Saturdays keep
            ' their colours under either week start.
            If Me.cDay(i).CurrentDate.DayOfWeek = System.DayOfWeek.Sunday Then
                Me.cDay(i).DayTitleBackColor = Me.DayTitleHolBackColor
            ElseIf Me.cDay(i).CurrentDate.DayOfWeek = System.DayOfWeek.Saturday Then
                Me.cDay(i).DayTitleBackColor = Me.DayTitleSatBackColor
            Else
                Me.cDay(i).DayTitleBackColor = Me.DayTitleBackColor
            End If

            Me.cDay(i).DayTitleForeColor = Me.DayTitleForeColor
            Me.cDay(i).DayBackColor = Me.DayBackColor
            cnt2 += 1
        Next

    End Sub

    Private Sub ClearCalendar()
        Dim i As Integer
        For i = 0 To 41
            ' For a Date, Nothing is DateTime.MinValue; SetItem skips cells still holding it.
            Me.cDay(i).CurrentDate = Nothing
            Me.cDay(i).ClearItem()
            Me.cDay(i).DayBackColor = Me.DayOutBackColor
            Me.cDay(i).DayTitleBackColor = Me.DayOutBackColor
        Next
    End Sub

    ''' <summary>
    ''' Removes items and re-enables every cell but keeps dates and colours, so it can run between
    ''' DrawCalendar and loading new items.
    ''' </summary>
    Public Sub ClearCalendarItem()
        Me.lblPeriod.Text = ""
        Dim i As Integer
        For i = 0 To 41
            Me.cDay(i).ClearItem()
            Me.cDay(i).Enabled = True
        Next

    End Sub

    Public Sub SetItem()
        Dim sToday As String = cMyMethod.Change.DateToDBStr(Now.Date)
        ClearCalendarItem()
        Me.lblPeriod.Text = (mCheckList.HbStartDate.ToLongDateString() & " ~ " & mCheckList.HbEndDate.ToLongDateString())

        Dim ch() As ChkItem = New ChkItem(0) {}
        ' Each line of HbItem must be a number, a "|" and a title text; ch is grown to one entry
        ' per line.
        Dim data() As String = Split(mCheckList.HbItem, vbNewLine)
        For i As Integer = 0 To (data.Length - 1)
            Dim mArray() As String = Split(data(i), "|")
            ReDim Preserve ch(i)
            ch(i).intTitleNo = CInt(mArray(0))
            ch(i).strTitleText = mArray(1)
        Next

        ' One connection serves every query; the Finally block closes the reader and the
        ' connection even when a query or a conversion throws.
        OpenDB()
        Dim strSQL As String
        Try
            ' One query per title. OleDb binds "?" placeholders by position, so the three
            ' AddWithValue calls must keep this order.
            For hi As Integer = 0 To ch.Length - 1
                strSQL = "SELECT * FROM HabitItemTable "
                strSQL = strSQL & "WHERE HiLinkNo = ?"
                strSQL = strSQL & " AND HiTitleNo = ?"
                strSQL = strSQL & " AND HiDate like ? "
                strSQL = strSQL & " ORDER BY HiDate"


                sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                sqlCmd.Parameters.AddWithValue("?", mCheckList.HbNo)
                sqlCmd.Parameters.AddWithValue("?", ch(hi).intTitleNo)
                ' The LIKE pattern is the year followed by cmbMonth's text, matched anywhere in
                ' HiDate.
                sqlCmd.Parameters.AddWithValue("?", "%" & udYear.Value.ToString() & cmbMonth.Text & "%")
                DR = sqlCmd.ExecuteReader()
                Do While DR.Read()
                    For ci As Integer = 0 To 41
                        If Me.cDay(ci).CurrentDate <> Nothing Then
                            ' Characters 6 and 7 of HiDate are read as the day of month and
                            ' compared with each dated cell; Exit For stops at the first match.
                            If Me.cDay(ci).CurrentDate.Day = CInt(DR("HiDate").ToString().Substring(6, 2)) Then
                                Me.cDay(ci).AddItem(CStr(DR("HiDate")), ch(hi).intTitleNo, ch(hi).strTitleText, CBool(DR("HiCheck")))
                                ' Marks the cell for the selected date, so the border shows only
                                ' on a day that has records.
                                If Me.cDay(ci).CurrentDate.Date = Me.mCurrentDate.Date Then
                                    Me.cDay(ci).SelectBorder = True
                                End If

                                ' A plain string comparison against today's DateToDBStr value;
                                ' cells whose record date sorts after today are disabled.
                                If DR("HiDate").ToString() > sToday Then
                                    Me.cDay(ci).Enabled = False '비활성화
                                Else
                                    Me.cDay(ci).Enabled = True '활성화
                                End If
                                Exit For
                            End If
                        End If
                    Next


                Loop
                ' Closes this title's reader before the next loop pass opens a new one.
                DR.Close()

            Next
        Finally
            If DR IsNot Nothing Then DR.Close()
            DR = Nothing
            CloseDB()
        End Try
    End Sub

    Private Sub udYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udYear.ValueChanged
        If Not Me.IsInitializing Then
            Dim newYear As Integer = Convert.ToInt32(Me.udYear.Value)
            ' Clamps the day to the new month length: 29 February 2024 with year 2023 becomes 28
            ' February 2023.
            Me.CurrentDate = New Date(newYear, Me.mCurrentDate.Month, Math.Min(Me.mCurrentDate.Day, DateTime.DaysInMonth(newYear, Me.mCurrentDate.Month)))

            SetItem()
        End If

    End Sub

    Private Sub cmbMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMonth.SelectedIndexChanged
        If Not Me.IsInitializing Then
            Dim newMonth As Integer = Me.cmbMonth.SelectedIndex + 1
            ' Example: 31 January with April selected becomes 30 April.
            Me.CurrentDate = New Date(Me.mCurrentDate.Year, newMonth, Math.Min(Me.mCurrentDate.Day, DateTime.DaysInMonth(Me.mCurrentDate.Year, newMonth)))

            SetItem()
        End If
    End Sub

    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        ' Redraws first; the control sync below runs with IsInitializing set so the handlers do
        ' not call SetItem a second time.
        Me.CurrentDate = Now.Date

        Me.IsInitializing = True
        Me.cmbMonth.SelectedIndex = Me.mCurrentDate.Month - 1
        Me.udYear.Value = Me.mCurrentDate.Year
        Me.IsInitializing = False

        SetItem()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Dim mmonth As Integer
        Dim myear As Integer = Me.CurrentDate.Year
        If Me.mCurrentDate.Month = 1 Then
            mmonth = 12
            ' Year 1912 is the lower bound here, so January 1912 moves to December 1912.
            If Me.mCurrentDate.Year > 1912 Then
                myear = Me.mCurrentDate.Year - 1
            End If
        Else
            mmonth = Me.mCurrentDate.Month - 1
        End If

        Try
            ' New Date throws when the day does not exist in the target month. The Catch falls
            ' back to that month's last day, so 31 March 2024 becomes 29 February 2024.
            Me.CurrentDate = New Date(myear, mmonth, Me.mCurrentDate.Day)
        Catch ex As Exception
            Me.CurrentDate = New Date(myear, mmonth, System.DateTime.DaysInMonth(myear, mmonth))
        End Try

        Me.IsInitializing = True
        Me.cmbMonth.SelectedIndex = Me.mCurrentDate.Month - 1
        Me.udYear.Value = Me.mCurrentDate.Year
        Me.IsInitializing = False

        SetItem()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim mmonth As Integer
        Dim myear As Integer = Me.CurrentDate.Year
        If Me.mCurrentDate.Month = 12 Then
            mmonth = 1
            ' Year 2050 matches udYear.Maximum. From December 2050 this goes to January 2050.
            If Me.mCurrentDate.Year < 2050 Then
                myear = Me.mCurrentDate.Year + 1
            End If
        Else
            mmonth = Me.mCurrentDate.Month + 1
        End If

        Try
            ' Same fallback as btnPrevious_Click: 31 January 2023 becomes 28 February 2023.
            Me.CurrentDate = New Date(myear, mmonth, Me.mCurrentDate.Day)
        Catch ex As Exception
            Me.CurrentDate = New Date(myear, mmonth, System.DateTime.DaysInMonth(myear, mmonth))
        End Try

        Me.IsInitializing = True
        Me.cmbMonth.SelectedIndex = Me.mCurrentDate.Month - 1
        Me.udYear.Value = Me.mCurrentDate.Year
        Me.IsInitializing = False

        ' SetItem runs last, after the grid holds the new month's dates and cmbMonth and udYear
        ' show the month it queries.
        SetItem()


    End Sub


End Class

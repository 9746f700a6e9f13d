' Shows one month as a grid of 42 day cells under a row of seven weekday labels, with a year
' spinner, a month combo and previous, next and today buttons for moving between months.
' CurrentDate is the shared state. Each navigation handler first works out a new CurrentDate,
' moving the day back to the target month's last day when it does not exist there. It then calls
' DrawCalendar, SetMonthItems and SetSelectedDateBorder in that order, so cells get their dates
' before their lists are loaded and the highlight is set. Clicking a cell takes CurrentDate from
' that cell and raises DateSelected, and IsInitializing stops the combo and spinner handlers from
' running while code sets those controls itself.
Imports System.ComponentModel


Public Class c_CalMonth
    Enum MyWeekStart
        Sunday
        Monday
    End Enum

    Private mWeekStart As MyWeekStart
    ''' <summary>
    ''' Comma-separated names starting with Sunday. SetWeekName trims each entry and shifts by one
    ''' for a Monday start.
    ''' </summary>
    Private mWeekName As String = "Sun,Mon,Tue,Wed,Thu,Fri,Sat"

    ''' <summary>
    ''' Date only, with no time part, because SetSelectedDateBorder matches cells by exact equality
    ''' and cell dates are built at midnight.
    ''' </summary>
    Private mCurrentDate As DateTime = Now.Date
    Private mMonthSelectedTypeNo As String

    ''' <summary>
    ''' These flags go unchanged to every cell in SetMonthItems; setting them does not refresh the
    ''' cells.
    ''' </summary>
    Private mAnn, mCoAnn, mSM, mCMemo As Boolean


    ''' <summary>
    ''' An upper bound of 41 gives 42 cells: six weeks of seven days, enough for any month at any
    ''' start column.
    ''' </summary>
    Private cDay(41) As c_CalMonth_Day
    Private lblWeek(6) As Label


    ''' <summary>
    ''' Starts True so the combo and spinner handlers ignore the values the constructor assigns.
    ''' Code that sets those controls raises this flag around the assignment.
    ''' </summary>
    Private IsInitializing As Boolean = True
    Private TitleBackColor As Color = Color.White
    Private DayTitleForeColor As Color = Color.Black
    Private DayTitleBackColor As Color = Color.FromArgb(242, 242, 242)
    Private DayTitleOutForeColor As Color = Color.DimGray
    Private DayTitleOutBackColor As Color = Color.FromArgb(243, 243, 233)
    Private DayTitleHolBackColor As Color = Color.FromArgb(255, 216, 215)
    Private DayTitleSatBackColor As Color = Color.FromArgb(218, 219, 255)
    Private DayBackColor As Color = Color.White
    Private DayOutBackColor As Color = Color.FromArgb(243, 243, 233)



    Public Event DateSelected()


    Public Sub New()

        For i As Integer = 0 To 41
            cDay(i) = New c_CalMonth_Day
            ' Tag keeps the cell's grid index, and every cell's DaySelected goes to SetActiveDay.
            cDay(i).Tag = i
            AddHandler cDay(i).DaySelected, AddressOf SetActiveDay
        Next

        For i As Integer = 0 To 6
            lblWeek(i) = New Label
        Next

        InitializeComponent()

        ' Controls.Add takes column then row.
        Dim Seq As Integer = 0
        ' Row 0 is left for the weekday labels, so cells fill rows 1 to 6 from left to right and
        ' cell index = (row - 1) * 7 + col.
        For row As Integer = 1 To 6
            For col As Integer = 0 To 6
                tlpCalendar.Controls.Add(cDay(Seq), col, row)
                cDay(Seq).Dock = DockStyle.Fill
                cDay(Seq).Text = Seq.ToString
                Seq += 1
            Next col
        Next row


        For i As Integer = 0 To 6
            tlpCalendar.Controls.Add(lblWeek(i), i, 0)
            lblWeek(i).Margin = New Padding(1, 1, 0, 1)
            lblWeek(i).Dock = DockStyle.Fill
            lblWeek(i).BackColor = TitleBackColor
            lblWeek(i).TextAlign = ContentAlignment.MiddleCenter
        Next


        SetWeekName()

        ' Setting SelectedIndex and Value would otherwise run the change handlers, which would
        ' redraw early and reload items.
        IsInitializing = True
        cmbMonth.SelectedIndex = CurrentDate.Month - 1
        udYear.Value = CurrentDate.Year
        IsInitializing = False


        ' Only draws here. No item lists are loaded and no border is set until a navigation or a
        ' click.
        DrawCalendar()
    End Sub

    Private Sub SetWeekName()
        Dim sArr() As String = Split(mWeekName, ",")
        ' Grows the array to eight slots and copies Sunday into the last one, so a Monday start
        ' reads slots 1 to 7 and ends on Sunday.
        ReDim Preserve sArr(7)

        sArr(7) = sArr(0)
        For i As Integer = 0 To 6
            If mWeekStart = MyWeekStart.Sunday Then
                lblWeek(i).Text = Trim(sArr(i))
            Else
                lblWeek(i).Text = Trim(sArr(i + 1))
            End If
        Next
    End Sub

    Public Sub DrawCalendar()
        Dim intStartWeek As Integer
        Dim intEndWeek As Integer
        Dim currentDay As Date
        Dim firstWeekDay As Date
        Dim intDay As Integer

        ' Resetting every cell to Nothing (Date.MinValue) is what lets the two fill loops below
        ' tell blank cells from dated ones.
        ClearCalendar()

        Dim intDateCount As Integer = DateTime.DaysInMonth(CurrentDate.Year, CurrentDate.Month)
        currentDay = New Date(CurrentDate.Year, CurrentDate.Month, 1)

        firstWeekDay = currentDay

        Dim intCount As Integer = 1

        If mWeekStart = MyWeekStart.Sunday Then
            intStartWeek = Weekday(firstWeekDay, FirstDayOfWeek.Sunday)
        Else
            intStartWeek = Weekday(firstWeekDay, FirstDayOfWeek.Monday)
        End If

        ' Weekday returns 1 to 7 counted from the chosen start day, so subtracting one gives the
        ' column of day 1. Example: March 2024 begins on a Friday, so this is 5 with a Sunday
        ' start and the month fills cells 5 to 35; with a Monday start it is 4.
        intStartWeek = intStartWeek - 1

        intEndWeek = intDateCount + intStartWeek - 1
        For intDay = intStartWeek To intEndWeek
            cDay(intDay).CurrentDate = New Date(CurrentDate.Year, CurrentDate.Month, intCount)

            ' Colours follow the real weekday, not the column, so Sundays and Saturdays keep their
            ' colours under either week start.
            If cDay(intDay).CurrentDate.DayOfWeek = DayOfWeek.Sunday Then
                cDay(intDay).DayTitleBackColor = DayTitleHolBackColor
            ElseIf cDay(intDay).CurrentDate.DayOfWeek = DayOfWeek.Saturday Then
                cDay(intDay).DayTitleBackColor = DayTitleSatBackColor
            Else
                cDay(intDay).DayTitleBackColor = DayTitleBackColor
            End If
            cDay(intDay).DayTitleForeColor = DayTitleForeColor


            cDay(intDay).DayBackColor = DayBackColor

            intCount = intCount + 1
        Next


        intCount = 1
        ' The month's last day always lands at index 27 or later (28 days from column 0 end at
        ' 27), so scanning from 27 reaches every trailing blank. Those blanks get next month's
        ' days from 1 upward; in the March 2024 example, cells 36 to 41 become April 1 to 6.
        For intDay = 27 To 41
            If cDay(intDay).CurrentDate = Nothing Then
                cDay(intDay).CurrentDate = New Date(CurrentDate.AddMonths(1).Year, CurrentDate.AddMonths(1).Month, intCount)

                cDay(intDay).DayTitleForeColor = DayTitleOutForeColor
                cDay(intDay).DayTitleBackColor = DayTitleOutBackColor

                cDay(intDay).DayBackColor = DayOutBackColor

                intCount = intCount + 1
            End If
        Next


        ' Counts down from the previous month's last day. Day 1 is never past column 6, so cell 7
        ' is always dated and scanning 7 down to 0 covers every leading blank; in the example,
        ' cells 4 to 0 get February 29 down to 25.
        intCount = System.DateTime.DaysInMonth(CurrentDate.AddMonths(-1).Year, CurrentDate.AddMonths(-1).Month)
        For intDay = 7 To 0 Step -1
            If cDay(intDay).CurrentDate = Nothing Then

                cDay(intDay).CurrentDate = New Date(CurrentDate.AddMonths(-1).Year, CurrentDate.AddMonths(-1).Month, intCount)

                cDay(intDay).DayTitleForeColor = DayTitleOutForeColor
                cDay(intDay).DayTitleBackColor = DayTitleOutBackColor

                cDay(intDay).DayBackColor = DayOutBackColor
                intCount = intCount - 1
            End If
        Next
    End Sub

    Public Sub SetSelectedDateBorder()
        ' Clears every border, then sets the one whose date equals CurrentDate exactly. An
        ' out-of-month cell can match when CurrentDate came from a click on it.
        For i As Integer = 0 To 41
            cDay(i).SelectBorder = False
            If cDay(i).CurrentDate = CurrentDate Then
                cDay(i).SelectBorder = True
            End If
        Next

        ' Raised on every call, so both navigation and clicks notify listeners.
        RaiseEvent DateSelected()
    End Sub

    Public Sub SetMonthItems()
        For i As Integer = 0 To 41
            ' All 42 cells get the same four flags, out-of-month cells included.
            cDay(i).SetDayList(mAnn, mCoAnn, mSM, mCMemo)
        Next
    End Sub

    Private Sub SetActiveDay(ByVal sender As Object)
        Dim DayPanel As c_CalMonth_Day
        DayPanel = CType(sender, c_CalMonth_Day)
        Me.Focus()

        ' The date is taken from the clicked cell without redrawing. Clicking a neighbouring
        ' month's cell highlights it but leaves the grid and the month and year controls on the
        ' shown month.
        CurrentDate = DayPanel.CurrentDate
        SetSelectedDateBorder()

        Application.DoEvents()


        ' Reset after every click, whatever was set through MonthSelectedTypeNo.
        mMonthSelectedTypeNo = "None"
    End Sub

    Private Sub ClearCalendar()
        For i As Integer = 0 To 41
            cDay(i).CurrentDate = Nothing
        Next
    End Sub

    Private Sub udYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udYear.ValueChanged

        If Not IsInitializing Then
            Try
                ' Keeps month and day. If that day does not exist in the new year, the constructor
                ' throws and the catch uses the month's last day: February 29, 2024 with year 2023
                ' becomes February 28, 2023.
                CurrentDate = New DateTime(Convert.ToInt32(udYear.Value), CurrentDate.Month, CurrentDate.Day)
            Catch ex As Exception
                CurrentDate = New DateTime(Convert.ToInt32(udYear.Value), CurrentDate.Month, System.DateTime.DaysInMonth(Convert.ToInt32(udYear.Value), CurrentDate.Month))
            End Try

            DrawCalendar()
            SetMonthItems()
            SetSelectedDateBorder()
        End If
    End Sub

    Private Sub cmbMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMonth.SelectedIndexChanged
        If Not IsInitializing Then
            Try
                ' SelectedIndex counts from 0, hence the +1. January 31 moved to February throws
                ' and becomes February 28 or 29. The fallback reads the year from udYear, which
                ' the guarded updates keep equal to CurrentDate.Year.
                CurrentDate = New DateTime(CurrentDate.Year, cmbMonth.SelectedIndex + 1, CurrentDate.Day)
            Catch ex As Exception
                CurrentDate = New DateTime(Convert.ToInt32(udYear.Value), cmbMonth.SelectedIndex + 1, System.DateTime.DaysInMonth(Convert.ToInt32(udYear.Value), cmbMonth.SelectedIndex + 1))
            End Try

            DrawCalendar()
            SetMonthItems()
            SetSelectedDateBorder()
        End If
    End Sub

    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        CurrentDate = Now.Date

        ' Same guard as in the constructor, so syncing the controls does not fire their handlers
        ' and cause a second redraw.
        IsInitializing = True
        cmbMonth.SelectedIndex = CurrentDate.Month - 1
        udYear.Value = CurrentDate.Year
        IsInitializing = False

        DrawCalendar()
        SetMonthItems()
        SetSelectedDateBorder()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Dim intPrevMonth As Integer
        Dim intPrevYear As Integer = CurrentDate.Year


        ' January wraps to December of the previous year, but at 1912 or below the year is kept,
        ' so January 1912 goes to December 1912.
        If CurrentDate.Month = 1 Then
            intPrevMonth = 12
            If CurrentDate.Year > 1912 Then
                intPrevYear = CurrentDate.Year - 1
            End If
        Else
            intPrevMonth = CurrentDate.Month - 1
        End If

        Try
            ' Day clamp example: February has no 31st, so March 31, 2024 becomes February 29,
            ' 2024.
            CurrentDate = New DateTime(intPrevYear, intPrevMonth, CurrentDate.Day)
        Catch ex As Exception
            CurrentDate = New DateTime(intPrevYear, intPrevMonth, System.DateTime.DaysInMonth(intPrevYear, intPrevMonth))
        End Try


        IsInitializing = True
        cmbMonth.SelectedIndex = CurrentDate.Month - 1
        udYear.Value = CurrentDate.Year
        IsInitializing = False

        DrawCalendar()
        SetMonthItems()
        SetSelectedDateBorder()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim intYear As Integer = CurrentDate.Year
        Dim intMonth As Integer
        If CurrentDate.Month = 12 Then
            intMonth = 1
            ' Stays at 2050 to match udYear's Maximum. December 2050 goes to January 2050.
            If CurrentDate.Year < 2050 Then
                intYear = CurrentDate.Year + 1
            End If
        Else
            intMonth = CurrentDate.Month + 1
        End If
        ' Same day clamp as btnPrevious: January 31, 2023 becomes February 28, 2023.
        Try
            CurrentDate = New DateTime(intYear, intMonth, CurrentDate.Day)
        Catch ex As Exception
            CurrentDate = New DateTime(intYear, intMonth, System.DateTime.DaysInMonth(intYear, intMonth))
        End Try

        IsInitializing = True
        cmbMonth.SelectedIndex = CurrentDate.Month - 1
        udYear.Value = CurrentDate.Year
        IsInitializing = False

        DrawCalendar()
        SetMonthItems()
        SetSelectedDateBorder()
    End Sub


    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("현재 선태지정된 항목의 TypeNo")> _
    Public Property MonthSelectedTypeNo() As String
        Get
            Return mMonthSelectedTypeNo
        End Get
        Set(ByVal value As String)
            ' Only stored here, and SetActiveDay sets it back to "None" on each click.
            mMonthSelectedTypeNo = value
        End Set
    End Property


    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("한주의 시작설정. 월요일 또는 일요일")> _
    Public Property WeekStart() As MyWeekStart
        Get
            Return mWeekStart
        End Get
        Set(ByVal Value As MyWeekStart)
            ' Relabels and redraws, since the column of day 1 changes. It does not reload the
            ' items or the border.
            mWeekStart = Value
            SetWeekName()
            DrawCalendar()
        End Set
    End Property

    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("요일이름 언어별 설정")> _
    Public Property WeekName() As String
        Get
            Return mWeekName
        End Get
        Set(ByVal Value As String)
            ' Only relabels, because the cell dates do not depend on the names.
            mWeekName = Value
            SetWeekName()
        End Set
    End Property

    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("현재 설정된 날짜값")> _
    Public Property CurrentDate() As Date
        Get
            Return mCurrentDate
        End Get
        Set(ByVal Value As Date)
            ' Only stores the value. The grid, the border and the month and year controls follow
            ' only when the caller runs the draw, items and border steps and syncs the controls as
            ' the handlers do.
            mCurrentDate = Value
        End Set
    End Property

    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("현재 설정된 날짜값")> _
        Public Property Ann() As Boolean
        Get
            Return mAnn
        End Get
        Set(ByVal Value As Boolean)
            ' Takes effect at the next SetMonthItems, as do CoAnn, SM and CMemo.
            mAnn = Value
        End Set
    End Property

    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("현재 설정된 날짜값")> _
        Public Property CoAnn() As Boolean
        Get
            Return mCoAnn
        End Get
        Set(ByVal Value As Boolean)
            mCoAnn = Value
        End Set
    End Property

    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("현재 설정된 날짜값")> _
        Public Property SM() As Boolean
        Get
            Return mSM
        End Get
        Set(ByVal Value As Boolean)
            mSM = Value
        End Set
    End Property

    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("현재 설정된 날짜값")> _
        Public Property CMemo() As Boolean
        Get
            Return mCMemo
        End Get
        Set(ByVal Value As Boolean)
            mCMemo = Value
        End Set
    End Property


End Class

''' <summary>
''' Shows one month as a grid of 42 day labels inside tlpCalendar, under a header row of weekday
''' names, with a month combo, a year spinner and previous, next and today buttons. Every date
''' change from the buttons, combo, spinner or a day click goes through the CurrentDate setter and
''' then raises DateSelected. When the month and year are unchanged, the setter only moves the
''' selection. Otherwise it calls DrawCalendar, which clears the cells through ClearCalendar,
''' numbers the month's days, fills the leftover cells with greyed days of the neighbouring months,
''' and records the selected cell in SelArray. The tlpCalendar paint handler frames that cell, or
''' its whole row, in red, while lblSelected is laid over the cell to highlight it. IsInitializing
''' stops the combo and spinner handlers from reacting while code sets them.
''' </summary>
Public Class c_Calendar

    ''' <summary>
    ''' One tooltip shared by the three navigation buttons; its text is assigned on each mouse
    ''' enter.
    ''' </summary>
    Dim tip As New ToolTip

    Private mWeekStart As MyWeekStart
    Public Event DateSelected()
    Private mSelType As MySelectionType
    ''' <summary>
    ''' Comma-separated weekday names starting with Sunday; SetWeekName splits it on commas and
    ''' trims each name.
    ''' </summary>
    Private mWeekName As String = "Sun,Mon,Tue,Wed,Thu,Fri,Sat"
    Private mCurrentDate As Date
    ''' <summary>
    ''' Six rows of seven cells, where index = row * 7 + column; each cell's Tag holds that index
    ''' for DayClick.
    ''' </summary>
    Dim lblDay(41) As c_Calendar_DayLabel
    Dim lblWeek(6) As Label
    ''' <summary>
    ''' Overlay label that copies the selected cell's text, colour and bounds, and shows them on
    ''' SelDayBackColor.
    ''' </summary>
    Dim lblSelected As New Label
    Dim SelRec As Rectangle
    ''' <summary>
    ''' Index in lblDay of the selected cell, read by the paint and resize handlers.
    ''' </summary>
    Dim SelArray As Integer

    ''' <summary>
    ''' While True, the month and year change handlers do nothing, so setting those controls from
    ''' code does not re-enter CurrentDate.
    ''' </summary>
    Dim IsInitializing As Boolean = True

    Dim mWeekBackColor As Color = Color.FromArgb(203, 218, 240)
    Dim mWeekForeColor As Color = Color.Gray
    Dim mLineColor As Color = Color.FromArgb(215, 219, 230)
    Dim TitleBackColor As Color = Color.FromArgb(203, 218, 240)
    Dim TitleForeColor As Color = Color.Gray
    Dim SelDayBackColor As Color = Color.FromArgb(225, 234, 247)
    Dim DayForeColor As Color = Color.Black
    Dim SunForeColor As Color = Color.Red
    Dim SatForeColor As Color = Color.Blue
    ''' <summary>
    ''' Also serves as the marker for spill-over cells: the CurrentDate setter and DayClick compare
    ''' ForeColor with it to tell other-month days apart.
    ''' </summary>
    Dim DayOutForeColor As Color = Color.DimGray
    Dim SunBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim SatBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DayBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim TodayBackColor As Color = Color.GreenYellow
    Dim TodayForeColor As Color


    Enum MySelectionType
        SelectByDay
        SelectByWeek
    End Enum
    Enum MyWeekStart
        Sunday
        Monday
    End Enum

    <System.ComponentModel.Description("한주의 시작설정. 월요일 또는 일요일")> _
    <System.ComponentModel.Category("유저설정")> _
    Public Property WeekStart() As MyWeekStart
        Get
            Return mWeekStart
        End Get
        Set(ByVal Value As MyWeekStart)
            mWeekStart = Value
            ' The start day changes both the header order and the column of day 1, so both must be
            ' rebuilt.
            SetWeekName()
            DrawCalendar()
        End Set
    End Property

    <System.ComponentModel.Category("유저설정")> _
    <System.ComponentModel.Description("요일이름 언어별 설정")> _
    Public Property WeekName() As String
        Get
            Return mWeekName
        End Get
        Set(ByVal Value As String)
            mWeekName = Value
            ' Only the header labels change; the day grid keeps its layout.
            SetWeekName()
        End Set
    End Property

    <System.ComponentModel.Category("유저설정")> _
    <System.ComponentModel.Description("현재 설정된 날짜값")> _
    Public Property CurrentDate() As Date
        Get
            Return mCurrentDate
        End Get
        Set(ByVal Value As Date)
            Dim i As Integer
            ' Within the shown month only the selection moves: 5 March to 20 March scans the
            ' cells, while 5 March to 5 April redraws everything.
            If Value.Year = mCurrentDate.Year And Value.Month = mCurrentDate.Month Then
                mCurrentDate = Value
                If mCurrentDate = Now.Date Then
                    lblSelected.Font = New Font("tahoma", 9, FontStyle.Bold)
                Else
                    lblSelected.Font = New Font("tahoma", 9)
                End If
                For i = 0 To 41
                    ' Skipping grey cells keeps a number such as 1, which can also appear as next
                    ' month's day, from matching the wrong cell.
                    If lblDay(i).ForeColor <> DayOutForeColor And CInt(lblDay(i).Text) = mCurrentDate.Day Then
                        SelArray = i
                        lblSelected.Text = lblDay(i).Text
                        lblSelected.ForeColor = lblDay(i).ForeColor
                        lblSelected.Bounds = lblDay(i).Bounds
                        ' Repaint so the red frame follows the new SelArray.
                        Me.tlpCalendar.Invalidate()
                        Exit For
                    End If
                Next
            Else
                mCurrentDate = Value
                DrawCalendar()
            End If
        End Set
    End Property

    <System.ComponentModel.Description("달력선택 표시 방법(하루 또는 일주일씩 선택")> _
    <System.ComponentModel.Category("유저설정")> _
    Public Property SelType() As MySelectionType
        Get
            Return mSelType
        End Get
        Set(ByVal Value As MySelectionType)
            mSelType = Value
            ' Only the frame's shape depends on the mode, so a repaint is enough.
            Me.tlpCalendar.Invalidate()
        End Set
    End Property

    Public Sub New()
        ' Double buffering and painting everything in WM_PAINT limit flicker when the grid is
        ' repainted.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()
        Dim i As Integer
        For i = 0 To 41
            ' Cells are created before InitializeComponent and added to tlpCalendar after it.
            lblDay(i) = New c_Calendar_DayLabel
            lblDay(i).Tag = i
        Next

        For i = 0 To 6
            lblWeek(i) = New Label
        Next

        InitializeComponent()

        lblSelected.AutoSize = False
        lblSelected.BackColor = SelDayBackColor
        lblSelected.TextAlign = System.Drawing.ContentAlignment.TopRight
        lblSelected.Margin = New Padding(1, 0, 0, 1)
        Me.Panel1.Controls.Add(lblSelected)
        lblSelected.BringToFront()
        mCurrentDate = Now.Date

        i = 0
        Dim Line As Integer
        ' Rows 1 to 6 of tlpCalendar hold days and row 0 holds the weekday headers; filling row by
        ' row keeps i equal to Line * 7 + Col.
        For Line = 0 To 5
            Dim Col As Integer
            For Col = 0 To 6
                Me.tlpCalendar.Controls.Add(lblDay(i), Col, Line + 1)
                lblDay(i).Dock = DockStyle.Fill
                lblDay(i).TextAlign = System.Drawing.ContentAlignment.TopRight
                lblDay(i).AutoSize = False
                lblDay(i).Height = 500
                lblDay(i).Width = 500
                ' Placeholder text that DrawCalendar overwrites.
                lblDay(i).Text = i.ToString
                lblDay(i).Font = New Font("tahoma", 8)
                AddHandler lblDay(i).Click, AddressOf DayClick
                ' Cells in the last column (indexes 6, 13, …) also get a right margin, closing the
                ' row's edge.
                If (i + 1) Mod 7 = 0 Then
                    lblDay(i).Margin = New Padding(1, 0, 1, 1)
                Else
                    lblDay(i).Margin = New Padding(1, 0, 0, 1)
                End If
                i += 1
            Next
        Next
        For i = 0 To 6
            lblWeek(i).Margin = New Padding(1, 1, 0, 1)
            lblWeek(i).Dock = DockStyle.Fill
            lblWeek(i).BackColor = Color.White
            lblWeek(i).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblWeek(i).Font = New Font("tahoma", 8)
            Me.tlpCalendar.Controls.Add(lblWeek(i), i, 0)
        Next i

        Call SetWeekName()
        ' Guard so that syncing the combo and spinner does not trigger their handlers before the
        ' first draw.
        IsInitializing = True
        cmbMonth.SelectedIndex = mCurrentDate.Month - 1
        udYear.Value = mCurrentDate.Year
        IsInitializing = False
        Call DrawCalendar()

        Me.Invalidate()
    End Sub

    Private Sub SetWeekName()
        Dim i As Integer
        Dim arrWeekName() As String
        ' Copying Sunday to a new slot 7 lets a Monday start read slots 1 to 7, so the week ends
        ' on Sunday; any missing names leave their headers blank.
        arrWeekName = Split(mWeekName, ",")
        ReDim Preserve arrWeekName(7)
        arrWeekName(7) = arrWeekName(0)
        For i = 0 To 6
            lblWeek(i).BackColor = mWeekBackColor
            lblWeek(i).ForeColor = mWeekForeColor
            If mWeekStart = MyWeekStart.Sunday Then
                lblWeek(i).Text = Trim(arrWeekName(i))
            Else
                lblWeek(i).Text = Trim(arrWeekName(i + 1))
            End If
        Next

    End Sub

    Private Sub DrawCalendar()
        Dim i As Integer
        Dim NumDate As Integer
        Dim curDate As Date
        Dim firstWeekDay As Integer
        Dim EndDate As Integer
        Dim curDay As Integer

        ' The combo and spinner are synced to the date without firing their handlers.
        IsInitializing = True

        cmbMonth.SelectedIndex = mCurrentDate.Month - 1
        udYear.Value = mCurrentDate.Year

        IsInitializing = False

        ClearCalendar()
        ' Weekday returns 1 to 7 counted from the chosen start day, so day 1 sits at index
        ' firstWeekDay - 1. For example, a 31-day month starting on Wednesday with a Sunday start
        ' gives Weekday 4, so the days fill indexes 3 to 33.
        NumDate = Date.DaysInMonth(mCurrentDate.Year, mCurrentDate.Month)
        curDate = New Date(mCurrentDate.Year, mCurrentDate.Month, 1)
        curDay = 1
        If mWeekStart = MyWeekStart.Sunday Then
            firstWeekDay = Weekday(curDate, FirstDayOfWeek.Sunday)
        Else
            firstWeekDay = Weekday(curDate, FirstDayOfWeek.Monday)
        End If

        i = firstWeekDay - 1
        EndDate = NumDate + firstWeekDay - 2

        While i <= EndDate
            lblDay(i).Text = curDay.ToString
            ' Only today's number is made bold, and only when the shown month is the current one.
            If (mCurrentDate.Month = Now.Month And mCurrentDate.Year = Now.Year And curDay = Now.Day) Then
                lblDay(i).Font = New Font(lblDay(i).Font, lblDay(i).Font.Style Or FontStyle.Bold)
            Else
                lblDay(i).Font = New Font(lblDay(i).Font, lblDay(i).Font.Style Or FontStyle.Regular)
            End If
            ' The cell for CurrentDate's day becomes the selection, and lblSelected takes its
            ' text, colour and bounds.
            If curDay = mCurrentDate.Day Then
                If mCurrentDate = Now.Date Then
                    lblSelected.Font = New Font("tahoma", 9, FontStyle.Bold)
                Else
                    lblSelected.Font = New Font("tahoma", 9)
                End If
                lblSelected.Text = lblDay(i).Text
                lblSelected.ForeColor = lblDay(i).ForeColor
                lblSelected.Bounds = lblDay(i).Bounds
                SelArray = i
            End If
            curDay += 1
            i += 1
        End While

        ' Empty cells from index 27 onward get next month's days 1, 2, …. Even a 28-day month
        ' starting in column 0 ends at index 27, so no current day is overwritten.
        curDay = 1
        i = 27
        While i <= 41
            If lblDay(i).Text = "" Then
                lblDay(i).Text = Str(curDay)
                lblDay(i).ForeColor = DayOutForeColor
                curDay += 1
            End If
            i += 1
        End While

        ' Walking back from index 7 fills the empty leading cells with the previous month's last
        ' days. For example, with a 30-day previous month and day 1 at index 3, cells 2, 1 and 0
        ' get 30, 29 and 28.
        curDay = Date.DaysInMonth(mCurrentDate.AddMonths(-1).Year, mCurrentDate.AddMonths(-1).Month)
        i = 7
        While i >= 0
            If lblDay(i).Text = "" Then
                lblDay(i).Text = Str(curDay)
                lblDay(i).ForeColor = DayOutForeColor

                curDay -= 1
            End If
            i -= 1
        End While

    End Sub

    ''' <summary>
    ''' Weekend colours go by column: a Sunday start puts Sunday in column 0 and Saturday in column
    ''' 6, while a Monday start puts them in columns 6 and 5. The empty text set here is what
    ''' DrawCalendar's fill loops look for.
    ''' </summary>
    Private Sub ClearCalendar()
        Dim i As Integer
        For i = 0 To 41
            If mWeekStart = MyWeekStart.Sunday Then
                If i Mod 7 = 0 Then
                    lblDay(i).BackColor = SunBackColor
                    lblDay(i).ForeColor = SunForeColor
                ElseIf i Mod 7 = 6 Then
                    lblDay(i).BackColor = SatBackColor
                    lblDay(i).ForeColor = SatForeColor
                Else
                    lblDay(i).BackColor = DayBackColor
                    lblDay(i).ForeColor = DayForeColor
                End If
            Else
                If i Mod 7 = 6 Then
                    lblDay(i).BackColor = SunBackColor
                    lblDay(i).ForeColor = SunForeColor
                ElseIf i Mod 7 = 5 Then
                    lblDay(i).BackColor = SatBackColor
                    lblDay(i).ForeColor = SatForeColor
                Else
                    lblDay(i).BackColor = DayBackColor
                    lblDay(i).ForeColor = DayForeColor
                End If
            End If
            lblDay(i).Font = New Font("tahoma", 8)
            lblDay(i).Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Day mode grows the cell's bounds by one pixel on each side. Week mode starts at the row's
    ''' first cell, (SelArray \ 7) * 7, so selection 17 starts at 14, and spans the table's full
    ''' width.
    ''' </summary>
    Private Sub tlpCalendar_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tlpCalendar.Paint
        Dim tmp As Integer
        If SelType = MySelectionType.SelectByDay Then
            SelRec = lblDay(SelArray).Bounds
            SelRec.X -= 1
            SelRec.Y -= 1
            SelRec.Width += 1
            SelRec.Height += 1
        Else
            tmp = (SelArray \ 7) * 7
            SelRec.X = lblDay(tmp).Left - 1
            SelRec.Y = lblDay(tmp).Top - 1
            SelRec.Width = Me.tlpCalendar.Width - 1
            SelRec.Height = lblDay(SelArray).Height + 1
        End If
        Using selPen As New Pen(Color.Red, 1)
            e.Graphics.DrawRectangle(selPen, SelRec)
        End Using
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Dim curMonth, curYear As Integer
        curYear = mCurrentDate.Year
        If mCurrentDate.Month = 1 Then
            curMonth = 12
            ' The year only decreases above 1912, so January 1912 moves to December 1912.
            If mCurrentDate.Year > 1912 Then
                curYear = mCurrentDate.Year - 1
            End If
        Else
            curMonth = mCurrentDate.Month - 1
        End If

        ' The day of the month is kept; if the target month lacks it, the Date constructor throws
        ' and the last day is used instead, so 31 March becomes 28 or 29 February.
        Try
            Me.CurrentDate = New Date(curYear, curMonth, mCurrentDate.Day)
        Catch ex As Exception
            Me.CurrentDate = New Date(curYear, curMonth, Date.DaysInMonth(curYear, curMonth))
        End Try

        ' Redraws whether or not the setter already did, then notifies listeners.
        Call DrawCalendar()
        RaiseEvent DateSelected()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim curMonth As Integer
        Dim curYear As Integer
        curYear = mCurrentDate.Year
        If mCurrentDate.Month = 12 Then
            curMonth = 1
            ' This matches the year spinner's maximum of 2050.
            If mCurrentDate.Year < 2050 Then
                curYear = mCurrentDate.Year + 1
            End If
        Else
            curMonth = mCurrentDate.Month + 1
        End If
        Try
            ' The same clamping applies, so 31 December moves to 31 January, and 31 January to the
            ' end of February.
            Me.CurrentDate = New Date(curYear, curMonth, mCurrentDate.Day)
        Catch ex As Exception
            Me.CurrentDate = New Date(curYear, curMonth, Date.DaysInMonth(curYear, curMonth))
        End Try
        Call DrawCalendar()
        RaiseEvent DateSelected()
    End Sub

    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        ' Goes through the setter, which redraws only if today lies in another month.
        Me.CurrentDate = Now.Date

        RaiseEvent DateSelected()
    End Sub

    Private Sub udYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udYear.ValueChanged
        Dim tmpDate As Date

        ' Reacts only to user changes, not to syncing by DrawCalendar.
        If IsInitializing = False Then
            Try
                ' A day missing from the new year clamps to the month's end: 29 February 2024
                ' moved to 2023 becomes 28 February.
                tmpDate = New Date(CInt(udYear.Value), mCurrentDate.Month, mCurrentDate.Day)
            Catch ex As Exception
                tmpDate = New Date(CInt(udYear.Value), mCurrentDate.Month, Date.DaysInMonth(CInt(udYear.Value), mCurrentDate.Month))
            End Try
            Me.CurrentDate = tmpDate

            RaiseEvent DateSelected()
        End If
    End Sub

    Private Sub cmbMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMonth.SelectedIndexChanged
        Dim tmpDate As Date
        If IsInitializing = False Then
            Try
                ' Picking April on 31 January throws here, and the fallback gives 30 April.
                tmpDate = New Date(mCurrentDate.Year, cmbMonth.SelectedIndex + 1, mCurrentDate.Day)
            Catch ex As Exception
                tmpDate = New Date(CInt(udYear.Value), cmbMonth.SelectedIndex + 1, Date.DaysInMonth(CInt(udYear.Value), cmbMonth.SelectedIndex + 1))
            End Try
            Me.CurrentDate = tmpDate

            RaiseEvent DateSelected()
        End If
    End Sub

    ''' <summary>
    ''' Starting from the first of the shown month keeps AddMonths from clamping; grey cells shift
    ''' the month, and the clicked label's number supplies the day. A grey click changes the month,
    ''' so the setter redraws.
    ''' </summary>
    Private Sub DayClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lblClicked As c_Calendar_DayLabel = DirectCast(sender, c_Calendar_DayLabel)
        Dim tmpDate As Date = New Date(mCurrentDate.Year, mCurrentDate.Month, 1)
        ' A spill-over day (DayOutForeColor) belongs to the previous month when it sits in the
        ' first two rows and to the next month when it sits further down, as DrawCalendar fills them.
        If lblClicked.ForeColor = DayOutForeColor Then
            If CInt(lblClicked.Tag) < 14 Then
                tmpDate = tmpDate.AddMonths(-1)
            Else
                tmpDate = tmpDate.AddMonths(1)
            End If
        End If
        Me.CurrentDate = New Date(tmpDate.Year, tmpDate.Month, CInt(lblClicked.Text))

        RaiseEvent DateSelected()
    End Sub

    Private Sub c_Calendar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resizing changes the cell bounds, so the overlay is moved back onto the selected cell.
        Me.lblSelected.SetBounds(lblDay(SelArray).Left, lblDay(SelArray).Top, lblDay(SelArray).Width, lblDay(SelArray).Height)
    End Sub

    ''' <summary>
    ''' Each button's tooltip text comes from strLng_General by a fixed index, picked by the
    ''' button's name.
    ''' </summary>
    Private Sub ShowButtonToolTip(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.MouseEnter, btnToday.MouseEnter, btnNext.MouseEnter
        Dim btn As Button
        btn = DirectCast(sender, Button)
        Select Case btn.Name
            Case Is = "btnToday"
                tip.SetToolTip(Me.btnToday, strLng_General(77))
            Case Is = "btnNext"
                tip.SetToolTip(Me.btnNext, strLng_General(76))
            Case Is = "btnPrevious"
                tip.SetToolTip(Me.btnPrevious, strLng_General(75))
        End Select
    End Sub
End Class

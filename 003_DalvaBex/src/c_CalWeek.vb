''' <summary>
''' Shows one week as seven dated day panels plus an eighth panel for undated items, split across
''' two table layouts, and passes date and item selection on to its host through events. The
''' constructor builds the eight c_CalWeek_Day controls, places them, and calls SetWeekDate, which
''' works out the week's first date from CurrentDate and WeekStart and gives each slot its date and
''' title color. Item lists are loaded only by SetWeekItems, which uses CatNo and AtNo, so a host
''' that changes those properties must call it afterwards; setting CurrentDate to a date outside the
''' shown week rebuilds dates and items on its own. The selected item is kept in
''' mWeekSelectedTypeNo, where the string "None" means no selection, and double-clicking a day's
''' label toggles that day between filling its column and sharing the column equally.
''' </summary>
Public Class c_CalWeek
    Structure ChkItem
        Dim intTitleNo As Integer
        Dim strTitleText As String
    End Structure

    ''' <summary>
    ''' Raised by SetActiveDay after a panel gains focus and the item selection has been reset to
    ''' "None".
    ''' </summary>
    Event DateSelected()
    ''' <summary>
    ''' Raised when the selected item's type number changes, either forwarded from a panel or after
    ''' SetItemSelection finds a match.
    ''' </summary>
    Event NeedToUpdateDetails()


    Enum MyWeekStart
        Sunday = 0
        Monday = 1
    End Enum
    ''' <summary>
    ''' Defaults to Sunday (0) until set; SetWeekDate reads it to choose the first column's date.
    ''' </summary>
    Private mWeekStart As MyWeekStart
    Private mWeekName As String = "Sun,Mon,Tue,Wed,Thu,Fri,Sat"
    ''' <summary>
    ''' Starts as today with no time part, so equality tests against the panels' dates, which come
    ''' from AddDays on a date, work at whole-day precision.
    ''' </summary>
    Private mCurrentDate As Date = Now.Date
    ''' <summary>
    ''' Type number of the selected item; the literal "None" marks no selection, while the initial
    ''' Nothing is not treated that way by SetItemSelection.
    ''' </summary>
    Private mWeekSelectedTypeNo As String

    ''' <summary>
    ''' Title colors set by SetWeekDate: the plain one for weekdays, DayTitleHolBackColor for
    ''' Sundays, DayTitleSatBackColor for Saturdays, and light gray for the undated slot.
    ''' </summary>
    Private DayTitleBackColor As Color = Color.FromArgb(242, 242, 242)
    Private DayTitleHolBackColor As Color = Color.FromArgb(255, 216, 215)
    Private DayTitleSatBackColor As Color = Color.FromArgb(218, 219, 255)
    Private DayTitleNoDateBackColor As Color = Color.LightGray

    ''' <summary>
    ''' Passed with mAtNo to every dated panel's SetDetailList and to the undated panel's
    ''' SetUndatedList; changing either does not reload anything by itself.
    ''' </summary>
    Private mCatNo As Integer = 0
    Private mAtNo As Integer = 0

    ''' <summary>
    ''' Upper bound 7 gives eight slots: 0 to 6 are the week's days in display order from WeekStart,
    ''' and 7 is the undated panel, whose date is Date.MinValue.
    ''' </summary>
    Private cWeekDay(7) As c_CalWeek_Day
    Private IsInitializing As Boolean = True

#Region "Public Property"
    <System.ComponentModel.Description("현재 선태지정된 항목의 TypeNo")> _
    <System.ComponentModel.Category("유저설정")> _
    Public Property WeekSelectedTypeNo() As String
        Get
            Return mWeekSelectedTypeNo
        End Get
        Set(ByVal value As String)
            ' Only stores the value; it reaches the panels the next time SetWeekItems runs
            ' SetItemSelection.
            mWeekSelectedTypeNo = value

        End Set
    End Property

    <System.ComponentModel.Category("유저설정")> _
    <System.ComponentModel.Description("요일이름 언어별 설정")> _
        Public Property CatNo() As Integer
        Get
            Return mCatNo
        End Get
        Set(ByVal value As Integer)
            ' Lists keep their old contents until SetWeekItems is called with the new number.
            mCatNo = value

        End Set
    End Property

    <System.ComponentModel.Category("유저설정")> _
    <System.ComponentModel.Description("요일이름 언어별 설정")> _
    Public Property AtNo() As Integer
        Get
            Return mAtNo
        End Get
        Set(ByVal value As Integer)
            ' Like CatNo, this takes effect only on the next SetWeekItems.
            mAtNo = value

        End Set
    End Property
    <System.ComponentModel.Category("유저설정")> _
    <System.ComponentModel.Description("한주의 시작설정. 월요일 또는 일요일")> _
    Public Property WeekStart() As MyWeekStart
        Get
            Return mWeekStart
        End Get
        Set(ByVal value As MyWeekStart)
            mWeekStart = value
            ' Recomputes the seven dates around the unchanged CurrentDate, but item lists are not
            ' reloaded, so follow with SetWeekItems if the panels must show the new dates' items.
            SetWeekDate()
        End Set
    End Property

    <System.ComponentModel.Description("요일이름 언어별 설정")> _
    <System.ComponentModel.Category("유저설정")> _
    Public Property WeekName() As String
        Get
            Return mWeekName
        End Get
        Set(ByVal value As String)
            ' Stored and returned as given; the setter refreshes nothing.
            mWeekName = value


        End Set
    End Property

    <System.ComponentModel.Category("유저설정")> _
    <System.ComponentModel.Description("현재 설정된 날짜값")> _
    Public Property CurrentDate() As Date
        Get
            Return mCurrentDate
        End Get
        Set(ByVal value As Date)

            ' Same date: nothing to do, which also keeps the current item selection from being
            ' cleared by the loop below.
            If mCurrentDate = value Then Exit Property
            mCurrentDate = value
            ' Tests against the week already shown: a date inside it only moves the highlight,
            ' while a date outside it rebuilds the dates and reloads every panel. For example,
            ' with a Sunday-to-Saturday week shown, moving to the following Monday goes to the
            ' Else branch.
            If value >= cWeekDay(0).CurrentDate And value <= cWeekDay(6).CurrentDate Then
            Else
                SetWeekDate()
                ' Any exception while loading items is caught and dropped, so the highlight loop
                ' below still runs with the new dates.
                Try
                    SetWeekItems()
                Catch ex As Exception

                End Try

            End If


            ' Every panel, the undated one included, loses its border and its item selection; only
            ' the panel whose date equals the new value gets the border back.
            For i As Integer = 0 To 7
                cWeekDay(i).SelectBorder = False
                cWeekDay(i).ClearSelection()
                If cWeekDay(i).CurrentDate = value Then
                    cWeekDay(i).SelectBorder = True

                End If
            Next
        End Set
    End Property

#End Region

#Region "Public Sub"

    Public Sub New()
        Dim cnt_x As Integer

        For i As Integer = 0 To 7
            cWeekDay(i) = New c_CalWeek_Day
            ' Tag holds the slot index, which SetActiveDay and SetDayHeight read back to tell
            ' which panel raised the event.
            cWeekDay(i).Tag = i
            AddHandler cWeekDay(i).NeedToUpdateDetails, AddressOf cWeekDay_NeedToUpdateDetails
            AddHandler cWeekDay(i).Enter, AddressOf SetActiveDay
            AddHandler cWeekDay(i).LabelDoubleClick, AddressOf SetDayHeight
        Next
        InitializeComponent()

        ' Panels are added after InitializeComponent because tlpWeek1 and tlpWeek2 exist only from
        ' then on; cnt_x starts at 0, so slots 0 to 2 fill rows 0 to 2 of tlpWeek1.
        For j As Integer = 0 To 2
            tlpWeek1.Controls.Add(cWeekDay(cnt_x), 0, j)
            cWeekDay(cnt_x).Dock = DockStyle.Fill
            cnt_x = cnt_x + 1
        Next
        cnt_x = 3
        For j As Integer = 0 To 3
            ' Slots 3 to 6 fill rows 0 to 3 of tlpWeek2.
            tlpWeek2.Controls.Add(cWeekDay(cnt_x), 0, j)
            cWeekDay(cnt_x).Dock = DockStyle.Fill
            cnt_x = cnt_x + 1
        Next
        ' The undated slot takes row 3 of tlpWeek1, so both columns have four rows, which
        ' SetDayHeight relies on when it sizes rows 0 to 3.
        tlpWeek1.Controls.Add(cWeekDay(7), 0, 3)
        cWeekDay(7).Dock = DockStyle.Fill

        ' Initial dates come from today and the default Sunday start; no items are loaded yet.
        SetWeekDate()

    End Sub
    Private Sub SetWeekDate()
        Dim myFirstDate As Date
        ' DatePart with Weekday and the default Sunday first day returns 1 to 7, so subtracting 1
        ' gives 0 for Sunday up to 6 for Saturday, matching the Case labels.
        Dim myWeekDay As Integer = Microsoft.VisualBasic.DateAndTime.DatePart(DateInterval.Weekday, mCurrentDate) - 1
        ' Each case goes back by the days elapsed since the chosen week start. A Wednesday (3)
        ' with a Monday start goes back 2 days, and with a Sunday start back 3 days. A Sunday with
        ' a Monday start goes back 6 days, because Sunday is then the last column.
        Select Case myWeekDay
            Case 0
                If mWeekStart = MyWeekStart.Sunday Then
                    myFirstDate = mCurrentDate
                Else
                    myFirstDate = mCurrentDate.AddDays(-6)
                End If
            Case 1
                If mWeekStart = MyWeekStart.Monday Then
                    myFirstDate = mCurrentDate
                Else
                    myFirstDate = mCurrentDate.AddDays(-1)
                End If

            Case 2
                If mWeekStart = MyWeekStart.Sunday Then
                    myFirstDate = mCurrentDate.AddDays(-2)
                Else
                    myFirstDate = mCurrentDate.AddDays(-1)
                End If
            Case 3
                If mWeekStart = MyWeekStart.Sunday Then
                    myFirstDate = mCurrentDate.AddDays(-3)
                Else
                    myFirstDate = mCurrentDate.AddDays(-2)
                End If
            Case 4
                If mWeekStart = MyWeekStart.Sunday Then
                    myFirstDate = mCurrentDate.AddDays(-4)
                Else
                    myFirstDate = mCurrentDate.AddDays(-3)
                End If
            Case 5
                If mWeekStart = MyWeekStart.Sunday Then
                    myFirstDate = mCurrentDate.AddDays(-5)
                Else
                    myFirstDate = mCurrentDate.AddDays(-4)
                End If
            Case 6
                If mWeekStart = MyWeekStart.Sunday Then
                    myFirstDate = mCurrentDate.AddDays(-6)
                Else
                    myFirstDate = mCurrentDate.AddDays(-5)
                End If



        End Select

        For i As Integer = 0 To 7
            ' Slot 7 gets Date.MinValue so it carries no real date, and its title is gray.
            If i = 7 Then
                cWeekDay(i).CurrentDate = Date.MinValue
                cWeekDay(i).DayTitleBackColor = DayTitleNoDateBackColor
            Else

                If i = 7 Then
                    cWeekDay(i).CurrentDate = myFirstDate.AddDays(6)
                Else
                    ' Slot i shows the first date plus i days, so slot 0 is the week's first day
                    ' and slot 6 its last.
                    cWeekDay(i).CurrentDate = myFirstDate.AddDays(i)

                End If
                ' DayOfWeek 0 is Sunday and 6 is Saturday whatever WeekStart is, so the colors
                ' follow the weekday, not the column.
                Select Case cWeekDay(i).CurrentDate.DayOfWeek
                    Case 0
                        cWeekDay(i).DayTitleBackColor = DayTitleHolBackColor
                    Case 6
                        cWeekDay(i).DayTitleBackColor = DayTitleSatBackColor
                    Case Else
                        cWeekDay(i).DayTitleBackColor = DayTitleBackColor
                End Select
            End If
        Next

    End Sub

    ''' <summary>
    ''' Loads items for the current CatNo and AtNo into all eight panels, then reapplies the
    ''' remembered selection; call it after changing dates, CatNo, AtNo or WeekSelectedTypeNo.
    ''' </summary>
    Public Sub SetWeekItems()
        For i As Integer = 0 To 6
            cWeekDay(i).SetDetailList(mCatNo, mAtNo)
        Next
        cWeekDay(7).SetUndatedList(mCatNo, mAtNo)
        ' Runs after loading because SelectItemByTypeNo searches the lists just filled.
        SetItemSelection()
        ' Lets the form handle pending messages, such as repaints, before returning.
        System.Windows.Forms.Application.DoEvents()


    End Sub

    Private Sub SetItemSelection()
        ' Only "None" skips the search; any other value, Nothing included, is offered to the
        ' panels.
        If mWeekSelectedTypeNo = "None" Then Exit Sub
        For i As Integer = 0 To 7
            ' Panels are asked in slot order and the first that accepts wins, so a type number
            ' found on two days is selected on the earlier slot, with the undated slot asked last.
            If cWeekDay(i).SelectItemByTypeNo(mWeekSelectedTypeNo) = True Then
                ' Takes the panel's own SelectedTypeNo rather than the requested value, then tells
                ' the host to refresh its details.
                mWeekSelectedTypeNo = cWeekDay(i).SelectedTypeNo
                RaiseEvent NeedToUpdateDetails()
                Exit Sub
            End If

        Next
        ' No panel held the item, so the selection is cleared without raising NeedToUpdateDetails.
        mWeekSelectedTypeNo = "None"

    End Sub
#End Region

#Region "Private Sub"
    ''' <summary>
    ''' Runs when a panel receives focus and makes it the active day.
    ''' </summary>
    Private Sub SetActiveDay(ByVal sender As Object, ByVal e As EventArgs)
        Dim myDay As c_CalWeek_Day = DirectCast(sender, c_CalWeek_Day)
        For i As Integer = 0 To 7
            cWeekDay(i).SelectBorder = False
        Next
        myDay.SelectBorder = True
        For i As Integer = 0 To 7
            ' The entered panel keeps its item selection; every other panel clears its own.
            If i <> CInt(myDay.Tag) Then cWeekDay(i).ClearSelection()
        Next
        ' Writes the field directly instead of going through CurrentDate, so the week is not
        ' rebuilt or reloaded; entering the undated slot leaves the date unchanged.
        If CInt(myDay.Tag) <> 7 Then mCurrentDate = myDay.CurrentDate
        ' The selection is reset before DateSelected is raised, so handlers see "None".
        mWeekSelectedTypeNo = "None"
        RaiseEvent DateSelected()

    End Sub

    ''' <summary>
    ''' Toggles a double-clicked panel between filling its column and sharing it equally with the
    ''' three other rows.
    ''' </summary>
    Private Sub SetDayHeight(ByVal sender As Object, ByVal e As EventArgs)
        Dim myDay As c_CalWeek_Day = DirectCast(sender, c_CalWeek_Day)
        ' Layout is suspended until ResumeLayout at the end, so all row changes apply in one
        ' layout pass.
        SuspendLayout()
        ' Tags 0 to 2 and 7 are rows 0 to 3 of tlpWeek1; tags 3 to 6 are rows 0 to 3 of tlpWeek2,
        ' matching the placement in the constructor.
        Select Case CInt(myDay.Tag)
            Case 0 To 2, 7
                With tlpWeek1
                    ' Not yet extended: its row takes 100 percent of the remaining height, the
                    ' other three shrink to 21 pixels, and the Extend flags in this column mark it
                    ' as the open one.
                    If myDay.Extend = False Then

                        If CInt(myDay.Tag) = 0 Then
                            .RowStyles(0).SizeType = SizeType.Percent
                            .RowStyles(0).Height = 100
                            .RowStyles(1).SizeType = SizeType.Absolute
                            .RowStyles(1).Height = 21
                            .RowStyles(2).SizeType = SizeType.Absolute
                            .RowStyles(2).Height = 21
                            .RowStyles(3).SizeType = SizeType.Absolute
                            .RowStyles(3).Height = 21
                            cWeekDay(0).Extend = True
                            cWeekDay(1).Extend = False
                            cWeekDay(2).Extend = False
                            cWeekDay(7).Extend = False
                        ElseIf CInt(myDay.Tag) = 1 Then
                            .RowStyles(1).SizeType = SizeType.Percent
                            .RowStyles(1).Height = 100
                            .RowStyles(0).SizeType = SizeType.Absolute
                            .RowStyles(0).Height = 21
                            .RowStyles(2).SizeType = SizeType.Absolute
                            .RowStyles(2).Height = 21
                            .RowStyles(3).SizeType = SizeType.Absolute
                            .RowStyles(3).Height = 21
                            cWeekDay(0).Extend = False
                            cWeekDay(1).Extend = True
                            cWeekDay(2).Extend = False
                            cWeekDay(7).Extend = False
                        ElseIf CInt(myDay.Tag) = 2 Then
                            .RowStyles(2).SizeType = SizeType.Percent
                            .RowStyles(2).Height = 100
                            .RowStyles(1).SizeType = SizeType.Absolute
                            .RowStyles(1).Height = 21
                            .RowStyles(0).SizeType = SizeType.Absolute
                            .RowStyles(0).Height = 21
                            .RowStyles(3).SizeType = SizeType.Absolute
                            .RowStyles(3).Height = 21
                            cWeekDay(0).Extend = False
                            cWeekDay(1).Extend = False
                            cWeekDay(2).Extend = True
                            cWeekDay(7).Extend = False
                        ElseIf CInt(myDay.Tag) = 7 Then
                            .RowStyles(3).SizeType = SizeType.Percent
                            .RowStyles(3).Height = 100
                            .RowStyles(1).SizeType = SizeType.Absolute
                            .RowStyles(1).Height = 21
                            .RowStyles(2).SizeType = SizeType.Absolute
                            .RowStyles(2).Height = 21
                            .RowStyles(0).SizeType = SizeType.Absolute
                            .RowStyles(0).Height = 21
                            cWeekDay(0).Extend = False
                            cWeekDay(1).Extend = False
                            cWeekDay(2).Extend = False
                            cWeekDay(7).Extend = True
                        End If
                    Else
                        ' Already extended: a second double-click restores four equal 25 percent
                        ' rows and clears every Extend flag in this column.
                        If myDay.Extend = True Then
                            .RowStyles(0).SizeType = SizeType.Percent
                            .RowStyles(0).Height = 25
                            .RowStyles(1).SizeType = SizeType.Percent
                            .RowStyles(1).Height = 25
                            .RowStyles(2).SizeType = SizeType.Percent
                            .RowStyles(2).Height = 25
                            .RowStyles(3).SizeType = SizeType.Percent
                            .RowStyles(3).Height = 25
                            cWeekDay(0).Extend = False
                            cWeekDay(1).Extend = False
                            cWeekDay(2).Extend = False
                            cWeekDay(7).Extend = False
                        End If


                    End If
                End With
            ' Same toggle in tlpWeek2, where tag 3 is row 0 and tag 6 is row 3. Double-clicking
            ' tag 5 sets row 2 to 100 percent and rows 0, 1 and 3 to 21 pixels; doing it again
            ' sets all four to 25 percent. The other column keeps its own state.
            Case 3 To 6
                With tlpWeek2
                    If myDay.Extend = False Then

                        If CInt(myDay.Tag) = 3 Then
                            .RowStyles(0).SizeType = SizeType.Percent
                            .RowStyles(0).Height = 100
                            .RowStyles(1).SizeType = SizeType.Absolute
                            .RowStyles(1).Height = 21
                            .RowStyles(2).SizeType = SizeType.Absolute
                            .RowStyles(2).Height = 21
                            .RowStyles(3).SizeType = SizeType.Absolute
                            .RowStyles(3).Height = 21
                            cWeekDay(3).Extend = True
                            cWeekDay(4).Extend = False
                            cWeekDay(5).Extend = False
                            cWeekDay(6).Extend = False
                        ElseIf CInt(myDay.Tag) = 4 Then
                            .RowStyles(1).SizeType = SizeType.Percent
                            .RowStyles(1).Height = 100
                            .RowStyles(0).SizeType = SizeType.Absolute
                            .RowStyles(0).Height = 21
                            .RowStyles(2).SizeType = SizeType.Absolute
                            .RowStyles(2).Height = 21
                            .RowStyles(3).SizeType = SizeType.Absolute
                            .RowStyles(3).Height = 21
                            cWeekDay(3).Extend = False
                            cWeekDay(4).Extend = True
                            cWeekDay(5).Extend = False
                            cWeekDay(6).Extend = False

                        ElseIf CInt(myDay.Tag) = 5 Then
                            .RowStyles(2).SizeType = SizeType.Percent
                            .RowStyles(2).Height = 100
                            .RowStyles(1).SizeType = SizeType.Absolute
                            .RowStyles(1).Height = 21
                            .RowStyles(0).SizeType = SizeType.Absolute
                            .RowStyles(0).Height = 21
                            .RowStyles(3).SizeType = SizeType.Absolute
                            .RowStyles(3).Height = 21
                            cWeekDay(3).Extend = False
                            cWeekDay(4).Extend = False
                            cWeekDay(5).Extend = True
                            cWeekDay(6).Extend = False

                        ElseIf CInt(myDay.Tag) = 6 Then
                            .RowStyles(3).SizeType = SizeType.Percent
                            .RowStyles(3).Height = 100
                            .RowStyles(1).SizeType = SizeType.Absolute
                            .RowStyles(1).Height = 21
                            .RowStyles(2).SizeType = SizeType.Absolute
                            .RowStyles(2).Height = 21
                            .RowStyles(0).SizeType = SizeType.Absolute
                            .RowStyles(0).Height = 21
                            cWeekDay(3).Extend = False
                            cWeekDay(4).Extend = False
                            cWeekDay(5).Extend = False
                            cWeekDay(6).Extend = True
                        End If

                    Else

                        If myDay.Extend = True Then
                            .RowStyles(0).SizeType = SizeType.Percent
                            .RowStyles(0).Height = 25
                            .RowStyles(1).SizeType = SizeType.Percent
                            .RowStyles(1).Height = 25
                            .RowStyles(2).SizeType = SizeType.Percent
                            .RowStyles(2).Height = 25
                            .RowStyles(3).SizeType = SizeType.Percent
                            .RowStyles(3).Height = 25
                            cWeekDay(3).Extend = False
                            cWeekDay(4).Extend = False
                            cWeekDay(5).Extend = False
                            cWeekDay(6).Extend = False


                        End If

                    End If

                End With

        End Select
        ResumeLayout()
    End Sub

    ''' <summary>
    ''' A panel changed its item selection: its type number becomes the week's selection and the
    ''' event is passed on to the host.
    ''' </summary>
    Private Sub cWeekDay_NeedToUpdateDetails(ByVal sender As Object)
        Dim myDay As c_CalWeek_Day = DirectCast(sender, c_CalWeek_Day)
        mWeekSelectedTypeNo = myDay.SelectedTypeNo
        RaiseEvent NeedToUpdateDetails()
    End Sub
#End Region
End Class

' Shows a dialog for picking a start time and, in mode 1, an end time. Each time is built from an
' AM hour list, a PM hour list and a five-minute list, and every item tag holds a 24-hour
' two-digit value. The constructor fills the lists, then preselects the given times through
' SetTimeFrom and SetTimeTo, which raise IsInitializing so the AfterSelect handlers skip their
' updates. Changing the end recomputes the span in minutes, and changing the start moves the end
' to keep that span within one day. OK and No Time raise RetunTime with the times read back from
' the lists.
Imports RicherComponents.Controls.RichListViewNS

Public Class frmPopTimePicker
    Private mMode As Integer
    ''' <summary>
    ''' Minutes from the start time to the end time, negative when the end is earlier. It starts at
    ''' 0 and is set only by the mode 1 constructor and by end-list changes, so in mode 2 a start
    ''' change copies the start into the end.
    ''' </summary>
    Private mTimeInterval As Integer

    ''' <summary>
    ''' isNotime is True only from the No Time button, but both times are still read from the lists.
    ''' </summary>
    Public Event RetunTime(ByVal sender As Object, ByVal isNotime As Boolean, ByVal TimeFrom As Date, ByVal TimeTo As Date)

    Public Sub New(ByVal mode As Integer, ByVal ShowBtnNoTime As Boolean, ByVal TimeFrom As Date, ByVal TimeTo As Date)
        InitializeComponent()
        Me.Text = strLng_Action(6)
        SetTimeList()
        GroupBox1.Text = strLng_General(71)
        GroupBox2.Text = strLng_General(72)

        Label1.Text = strLng_General(69)
        Label2.Text = strLng_General(70)

        Label3.Text = strLng_General(69)
        Label4.Text = strLng_General(70)

        btnOK.Text = strLng_Btn(3)
        btnCancel.Text = strLng_Btn(1)

        btnNoTime.Text = strLng_Action(7)

        ' Bold labels show the exact chosen times, which can differ from the five-minute list
        ' selections.
        lblTimeFrom.Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Bold)
        lblTimeTo.Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Bold)

        mMode = mode

        If ShowBtnNoTime = True Then
            btnNoTime.Visible = True
        Else
            btnNoTime.Visible = False
        End If

        Select Case mode
            Case 1
                Me.Width = 531
                GroupBox2.Visible = True
                SetTimeFrom(TimeFrom)
                SetTimeTo(TimeTo)

                ' For example, 08:00 to 09:30 gives 90.
                mTimeInterval = DateDiff(DateInterval.Minute, TimeFrom, TimeTo)
            Case 2
                Me.Width = 328
                GroupBox2.Visible = False

                GroupBox1.Text = ""
                SetTimeFrom(TimeFrom)
                SetTimeTo(TimeTo)
        End Select
    End Sub

    Private Sub SetTimeList()
        Dim MyItem As RLVItem
        Dim h1, h2, mi As Integer

        ' Displayed text follows the clock setting, but tags are always 24-hour, so GetTimeFrom
        ' and GetTimeTo never need to convert.
        If pf_Time24 Then
            For h1 = 0 To 11
                MyItem = rlvHAMFrom.Items.Add(Format(h1, "00"))
                MyItem.Tag = Format(h1, "00")

                MyItem = rlvHAMTo.Items.Add(Format(h1, "00"))
                MyItem.Tag = Format(h1, "00")
            Next

            For h2 = 12 To 23
                MyItem = rlvHPMFrom.Items.Add(Format(h2, "00"))
                MyItem.Tag = Format(h2, "00")

                MyItem = rlvHPMTo.Items.Add(Format(h2, "00"))
                MyItem.Tag = Format(h2, "00")
            Next
        Else
            ' In 12-hour form each list begins with 12: midnight, tagged 00, in the AM lists and
            ' noon, tagged 12, in the PM lists.
            MyItem = rlvHAMFrom.Items.Add("12")
            MyItem.Tag = "00"

            MyItem = rlvHAMTo.Items.Add("12")
            MyItem.Tag = "00"

            For h1 = 1 To 11
                MyItem = rlvHAMFrom.Items.Add(Format(h1, "00"))
                MyItem.Tag = Format(h1, "00")

                MyItem = rlvHAMTo.Items.Add(Format(h1, "00"))
                MyItem.Tag = Format(h1, "00")
            Next

            MyItem = rlvHPMFrom.Items.Add("12")
            MyItem.Tag = "12"

            MyItem = rlvHPMTo.Items.Add("12")
            MyItem.Tag = "12"

            For h2 = 1 To 11
                MyItem = rlvHPMFrom.Items.Add(Format(h2, "00"))
                ' The text stays 12-hour while the tag adds 12, so PM item 03 carries tag 15.
                MyItem.Tag = Format(h2 + 12, "00")

                MyItem = rlvHPMTo.Items.Add(Format(h2, "00"))
                MyItem.Tag = Format(h2 + 12, "00")
            Next
        End If

        ' Twelve items, 00 to 55. Times whose minutes fall between them are mapped by
        ' SetMinuteByZero.
        For mi = 0 To 55 Step 5
            MyItem = rlvMFrom.Items.Add(Format(mi, "00"))
            MyItem.Tag = Format(mi, "00")

            MyItem = rlvMTo.Items.Add(Format(mi, "00"))
            MyItem.Tag = Format(mi, "00")
        Next
    End Sub

    ''' <summary>
    ''' Keeps a two-digit minute whose last digit is 0 or 5 and otherwise zeroes that digit, so "45"
    ''' stays "45" while "37" and "38" both become "30".
    ''' </summary>
    Private Function SetMinuteByZero(ByVal MyM As String)
        Dim ms As String
        If (CDbl(MyM.Substring(1, 1)) <> 0 And CDbl(MyM.Substring(1, 1)) <> 5) Then
            ms = MyM.Substring(0, 1) & "0"
        Else
            ms = MyM
        End If

        Return ms
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The event fires before DialogResult is set, and setting it closes a modal form.
        RaiseEvent RetunTime(Me, False, GetTimeFrom, GetTimeTo)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnNoTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoTime.Click
        RaiseEvent RetunTime(Me, True, GetTimeFrom, GetTimeTo)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Hours above 11 select in the PM list. For 09:37 the AM list selects tag 09, the minute list
    ''' selects 30, and the label still shows 09:37.
    ''' </summary>
    Private Sub SetTimeFrom(ByVal MyTime As Date)
        IsInitializing = True
        If MyTime.Hour > 11 Then
            SelectItemInList(rlvHPMFrom, Format(MyTime.Hour, "00"))
        Else
            SelectItemInList(rlvHAMFrom, Format(MyTime.Hour, "00"))
        End If

        SelectItemInList(rlvMFrom, SetMinuteByZero(Format(MyTime.Minute, "00")))

        lblTimeFrom.Text = cMyMethod.Change.TimeStrToTimeStrByFormat(Format(MyTime.Hour, "00") & ":" & Format(MyTime.Minute, "00"))
        ' Reset here because SelectItemInList returns on a match with the flag still True.
        IsInitializing = False
    End Sub

    Private Sub SetTimeTo(ByVal MyTime As Date)
        IsInitializing = True
        If MyTime.Hour > 11 Then
            SelectItemInList(rlvHPMTo, Format(MyTime.Hour, "00"))
        Else
            SelectItemInList(rlvHAMTo, Format(MyTime.Hour, "00"))
        End If

        SelectItemInList(rlvMTo, SetMinuteByZero(Format(MyTime.Minute, "00")))

        lblTimeTo.Text = cMyMethod.Change.TimeStrToTimeStrByFormat(Format(MyTime.Hour, "00") & ":" & Format(MyTime.Minute, "00"))
        IsInitializing = False
    End Sub

    Private Function GetTimeFrom() As DateTime
        ' The AM hour is used only when exactly one AM item and no PM item is selected. The fixed
        ' date puts every value on the same day, so DateDiff and the date checks in
        ' TimeFrom_AfterSelect compare times only. A minute selection is expected.
        If (rlvHAMFrom.SelectedItems.Count = 1 And rlvHPMFrom.SelectedItems.Count = 0) Then
            Return New Date(2009, 1, 1, CInt(rlvHAMFrom.SelectedItems(0).Tag), CInt(rlvMFrom.SelectedItems(0).Tag), 0)
        Else
            Return New Date(2009, 1, 1, CInt(rlvHPMFrom.SelectedItems(0).Tag), CInt(rlvMFrom.SelectedItems(0).Tag), 0)
        End If
    End Function

    Private Function GetTimeTo() As DateTime
        If (rlvHAMTo.SelectedItems.Count = 1 And rlvHPMTo.SelectedItems.Count = 0) Then
            Return New Date(2009, 1, 1, CInt(rlvHAMTo.SelectedItems(0).Tag), CInt(rlvMTo.SelectedItems(0).Tag), 0)
        Else
            Return New Date(2009, 1, 1, CInt(rlvHPMTo.SelectedItems(0).Tag), CInt(rlvMTo.SelectedItems(0).Tag), 0)
        End If
    End Function

    Private Sub SelectItemInList(ByVal MyList As RichListView, ByVal MyStr As String)
        IsInitializing = True
        ' Cleared before searching, so a tag with no match leaves the list with nothing selected.
        MyList.SelectedItems.Clear()

        For Each itmMy As RLVItem In MyList.Items
            If itmMy.Tag = MyStr Then
                itmMy.Selected = True
                MyList.EnsureVisible(itmMy)
                Exit Sub
            End If
        Next

        IsInitializing = False
    End Sub

    Private Sub TimeTo_AfterSelect(ByVal source As System.Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVItemSelectionEventArgs) Handles rlvHPMTo.AfterSelect, _
        rlvMTo.AfterSelect, _
        rlvHAMTo.AfterSelect

        Dim rlvMyRich As RichListView = CType(source, RichListView)

        ' Choosing an hour in one list clears the other, so GetTimeTo sees a single hour. Minute
        ' changes leave both hour lists alone.
        Select Case rlvMyRich.Name
            Case "rlvHAMTo"
                rlvHPMTo.SelectedItems.Clear()
            Case "rlvHPMTo"
                rlvHAMTo.SelectedItems.Clear()
        End Select

        If Not IsInitializing Then
            Dim myDate As Date
            myDate = GetTimeTo()

            lblTimeTo.Text = cMyMethod.Change.TimeStrToTimeStrByFormat(Format(myDate.Hour, "00") & ":" & Format(myDate.Minute, "00"))
            ' For example, a start of 09:00 and an end of 11:30 give 150.
            mTimeInterval = DateDiff(DateInterval.Minute, GetTimeFrom, GetTimeTo)
        End If
    End Sub

    Private Sub TimeFrom_AfterSelect(ByVal source As System.Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVItemSelectionEventArgs) Handles rlvHPMFrom.AfterSelect, _
        rlvHAMFrom.AfterSelect, _
        rlvMFrom.AfterSelect

        Dim rlvMyRich As RichListView = CType(source, RichListView)
        Dim TimeFromMyDate, TimeToMyDate, TimeEndOfDayMyDate As DateTime

        Select Case rlvMyRich.Name
            Case "rlvHAMFrom"
                rlvHPMFrom.SelectedItems.Clear()
            Case "rlvHPMFrom"
                rlvHAMFrom.SelectedItems.Clear()
        End Select

        ' Keeps the span: To becomes From plus mTimeInterval. If that passes midnight, To is held
        ' at 23:55, or at 00:00 when a negative span falls before the start of the day. For
        ' example, From 22:00 with a 180-minute span gives 23:55, not 01:00.
        If Not IsInitializing Then
            TimeEndOfDayMyDate = GetTimeFrom()
            TimeEndOfDayMyDate = TimeEndOfDayMyDate.AddMinutes(mTimeInterval)

            If TimeEndOfDayMyDate.Date <> GetTimeFrom.Date Then
                If TimeEndOfDayMyDate.Date < GetTimeFrom.Date Then
                    TimeEndOfDayMyDate = New Date(2009, 1, 1, 0, 0, 0)
                Else
                    TimeEndOfDayMyDate = New Date(2009, 1, 1, 23, 55, 0)
                End If
            End If

            ' SetTimeTo raises IsInitializing, so the end-list handler does not replace
            ' mTimeInterval with the clamped span. The original span is kept for the next start
            ' change.
            SetTimeTo(TimeEndOfDayMyDate)

            ' Labels are re-read from the lists, so they show the minute that SetMinuteByZero
            ' selected, not the unrounded sum.
            TimeToMyDate = GetTimeTo()
            TimeFromMyDate = GetTimeFrom()

            lblTimeTo.Text = cMyMethod.Change.TimeStrToTimeStrByFormat(Format(TimeToMyDate.Hour, "00") & ":" & Format(TimeToMyDate.Minute, "00"))
            lblTimeFrom.Text = cMyMethod.Change.TimeStrToTimeStrByFormat(Format(TimeFromMyDate.Hour, "00") & ":" & Format(TimeFromMyDate.Minute, "00"))
        End If
    End Sub
End Class

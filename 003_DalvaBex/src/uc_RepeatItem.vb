''' <summary>
''' Keeps a repeat's end date from falling before its start date. When the calendar's date changes,
''' an earlier selection is moved up to StartDate. The chosen date is then shown in the label and
''' stored as EndDate, so StartDate should be set before the user picks a date.
''' </summary>
Public Class uc_RepeatItem

    Private mStartDate As DateTime
    Private mEndDate As DateTime

    Public Property StartDate() As DateTime
        Get
            Return mStartDate
        End Get
        Set(ByVal value As DateTime)
            mStartDate = value
        End Set
    End Property

    Public Property EndDate() As DateTime
        Get
            Return mEndDate
        End Get
        Set(ByVal value As DateTime)
            mEndDate = value
        End Set
    End Property

    Private Sub calRepEndDate_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles calRepEndDate.DateChanged
        ' If StartDate was never set, it stays at DateTime.MinValue and no selection is moved.
        If calRepEndDate.SelectionStart < mStartDate Then
            calRepEndDate.SelectionStart = mStartDate
            lblRepEndDate.Text = calRepEndDate.SelectionStart.ToShortDateString
        Else
            lblRepEndDate.Text = calRepEndDate.SelectionStart.ToShortDateString
        End If
        ' EndDate changes only when the calendar's date changes, and only the start of a selected
        ' range is kept.
        mEndDate = calRepEndDate.SelectionStart

    End Sub

End Class

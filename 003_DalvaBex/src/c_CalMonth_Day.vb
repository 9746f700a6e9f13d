''' <summary>
''' Represents one day cell of a month calendar: a label showing the day number above a list of that
''' day's entries, inside a panel whose border can mark the cell as selected. Setting CurrentDate
''' updates the label, and SetDayList later uses that stored date to fill the list through a shared
''' helper. Clicks on the label or list raise DaySelected with the cell as sender, so the owner can
''' react.
''' </summary>
Public Class c_CalMonth_Day
    Private mDay As String = "1"
    Private mDayTitleBackColor As System.Drawing.Color
    Private mDayTitleForeColor As System.Drawing.Color
    Private mDayBackColor As System.Drawing.Color
    Private IsInitializing As Boolean
    Private mCurrentDate As Date
    Private mSelectBorder As Boolean = False
    Public Event DaySelected(ByVal sender As Object)

    Public Property SelectBorder() As Boolean
        Get
            Return mSelectBorder
        End Get

        Set(ByVal value As Boolean)
            mSelectBorder = value
            ' A one-pixel border marks the selected cell, and zero hides it.
            If value = True Then
                Me.RPanel1.BorderSize = 1
            Else
                Me.RPanel1.BorderSize = 0
            End If
        End Set
    End Property

    Public Property CurrentDate() As Date
        Get
            Return mCurrentDate
        End Get

        Set(ByVal value As Date)
            mCurrentDate = value
            Me.lblDay.Text = value.Day.ToString

            ' Only the date parts are compared, so any time of day today counts. Other days get
            ' the menu font, which also clears bold left over from an earlier date.
            If value.Date = Now.Date Then
                Me.lblDay.Font = New System.Drawing.Font(Me.lblDay.Font, Me.lblDay.Font.Style Or Drawing.FontStyle.Bold)
            Else
                Me.lblDay.Font = System.Drawing.SystemFonts.MenuFont
            End If
        End Set
    End Property

    Public Property DayTitleBackColor() As System.Drawing.Color
        Get
            ' The getter reads the label directly, so it reflects the control even if the field
            ' was never set.
            Return Me.lblDay.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mDayTitleBackColor = value
            Me.lblDay.BackColor = mDayTitleBackColor
        End Set
    End Property

    Public Property DayTitleForeColor() As System.Drawing.Color
        Get
            Return Me.lblDay.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mDayTitleForeColor = value
            Me.lblDay.ForeColor = mDayTitleForeColor
        End Set
    End Property

    Public Property DayBackColor() As System.Drawing.Color
        Get
            Return Me.rlstDay.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mDayBackColor = value
            Me.rlstDay.BackColor = mDayBackColor
        End Set
    End Property

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' The list shares its icons with the default instance of frmIcons.
        Me.rlstDay.ImageList = My.Forms.frmIcons.imgForList
        Me.rlstDay.AlternatingColors = False

        Me.rlstDay.MultiSelect = False
        Me.rlstDay.HideSelection = True

    End Sub

    Public Sub AddItem(ByVal MyDate As String, ByVal ItemTypeNo As Integer, _
                        ByVal strItem As String, ByVal Chked As Boolean)

        Me.IsInitializing = True

        ' Create a new item and add it to the list view.  
        Dim newItem As RicherComponents.Controls.RichListViewNS.RLVItem = _
            Me.rlstDay.Items.Add(strItem)

        Me.IsInitializing = False

    End Sub

    Public Sub SetDayList(ByVal Ann As Boolean, ByVal CoAnn As Boolean, ByVal SM As Boolean, ByVal CMemo As Boolean)
        ' Relies on mCurrentDate, so CurrentDate must be set first. The four flags are passed
        ' through unchanged.
        Call DalvaBex.cSetItemToList.Action.AddMonthViewList(Me.rlstDay, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, 0, Me.mCurrentDate, Ann, CoAnn, SM, CMemo)
    End Sub

    Private Sub rlstDay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rlstDay.Leave
        ' Clearing on leave keeps a selection visible only in the cell being used.
        Me.rlstDay.Items.SelectedItems.Clear()
    End Sub

    ''' <summary>
    ''' A left click on the label or list, or a right click on the list, all select the day the same
    ''' way.
    ''' </summary>
    Private Sub Day_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDay.Click, rlstDay.Click, rlstDay.MouseRClick
        RaiseEvent DaySelected(Me)
    End Sub

End Class

''' <summary>
''' Shows one day of a week calendar view as a title strip with the date, and optionally its lunar
''' date, above a list of entries. A parent sets CurrentDate first and then calls SetDetailList or
''' SetUndatedList, which refill the list; SetDetailList fetches entries for the stored date. List
''' selection, made by the user or through SelectItemByTypeNo, is kept in the selected type number
''' and reported through NeedToUpdateDetails with this control as sender. The border, image and
''' title-color properties only change visuals and store their value.
''' </summary>
Public Class c_CalWeek_Day
#Region "File Specific Variables"
    Private mCurrentDate As Date
    Private mSelectBorder As Boolean = False
    Private mDayTitleBackColor As Color
    ''' <summary>
    ''' Holds the type number of the selected list row, or "None" after a refill that leaves nothing
    ''' selected.
    ''' </summary>
    Private mSelectedITypeNo As String
    Private mExtend As Boolean = False
#End Region

#Region "Control's EventHandlers"
    Public Event NeedToUpdateDetails(ByVal sender As Object)
    Public Event LabelDoubleClick(ByVal sender As Object, ByVal e As EventArgs)
#End Region

#Region "Control's Properties"
#Region "Standard VB Properties"
#End Region

#Region "Custom Properties"
    Public Property SelectedTypeNo() As String
        Set(ByVal TypeNo As String)
            mSelectedITypeNo = TypeNo
        End Set
        Get
            Return mSelectedITypeNo
        End Get
    End Property
    Public Property CurrentDate() As Date
        Set(ByVal value As Date)
            mCurrentDate = value
            lblDay.Text = value.ToString(cMyMethod.Setting.GetDateFormat(9))
            ' A default Date counts as Nothing here, so an empty cell shows the general text in
            ' place of a date and clears the lunar label.
            If value = Nothing Then
                lblDay.Text = strLng_General(40)
                lblLunDay.Text = ""
            Else
                ' Resets the font so the bold toggle below starts from the plain menu font; in the
                ' empty-date branch the label keeps its earlier font.
                lblDay.Font = SystemFonts.MenuFont
                If pf_ShowLunarDate Then
                    lblLunDay.Text = cMyMethod.Change.DBStrToDateStrBySystemFormat(cMyMethod.Change.SunToLun(value, pf_LunarType), pf_nDateType.YYMMDD)
                Else
                    lblLunDay.Text = ""
                End If
            End If
            ' Only today's date gets a bold day label; every other date is set back to non-bold.
            If value.Date = Now.Date Then
                lblDay.Font = New Font(lblDay.Font, lblDay.Font.Style Or FontStyle.Bold)
            Else
                lblDay.Font = New Font(lblDay.Font, lblDay.Font.Style And Not FontStyle.Bold)
            End If
        End Set
        Get
            Return mCurrentDate
        End Get
    End Property
    Public Property SelectBorder() As Boolean
        Set(ByVal value As Boolean)
            mSelectBorder = value
            If value Then
                RPanel1.BorderColor = Color.Red
            Else
                ' Any value other than True restores this fixed blue-gray border, matching the
                ' unselected look.
                RPanel1.BorderColor = Color.FromArgb(127, 157, 185)
            End If
        End Set
        Get
            Return mSelectBorder
        End Get
    End Property
    Public Property Extend() As Boolean
        Set(ByVal value As Boolean)
            mExtend = value
            If mExtend Then
                picDraw.BackgroundImage = My.Resources.DrawIn
            Else
                picDraw.BackgroundImage = My.Resources.DrawOut
            End If
        End Set
        Get
            Return mExtend
        End Get
    End Property
    Public Property DayTitleBackColor() As Color
        Set(ByVal BackColor As Color)
            Me.TableLayoutPanel1.BackColor = BackColor
            mDayTitleBackColor = BackColor
        End Set
        Get
            Return mDayTitleBackColor
        End Get
    End Property
#End Region
#End Region

#Region "Control's Methods"
    Public Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定
        cSetLst.SetColVisiable(RListview1, "1,1,0,0,1,1,0,0,0,0,0,0,0")
        cSetLst.ResizeColume(RListview1)
        RListview1.AlternatingColors = False
        lblDay.Font = SystemFonts.MenuFont
        ' The lunar label uses the day label's font family at 8 points.
        lblLunDay.Font = New Font(lblDay.Font.Name, 8)
    End Sub


    Public Sub SetDetailList(ByVal MyCat As Integer, ByVal MyAt As Integer)
        RListview1.Items.Clear()
        ' Relies on mCurrentDate, so CurrentDate must be set before this call.
        cSetItemToList.Action.AddWeekViewList(RListview1, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, MyCat, MyAt, mCurrentDate)
        ' Marks the selection as "None" so callers can tell that the refill kept no row selected.
        If RListview1.SelectedItems.Count = 0 Then
            mSelectedITypeNo = "None"
        End If
    End Sub
    Public Sub SetUndatedList(ByVal MyCat As Integer, ByVal MyAt As Integer)
        RListview1.Items.Clear()
        cSetItemToList.Action.AddUndatedActionList(RListview1, RowSelection.LEAVE_SELETED_ROW_AS_IS, False, MyCat, MyAt)
        If RListview1.SelectedItems.Count = 0 Then
            mSelectedITypeNo = "None"
        End If
    End Sub
    ''' <summary>
    ''' Matches the first subitem text of each row; the first match is selected, scrolled into view
    ''' and reported, and False comes back when no row matches.
    ''' </summary>
    Public Function SelectItemByTypeNo(ByVal MyTypeNo As String)
        For Each tmpItem As RicherComponents.Controls.RichListViewNS.RLVItem In RListview1.Items
            If tmpItem.SubItems(0).Text = MyTypeNo Then
                tmpItem.Selected = True
                RListview1.EnsureVisible(RListview1.SelectedItems.Item(0))
                RListview1.Set_m_Data(RListview1.SelectedItems.Item(0).SubItems(0).Text)
                RListview1.SelectedItemTypeNo = MyTypeNo
                mSelectedITypeNo = RListview1.SelectedItemTypeNo
                ' Raised only on a match, after the list and this control both store the new type
                ' number.
                RaiseEvent NeedToUpdateDetails(Me)
                Return True
            End If
        Next
        Return False
    End Function
    Private Sub RListview1_NeedToUpdateDetails() Handles RListview1.NeedToUpdateDetails
        ' Copies the list's type number before re-raising, so handlers reading SelectedTypeNo see
        ' the new row.
        mSelectedITypeNo = RListview1.SelectedItemTypeNo
        RaiseEvent NeedToUpdateDetails(Me)
    End Sub
    Public Sub ClearSelection()
        RListview1.Items.SelectedItems.Clear()
    End Sub
    Private Sub me_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RListview1.MouseRClick, lblDay.Click
        Me.Focus()
    End Sub

    ''' <summary>
    ''' A single click on the draw picture also raises LabelDoubleClick, with no event arguments.
    ''' </summary>
    Private Sub lblDay_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDay.DoubleClick, picDraw.Click
        Me.Focus()
        RaiseEvent LabelDoubleClick(Me, Nothing)
    End Sub
#End Region
End Class

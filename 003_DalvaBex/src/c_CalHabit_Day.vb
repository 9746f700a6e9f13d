' Displays one calendar day as a user control: a label showing the day number and a checkbox list
' of habit items for that day. Callers set CurrentDate and the colour properties, then fill the
' list through AddItem. When the user ticks or unticks an item, the new state is written straight
' to HabitItemTable through the shared connection and command objects. IsInitializing stops that
' write from firing while items are being loaded.
Imports System.Data.OleDb

Public Class c_CalHabit_Day
    Private mDay As String = "1"
    Private mDayTitleBackColor As Color
    Private mDayTitleForeColor As Color
    Private mDayBackColor As Color
    Private mCurrentDate As Date
    Private mSelectBorder As Boolean = False

    Public Property SelectBorder() As Boolean
        Get
            Return mSelectBorder
        End Get
        Set(ByVal Value As Boolean)
            mSelectBorder = Value
            If Value = True Then
                RPanel1.BorderSize = 1
            Else
                RPanel1.BorderSize = 0
            End If
        End Set
    End Property

    Public Property CurrentDate() As Date
        Get
            Return mCurrentDate
        End Get
        Set(ByVal Value As Date)
            mCurrentDate = Value
            ' A default Date has no meaningful day, so it blanks the label instead of showing "1".
            If Value.Date = Nothing Then
                lblDay.Text = ""
            Else
                lblDay.Text = Value.Day.ToString
            End If
            ' Only today's date is bolded. Every other date is reset to the system menu font,
            ' which replaces any earlier font rather than just removing bold.
            If Value.Date = Now.Date Then
                lblDay.Font = New Font(lblDay.Font, lblDay.Font.Style Or FontStyle.Bold)
            Else
                lblDay.Font = SystemFonts.MenuFont
            End If
        End Set
    End Property

    Public Property DayTitleBackColor() As Color
        Get
            Return lblDay.BackColor
        End Get
        Set(ByVal Value As Color)
            mDayTitleBackColor = Value
            lblDay.BackColor = mDayTitleBackColor
        End Set
    End Property
    Public Property DayTitleForeColor() As Color
        Get
            Return lblDay.ForeColor
        End Get
        Set(ByVal Value As Color)
            mDayTitleForeColor = Value
            lblDay.ForeColor = mDayTitleForeColor
        End Set
    End Property
    Public Property DayBackColor() As Color
        Get
            Return lvDetail.BackColor
        End Get
        Set(ByVal Value As Color)
            mDayBackColor = Value
            lvDetail.BackColor = mDayBackColor
        End Set
    End Property

    Private IsInitializing As Boolean

    Public Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()
        lvDetail.CheckBoxes = True
    End Sub

    Public Sub AddItem(ByVal MyDate As String, ByVal ItemNo As Integer, ByVal strItem As String, ByVal Chked As Boolean)
        ' Setting Checked below raises ItemChecked, so without this flag every loaded item would
        ' send an UPDATE to the database.
        Me.IsInitializing = True '避免觸發 ItemChecked事件
        Dim lst As ListViewItem = Me.lvDetail.Items.Add(strItem)
        lst.Checked = Chked
        ' The item Tag holds the date string and SubItems(0).Tag holds the item number. The check
        ' handler uses them as the HiDate and HiTitleNo keys.
        lst.Tag = MyDate
        lst.SubItems(0).Tag = ItemNo
        Me.IsInitializing = False
    End Sub

    Public Sub ClearItem()
        lvDetail.Items.Clear()
    End Sub

    Private Sub c_CalHabit_Day_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.lvDetail.Columns(0).Width = Me.lvDetail.Width - 18
    End Sub

    Private Sub lvDetail_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvDetail.ItemChecked
        If IsInitializing = False Then
            OpenDB()
            ' OleDb binds ? placeholders by position, not by name, so the parameters must be added
            ' in this exact order.
            Dim strsql As String = "UPDATE HabitItemTable Set HiCheck = ? Where HiLinkNo = ? AND HiTitleNo = ? AND HiDate = ?"
            sqlCmd = New OleDbCommand(strsql, dbCon)
            sqlCmd.Parameters.AddWithValue("@HiCheck", e.Item.Checked)
            sqlCmd.Parameters.AddWithValue("@HiLinkNo", mCheckList.HbNo)
            sqlCmd.Parameters.AddWithValue("@HiTitleNo", CInt(e.Item.SubItems(0).Tag))
            sqlCmd.Parameters.AddWithValue("@HiDate", e.Item.Tag.ToString)
            sqlCmd.ExecuteNonQuery()
            CloseDB()
        End If
    End Sub

    Private Sub lblDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDay.Click
    End Sub
End Class

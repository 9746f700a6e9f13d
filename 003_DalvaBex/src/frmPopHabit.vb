''' <summary>
''' Adds or edits a habit through Program.mCheckList (HabitTable). For an edit the caller has
''' loaded the habit into mCheckList. A habit's items are stored in HbItem as "number|text"
''' lines, as c_CalHabit reads them, and HabitItemTable holds one row per item and day from the
''' start to the end date on the chosen weekdays, which the habit calendar ticks. ItemType in
''' RetunResult is "HB" plus the habit number; ProcessType is "ADD_EDIT" or "DELETE".
''' </summary>
Public Class frmPopHabit
    Private isNewItem As Boolean
    Private chkWeek(6) As CheckBox

    Public Event RetunResult(ByVal sender As Object, ByVal ItemType As String, ByVal ProcessType As String)

    Public Sub New(ByVal isNew As Boolean)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isNewItem = isNew
        ' Index 0 is Sunday, as Date.DayOfWeek counts and HbWeek is written.
        chkWeek(0) = chkWeek0
        chkWeek(1) = chkWeek1
        chkWeek(2) = chkWeek2
        chkWeek(3) = chkWeek3
        chkWeek(4) = chkWeek4
        chkWeek(5) = chkWeek5
        chkWeek(6) = chkWeek6

        lblTitle.Text = strLng_Action(1) & " :"
        lblStart.Text = strLng_Project(5) & " :"
        lblEnd.Text = strLng_Project(6) & " :"
        lblItems.Text = strLng_Action(29) & " :"
        lblMemo.Text = strLng_General(20) & " :"
        chkShowInCal.Text = strLng_Contact(13)
        chkPrivate.Text = strLng_Action(13)
        btnSave.Text = strLng_Btn(0)
        btnCancel.Text = strLng_Btn(1)
        btnDelete.Text = strLng_Btn(2)

        ' The short weekday names, Sunday first, as the calendars use them.
        Dim WeekName() As String = Split(strLng_General(33), ",")
        If WeekName.Length >= 7 Then
            For i As Integer = 0 To 6
                chkWeek(i).Text = Trim(WeekName(i))
            Next
        End If

        If isNewItem Then
            SetClear()
            btnDelete.Enabled = False
        Else
            SetDetails()
        End If
    End Sub

    Private Sub SetClear()
        txtTitle.Text = ""
        dtpStart.Value = Now.Date
        dtpEnd.Value = Now.Date.AddMonths(1)
        For i As Integer = 0 To 6
            chkWeek(i).Checked = True
        Next
        txtItems.Text = ""
        txtMemo.Text = ""
        chkShowInCal.Checked = True
        chkPrivate.Checked = False
    End Sub

    ''' <summary>
    ''' Edit mode reads Program.mCheckList, which the caller has loaded.
    ''' </summary>
    Private Sub SetDetails()
        SetClear()
        With mCheckList
            txtTitle.Text = .HbTitle
            dtpStart.Value = .HbStartDate
            dtpEnd.Value = .HbEndDate
            For i As Integer = 0 To 6
                chkWeek(i).Checked = (Mid(.HbWeek, i + 1, 1) = "1")
            Next
            Dim ItemText As New List(Of String)
            For Each Item As KeyValuePair(Of Integer, String) In GetItems(.HbItem)
                ItemText.Add(Item.Value)
            Next
            txtItems.Lines = ItemText.ToArray
            txtMemo.Text = .HbMemo
            chkShowInCal.Checked = .HbShowInCal
            chkPrivate.Checked = .HbPrivateChk
        End With
    End Sub

    ''' <summary>
    ''' Splits HbItem's "number|text" lines into number and text.
    ''' </summary>
    Private Function GetItems(ByVal HbItem As String) As List(Of KeyValuePair(Of Integer, String))
        Dim Items As New List(Of KeyValuePair(Of Integer, String))
        For Each ItemLine As String In Split(HbItem, vbNewLine)
            If ItemLine <> "" Then
                Dim mArray() As String = Split(ItemLine, "|")
                Items.Add(New KeyValuePair(Of Integer, String)(CInt(mArray(0)), mArray(1)))
            End If
        Next
        Return Items
    End Function

    Friend Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtTitle.Text.Trim = "" Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_Action(1)))
            txtTitle.Focus()
            Exit Sub
        End If
        ' The habit calendar needs at least one item.
        If txtItems.Text.Trim = "" Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_Action(29)))
            txtItems.Focus()
            Exit Sub
        End If

        SaveHabit()

        RaiseEvent RetunResult(Me, "HB" & mCheckList.HbNo.ToString, "ADD_EDIT")
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the form into mCheckList, adds or updates its HabitTable row, then brings its
    ''' HabitItemTable rows in line with the items, dates and weekdays.
    ''' </summary>
    Private Sub SaveHabit()
        ' Each non-blank line is an item. On an edit an unchanged text keeps its number, so its
        ' ticks stay; a new text gets the next free number.
        Dim OldItems As New List(Of KeyValuePair(Of Integer, String))
        If Not isNewItem Then OldItems = GetItems(mCheckList.HbItem)
        Dim NextNo As Integer = 0
        For Each Item As KeyValuePair(Of Integer, String) In OldItems
            If Item.Key > NextNo Then NextNo = Item.Key
        Next

        Dim ItemNos As New List(Of Integer)
        Dim ItemLines As New List(Of String)
        For Each ItemLine As String In txtItems.Lines
            If ItemLine.Trim <> "" Then
                Dim ItemNo As Integer = 0
                For i As Integer = 0 To OldItems.Count - 1
                    If OldItems(i).Value = ItemLine.Trim Then
                        ItemNo = OldItems(i).Key
                        OldItems.RemoveAt(i)
                        Exit For
                    End If
                Next
                If ItemNo = 0 Then
                    NextNo += 1
                    ItemNo = NextNo
                End If
                ItemNos.Add(ItemNo)
                ItemLines.Add(ItemNo.ToString & "|" & ItemLine.Trim)
            End If
        Next

        Dim strWeek As String = ""
        For i As Integer = 0 To 6
            If chkWeek(i).Checked Then
                strWeek &= "1"
            Else
                strWeek &= "0"
            End If
        Next

        With mCheckList
            If isNewItem Then .HbCreateDate = Now.Date
            .HbTitle = txtTitle.Text.Trim
            .HbItem = Join(ItemLines.ToArray, vbNewLine)
            .HbStartDate = dtpStart.Value.Date
            .HbEndDate = dtpEnd.Value.Date
            .HbWeek = strWeek
            .HbShowInCal = chkShowInCal.Checked
            .HbMemo = txtMemo.Text
            .HbPrivateChk = chkPrivate.Checked
        End With

        If isNewItem Then
            mCheckList.AddData()
        Else
            mCheckList.UpdateData()
        End If

        SetHabitDays(ItemNos, strWeek)
    End Sub

    ''' <summary>
    ''' Makes HabitItemTable hold exactly one row per item and chosen day of the habit's period:
    ''' rows that no longer fit are deleted, missing ones are added unticked, and the rest keep
    ''' their ticks.
    ''' </summary>
    Private Sub SetHabitDays(ByVal ItemNos As List(Of Integer), ByVal strWeek As String)
        Dim HbNo As Integer = mCheckList.HbNo

        ' Keys are "item number|yyyyMMdd".
        Dim Planned As New HashSet(Of String)
        Dim MyDate As Date = mCheckList.HbStartDate
        Do While MyDate <= mCheckList.HbEndDate
            If strWeek.Substring(MyDate.DayOfWeek, 1) = "1" Then
                For Each ItemNo As Integer In ItemNos
                    Planned.Add(ItemNo.ToString & "|" & cMyMethod.Change.DateToDBStr(MyDate))
                Next
            End If
            MyDate = MyDate.AddDays(1)
        Loop

        Dim Existing As New HashSet(Of String)
        sqlCmd = New OleDbCommand("SELECT HiTitleNo, HiDate FROM HabitItemTable WHERE HiLinkNo = ?", dbCon)
        sqlCmd.Parameters.Add("HiLinkNo", OleDbType.Integer).Value = HbNo
        Dim MyDR As OleDbDataReader = sqlCmd.ExecuteReader
        Do While MyDR.Read
            Existing.Add(MyDR("HiTitleNo").ToString & "|" & MyDR("HiDate").ToString)
        Loop
        MyDR.Close()
        MyDR = Nothing

        Dim mKey() As String
        For Each Key As String In Existing
            If Not Planned.Contains(Key) Then
                mKey = Split(Key, "|")
                ' OleDb binds by position, so the Add calls follow the ? marks.
                sqlCmd = New OleDbCommand("DELETE * FROM HabitItemTable WHERE HiLinkNo = ? AND HiTitleNo = ? AND HiDate = ?", dbCon)
                sqlCmd.Parameters.Add("HiLinkNo", OleDbType.Integer).Value = HbNo
                sqlCmd.Parameters.Add("HiTitleNo", OleDbType.Integer).Value = CInt(mKey(0))
                sqlCmd.Parameters.Add("HiDate", OleDbType.VarWChar, 8).Value = mKey(1)
                sqlCmd.ExecuteNonQuery()
            End If
        Next

        For Each Key As String In Planned
            If Not Existing.Contains(Key) Then
                mKey = Split(Key, "|")
                ' With no column list, the values follow the table's column order.
                sqlCmd = New OleDbCommand(" INSERT  INTO  HabitItemTable  VALUES  (HiLinkNo, HiTitleNo, HiDate, HiCheck)", dbCon)
                sqlCmd.Parameters.Add("HiLinkNo", OleDbType.Integer).Value = HbNo
                sqlCmd.Parameters.Add("HiTitleNo", OleDbType.Integer).Value = CInt(mKey(0))
                sqlCmd.Parameters.Add("HiDate", OleDbType.VarWChar, 8).Value = mKey(1)
                sqlCmd.Parameters.Add("HiCheck", OleDbType.Boolean).Value = False
                sqlCmd.ExecuteNonQuery()
            End If
        Next
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' No event is raised on cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Only reports DELETE; the caller removes the habit and its day rows.
        RaiseEvent RetunResult(Me, "HB" & mCheckList.HbNo.ToString, "DELETE")
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

' Edits one special-day item in a dialog. The constructor fills the month, week-ordinal, weekday,
' day-of-month and lunar combo boxes from localized comma-separated lists and loads the category
' titles. In edit mode it also reads the stored row to preselect the controls. Saving turns combo
' indexes back into 1-based numbers and either inserts a row under a newly issued number or
' updates the row matched by ItemNo, then raises RetunItem with that number and closes. Deleting
' never touches the database here; it only raises RetunItem with "DELETE" so the listener can act.
Imports System.Data
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Public Class frmPopSDay_Item
    ''' <summary>
    ''' Mode flag taken from the constructor; the value 1 selects the new-item path in both the
    ''' constructor and btnSave_Click, and any other value selects the edit path.
    ''' </summary>
    Dim EN As Integer
    ''' <summary>
    ''' Number of the item being edited; replaced by a newly issued number when a new item is saved,
    ''' and sent as the event value on both save and delete.
    ''' </summary>
    Dim ItemNo As Integer
    ''' <summary>
    ''' Raised with "NEW_DEIT" after a save or "DELETE" from the delete button, always together with
    ''' ItemNo, before the form closes.
    ''' </summary>
    Event RetunItem(ByVal Mode As String, ByVal Value As Integer)

    ''' <summary>
    ''' The fill loops index these arrays directly, so the lists must hold at least 5 week ordinals,
    ''' 7 weekday names and 12 month names or the constructor fails with an index error.
    ''' </summary>
    Dim WeekNo() As String = Split(strLng_General(36), ",")
    Dim WeekName() As String = Split(strLng_General(34), ",")
    Dim MonthName() As String = Split(strLng_General(46), ",")

    Sub New(ByVal EditOrNew As Integer, ByVal MyCatName As String, Optional ByVal MyNo As Integer = 0)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()
        Me.Text = strLng_Menu(18)
        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        EN = EditOrNew
        ItemNo = MyNo

        cmbMonth.Items.Clear()
        cmbWeekNo.Items.Clear()
        cmbDayName.Items.Clear()
        cmbLunarType.Items.Clear()
        ' Category titles are loaded before cmbCat.Text is assigned, so the passed name can match
        ' an entry already in the list.
        SetSDayCat()

        cmbCat.Text = MyCatName

        ' Combo positions are 0-based while stored month, day, week-ordinal and weekday values are
        ' 1-based; save adds 1 and SetDetail subtracts 1, so a stored SiMonth of 3 selects index
        ' 2, the third month name.
        For i As Integer = 0 To 11
            cmbMonthByDate.Items.Add(MonthName(i))
        Next

        For i As Integer = 1 To 31
            cmbDayByDate.Items.Add(i)
        Next

        For i As Integer = 0 To 11
            cmbMonth.Items.Add(MonthName(i))
        Next

        For i As Integer = 0 To 4
            cmbWeekNo.Items.Add(WeekNo(i))
        Next

        For i As Integer = 0 To 6
            cmbDayName.Items.Add(WeekName(i))
        Next

        ' Index 0 is one text followed by an ellipsis, then four more entries, so valid indexes
        ' run from 0 to 4.
        cmbLunarType.Items.Add(strLng_Pref(2) & "...")
        For i As Integer = 3 To 6
            cmbLunarType.Items.Add(strLng_Pref(i))
        Next

        cmbLunarType.SelectedIndex = 0

        ' Both groups occupy the same area; rdo_CheckedChanged keeps exactly one of them visible.
        grpWeek.Bounds = grpDate.Bounds

        lblCat.Text = strLng_Action(2) & " :"
        lblTitle.Text = strLng_Action(1) & " :"
        chkLunar.Text = strLng_Contact(12)
        rdoDate.Text = strLng_General(53)
        rdoWeek.Text = strLng_General(54)
        chkHoliday.Text = strLng_General(55)
        btnSave.Text = strLng_Btn(0)
        btnCancel.Text = strLng_Btn(1)
        btnDelete.Text = strLng_Btn(2)

        ' Every combo gets index 0 before SetDetail runs, so fields a stored row does not set (the
        ' date combos for a by-week row, for example) still hold valid values when saved.
        cmbMonth.SelectedIndex = 0
        cmbWeekNo.SelectedIndex = 0
        cmbDayName.SelectedIndex = 0
        cmbLunarType.SelectedIndex = 0
        cmbMonthByDate.SelectedIndex = 0
        cmbDayByDate.SelectedIndex = 0


        ' New mode disables delete because no row exists yet; checking rdoDate fires
        ' rdo_CheckedChanged, which shows the date group.
        If EN = 1 Then
            txtTitle.Text = ""
            chkLunar.Checked = False
            btnDelete.Enabled = False
            rdoDate.Checked = True
        Else
            SetDetail(MyNo)
        End If
    End Sub

    ''' <summary>
    ''' Finds a category number by exact title match, with the title bound as a parameter; returns 0
    ''' when no title matches, for example when cmbCat holds typed text that is not in the table,
    ''' and that 0 becomes the saved link number.
    ''' </summary>
    Private Function GetSDayCatNoByName(ByVal MyName As String) As Integer
        OpenDB2()
        Dim buffer As Integer
        Dim sql As String = "SELECT SdNo FROM SDayTable WHERE SdTitle = ?"
        sqlCmd = New OleDbCommand(sql, dbCon)
        sqlCmd.Parameters.Add("SdTitle", OleDbType.VarWChar).Value = MyName
        DR2 = sqlCmd.ExecuteReader

        If DR2.Read Then
            buffer = CInt(DR2("SdNo"))
        Else
            buffer = 0
        End If

        DR2.Close()
        DR2 = Nothing

        CloseDB2()

        Return buffer
    End Function

    ''' <summary>
    ''' Reverse lookup used by SetDetail; when the number has no row it shows a message and returns
    ''' an empty string, which leaves cmbCat blank. It uses the second open/close pair and reader
    ''' while SetDetail's reader is still open.
    ''' </summary>
    Private Function GetSDayCatNameByNo(ByVal MyNo As Integer) As String
        Dim buffer As String = ""

        OpenDB2()
        Dim sql As String = "Select SdTitle FROM SDayTable Where SdNo =" & MyNo
        sqlCmd = New OleDbCommand(sql, dbCon)
        DR2 = sqlCmd.ExecuteReader

        If DR2.Read Then
            buffer = DR2.Item(0)
        Else
            MessageBox.Show("Error: Category Name does not exist.")
        End If

        DR2.Close()
        DR2 = Nothing
        CloseDB2()

        Return buffer
    End Function

    ''' <summary>
    ''' Appends every category title in alphabetical order; nothing clears cmbCat first, so a second
    ''' call would duplicate the entries.
    ''' </summary>
    Private Sub SetSDayCat()
        OpenDB()
        Dim sql As String = "SELECT * FROM SDayTable "
        sql &= "ORDER BY SdTitle"
        sqlCmd = New OleDbCommand(sql, dbCon)
        DR = sqlCmd.ExecuteReader

        While DR.Read
            cmbCat.Items.Add(DR("SdTitle"))
        End While

        DR.Close()
        DR = Nothing
        CloseDB()
    End Sub

    ''' <summary>
    ''' Copies one item row into the controls; if no row matches SiNo, the controls keep the
    ''' defaults set in the constructor.
    ''' </summary>
    Private Sub SetDetail(ByVal MyNo As Integer)
        OpenDB()
        Dim sql As String = "SELECT * FROM SDayItemTable WHERE SiNo = " & MyNo
        sqlCmd = New OleDbCommand(sql, dbCon)
        DR = sqlCmd.ExecuteReader

        If DR.Read Then
            cmbCat.Text = GetSDayCatNameByNo(DR("SiLinkNo"))
            txtTitle.Text = DR("SiTitle")
            chkHoliday.Checked = DR("SiHday")

            ' A date row with month 12 and day 25 selects indexes 11 and 24; SiLunarType is used
            ' as the index directly, with no offset.
            If DR("SiByDate") = True Then
                rdoDate.Checked = True
                cmbMonthByDate.SelectedIndex = DR("SiMonth") - 1
                cmbDayByDate.SelectedIndex = DR("SiDay") - 1
                If DR("SiLunar") = True Then
                    chkLunar.Checked = True
                    cmbLunarType.SelectedIndex = DR("SiLunarType")
                Else
                    chkLunar.Checked = False
                End If
            Else
                ' Week rows map the same way, so SiWeekNo 2 and SiWeekName 1 select the second
                ' ordinal and the first weekday name.
                rdoWeek.Checked = True
                cmbMonth.SelectedIndex = DR("SiMonth") - 1
                cmbWeekNo.SelectedIndex = DR("SiWeekNo") - 1
                cmbDayName.SelectedIndex = DR("SiWeekName") - 1
            End If
        End If

        DR.Close()
        DR = Nothing
        CloseDB()
    End Sub

    ''' <summary>
    ''' Both radio buttons fire on every switch, one losing and one gaining the check; the outcome
    ''' depends only on rdoDate, so both calls end in the same state.
    ''' </summary>
    Private Sub rdo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDate.CheckedChanged, rdoWeek.CheckedChanged
        If rdoDate.Checked Then
            grpDate.Visible = True
            grpWeek.Visible = False
        Else
            grpDate.Visible = False
            grpWeek.Visible = True
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Whitespace-only titles are rejected with a message in which the title label replaces %s.
        If txtTitle.Text.Trim = "" Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_Action(1)))
            Exit Sub
        End If
        ' The category is resolved from the text shown in cmbCat at save time, not from a stored
        ' number.
        Dim MyCatNo As Integer = GetSDayCatNoByName(cmbCat.Text)
        If EN = 1 Then
            ' A number is requested only for inserts; it is kept in ItemNo so the event below
            ' reports it.
            ItemNo = cMyMethod.GetData.GetNewNo("SDAYITEM")

            ' Date items write the week fields as 1; week items write the day as 1 and lunar as
            ' False. SiLunarType is written as 1 in every case.
            If rdoDate.Checked Then
                Dim tmpSQL As String = "INSERT INTO SDayItemTable VALUES (SiNo, SiLinkNo, SiTitle, SiByDate, SiMonth, SiDay, SiLunar, SiLunarType, SiWeekNo, SiWeekName, SiHday)"
                sqlCmd = New OleDbCommand(tmpSQL, dbCon)
                sqlCmd.Parameters.Add("SiNo", OleDbType.Integer).Value = ItemNo
                sqlCmd.Parameters.Add("SiLinkNo", OleDbType.Integer).Value = MyCatNo
                sqlCmd.Parameters.Add("SiTitle", OleDbType.VarWChar, 200).Value = txtTitle.Text.Trim
                sqlCmd.Parameters.Add("SiByDate", OleDbType.Boolean).Value = True
                ' Picking the fourth month and the 15th day gives indexes 3 and 14, which are
                ' stored as 4 and 15.
                sqlCmd.Parameters.Add("SiMonth", OleDbType.Integer).Value = cmbMonthByDate.SelectedIndex + 1
                sqlCmd.Parameters.Add("SiDay", OleDbType.Integer).Value = cmbDayByDate.SelectedIndex + 1
                sqlCmd.Parameters.Add("SiLunar", OleDbType.Boolean).Value = chkLunar.Checked
                sqlCmd.Parameters.Add("SiLunarType", OleDbType.Integer).Value = 1
                sqlCmd.Parameters.Add("SiWeekNo", OleDbType.Integer).Value = 1
                sqlCmd.Parameters.Add("SiWeekName", OleDbType.Integer).Value = 1
                sqlCmd.Parameters.Add("SiHday", OleDbType.Boolean).Value = chkHoliday.Checked
                sqlCmd.ExecuteNonQuery()
            Else
                Dim tmpSQL As String = " INSERT  INTO  SDayItemTable  VALUES  (SiNo, SiLinkNo, SiTitle, SiByDate, SiMonth, SiDay, SiLunar, SiLunarType, SiWeekNo, SiWeekName, SiHday)"
                sqlCmd = New OleDbCommand(tmpSQL, dbCon)
                sqlCmd.Parameters.Add("SiNo", OleDbType.Integer).Value = ItemNo
                sqlCmd.Parameters.Add("SiLinkNo", OleDbType.Integer).Value = MyCatNo
                sqlCmd.Parameters.Add("SiTitle", OleDbType.VarWChar, 200).Value = txtTitle.Text.Trim
                sqlCmd.Parameters.Add("SiByDate", OleDbType.Boolean).Value = False
                sqlCmd.Parameters.Add("SiMonth", OleDbType.Integer).Value = cmbMonth.SelectedIndex + 1
                sqlCmd.Parameters.Add("SiDay", OleDbType.Integer).Value = 1
                sqlCmd.Parameters.Add("SiLunar", OleDbType.Boolean).Value = False
                sqlCmd.Parameters.Add("SiLunarType", OleDbType.Integer).Value = 1
                sqlCmd.Parameters.Add("SiWeekNo", OleDbType.Integer).Value = cmbWeekNo.SelectedIndex + 1
                sqlCmd.Parameters.Add("SiWeekName", OleDbType.Integer).Value = cmbDayName.SelectedIndex + 1
                sqlCmd.Parameters.Add("SiHday", OleDbType.Boolean).Value = chkHoliday.Checked
                sqlCmd.ExecuteNonQuery()
            End If
        Else
            If rdoDate.Checked Then
                ' OLE DB binds ? marks by position, so the ten Add calls must follow the SET
                ' clause order; the names passed to Add are not used for matching. ItemNo is
                ' appended to the text, not bound.
                Dim tmpSQL As String = "UPDATE SDayItemTable Set SiLinkNo = ?, SiTitle  = ?, SiByDate = ?, SiMonth = ?, SiDay = ?, SiLunar = ?, SiLunarType = ?, SiWeekNo = ?, SiWeekName = ?, SiHday = ? Where SiNo =" & ItemNo
                sqlCmd = New OleDbCommand(tmpSQL, dbCon)
                sqlCmd.Parameters.Add("SiLinkNo", OleDbType.Integer).Value = MyCatNo
                sqlCmd.Parameters.Add("SiTitle", OleDbType.VarWChar, 200).Value = txtTitle.Text.Trim
                sqlCmd.Parameters.Add("SiByDate", OleDbType.Boolean).Value = True
                sqlCmd.Parameters.Add("SiMonth", OleDbType.Integer).Value = cmbMonthByDate.SelectedIndex + 1
                sqlCmd.Parameters.Add("SiDay", OleDbType.Integer).Value = cmbDayByDate.SelectedIndex + 1
                sqlCmd.Parameters.Add("SiLunar", OleDbType.Boolean).Value = chkLunar.Checked
                sqlCmd.Parameters.Add("SiLunarType", OleDbType.Integer).Value = 1
                sqlCmd.Parameters.Add("SiWeekNo", OleDbType.Integer).Value = 1
                sqlCmd.Parameters.Add("SiWeekName", OleDbType.Integer).Value = 1
                sqlCmd.Parameters.Add("SiHday", OleDbType.Boolean).Value = chkHoliday.Checked
                sqlCmd.ExecuteNonQuery()
            Else
                Dim tmpSQL As String = "UPDATE SDayItemTable Set SiLinkNo = ?, SiTitle  = ?, SiByDate = ?, SiMonth = ?, SiDay = ?, SiLunar = ?, SiLunarType = ?, SiWeekNo = ?, SiWeekName = ?, SiHday = ? Where SiNo =" & ItemNo
                sqlCmd = New OleDbCommand(tmpSQL, dbCon)
                sqlCmd.Parameters.Add("SiLinkNo", OleDbType.Integer).Value = MyCatNo
                sqlCmd.Parameters.Add("SiTitle", OleDbType.VarWChar, 200).Value = txtTitle.Text.Trim
                sqlCmd.Parameters.Add("SiByDate", OleDbType.Boolean).Value = False
                sqlCmd.Parameters.Add("SiMonth", OleDbType.Integer).Value = cmbMonth.SelectedIndex + 1
                sqlCmd.Parameters.Add("SiDay", OleDbType.Integer).Value = 1
                sqlCmd.Parameters.Add("SiLunar", OleDbType.Boolean).Value = False
                sqlCmd.Parameters.Add("SiLunarType", OleDbType.Integer).Value = 1
                sqlCmd.Parameters.Add("SiWeekNo", OleDbType.Integer).Value = cmbWeekNo.SelectedIndex + 1
                sqlCmd.Parameters.Add("SiWeekName", OleDbType.Integer).Value = cmbDayName.SelectedIndex + 1
                sqlCmd.Parameters.Add("SiHday", OleDbType.Boolean).Value = chkHoliday.Checked
                sqlCmd.ExecuteNonQuery()
            End If
        End If

        ' Inserts and updates send the same mode text; ItemNo holds either the new number or the
        ' edited one.
        RaiseEvent RetunItem("NEW_DEIT", ItemNo)
        Me.Close()
    End Sub

    Private Sub frmPopSDay_Item_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, so the title box regains focus whenever the dialog comes back
        ' to the front.
        txtTitle.Focus()
    End Sub

    Private Sub txtTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        ' Keeps save disabled while the title is empty or only whitespace, which matches the check
        ' in btnSave_Click.
        If txtTitle.Text.Trim <> "" Then
            btnSave.Enabled = True
        Else
            btnSave.Enabled = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The item number goes to whoever handles the event; DialogResult is set to Cancel just as the
    ''' cancel button does.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        RaiseEvent RetunItem("DELETE", ItemNo)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ESC_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 27 is Escape, so pressing it acts like the cancel button.
        If VB.Asc(e.KeyChar) = 27 Then
            btnCancel_Click(sender, e)
        End If
    End Sub

End Class

''' <summary>
''' Shows the journal: one JournalTable row per date (JoDate, a DB date string) holding the
''' entry's text in JoMemo. The list shows each entry's date and first line, and the box beside it
''' the whole text of the selected entry. The view only reads the entries.
''' </summary>
Public Class cfrmJournal
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_JOURNAL

#Region " Controls Event "
    Public Sub Loading()
        '--- Language ----
        colDate.Text = strLng_Action(10)
        colTitle.Text = strLng_Action(1)
    End Sub

    Public Sub UpdateScreen()
        Dim sqlString As String
        Dim JoItem As ListViewItem

        lstJournal.Items.Clear()
        txtMemo.Text = ""

        ' Journal rows carry no private flag, so, as in the search, the whole journal is left out
        ' while private items are hidden.
        If p_HidePrivateCurrent = True Then Exit Sub

        sqlString = "SELECT * "
        sqlString += "FROM JournalTable"
        sqlString += " ORDER BY JoDate"

        OpenDB()
        sqlCmd = New OleDbCommand(sqlString, dbCon)
        DR = sqlCmd.ExecuteReader

        lstJournal.BeginUpdate()
        Do While DR.Read = True
            JoItem = lstJournal.Items.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("JoDate").ToString, pf_nDateType.YYYYMMDD))
            JoItem.SubItems.Add(cMyMethod.GetData.GetTitle(CStr(DR("JoMemo"))))
            ' The full text rides on Tag, so selecting an entry needs no second query.
            JoItem.Tag = CStr(DR("JoMemo"))
        Loop
        lstJournal.EndUpdate()

        DR.Close()
        DR = Nothing
        CloseDB()
    End Sub

    Private Sub lstJournal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstJournal.SelectedIndexChanged
        If lstJournal.SelectedItems.Count = 1 Then
            txtMemo.Text = CStr(lstJournal.SelectedItems(0).Tag)
        Else
            txtMemo.Text = ""
        End If
    End Sub
#End Region

End Class

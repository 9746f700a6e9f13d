' Searches several record tables for a typed substring and lists every match in one rich list
' view. Loading sets captions from the language string arrays, restores the search scope and type
' choices from the preference INI file, and configures the columns. It must run before any search,
' because it assigns the image list that every search method indexes into. btnFind_Click, also
' reached by pressing Enter in the text box, clears the list and calls the per-table searches in a
' fixed order while stepping the main progress bar. Each search runs a parameterized LIKE query
' through the non-local sqlCmd and DR variables, so it closes its reader before the next search
' reuses them, and each match becomes one row keyed by a two-letter type prefix.
Imports RicherComponents.Controls.RichListViewNS

Partial Public Class cfrmSearch
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Must be called before the first search, since the search methods look up icon indexes in the
    ''' ImageList assigned here.
    ''' </summary>
    Public Sub Loading()
        Me.RListview1.ImageList = frmIcons.imgForList
        Me.chkAction.Text = strLng_General(5)
        Me.chkProject.Text = strLng_General(6)
        Me.chkContact.Text = strLng_General(9)
        Me.chkNote.Text = strLng_General(10)
        Me.chkCMemo.Text = strLng_General(13)
        Me.chkJournal.Text = strLng_General(8)
        Me.chkSMaybe.Text = strLng_General(12)
        Me.chkInbox.Text = strLng_General(11)
        Me.rdoAll.Text = strLng_General(62)
        Me.rdoSelected.Text = strLng_General(63)
        Me.Label1.Text = strLng_Message(45)
        Me.btnFind.Text = strLng_Btn(5)
        Me.btnClear.Text = strLng_Btn(1)

        ' The SearchSet value is nine comma-separated flags. Index 0 picks All versus Selected,
        ' and indexes 1 to 8 map to Action, Project, Contact, Note, CMemo, Journal, SMaybe and
        ' Inbox, in that order. With the default "1,1,0,1,1,1,0,0,0", All is chosen and Action,
        ' Contact, Note and CMemo are ticked. A stored value with fewer than nine entries makes
        ' the indexing below throw.
        Dim SearchBoolList() As String = Split(modINIFile.GetIniFileString("STATUS", "SearchSet", "1,1,0,1,1,1,0,0,0", p_PrefFile), ",")

        ' Column 0 holds the row key, column 1 the title with its type icon, column 2 a lock icon,
        ' column 3 a date and column 4 the type name. Column 2's header shows the LockOn image
        ' instead of text, and it sorts by text, so it sorts by its empty strings.
        Me.RListview1.Columns(1).Text = strLng_Action(1)
        Me.RListview1.Columns(2).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("LockOn")
        Me.RListview1.Columns(2).SortType = RicherComponents.Controls.RLVCommon.SortTypes.Text
        Me.RListview1.Columns(2).ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.RListview1.Columns(3).Text = strLng_Action(10)
        Me.RListview1.Columns(4).Text = strLng_General(21)

        If SearchBoolList(0) = 1 Then
            Me.rdoAll.Checked = True
        Else
            Me.rdoSelected.Checked = True
        End If
        ' CInt turns "0" into 0, which becomes False when assigned to Checked, and any other
        ' number becomes True.
        chkAction.Checked = CInt(SearchBoolList(1))
        chkProject.Checked = CInt(SearchBoolList(2))
        chkContact.Checked = CInt(SearchBoolList(3))
        chkNote.Checked = CInt(SearchBoolList(4))
        chkCMemo.Checked = CInt(SearchBoolList(5))
        chkJournal.Checked = CInt(SearchBoolList(6))
        chkSMaybe.Checked = CInt(SearchBoolList(7))
        chkInbox.Checked = CInt(SearchBoolList(8))

    End Sub
    ''' <summary>
    ''' Selecting the whole query on click lets the next typed text replace it.
    ''' </summary>
    Private Sub txtFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.Click
        txtFind.SelectionStart = 0
        txtFind.SelectionLength = Len(txtFind.Text)
    End Sub
    Private Sub txtFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFind.KeyPress
        Select Case e.KeyChar
            ' Enter runs the search, then reselects the query, so the user can type a new term
            ' straight away.
            Case ChrW(Keys.Enter)
                btnFind_Click(sender, e)
                txtFind_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Empties both the query box and the result list, then returns focus so a new term can be
    ''' typed.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtFind.Text = ""
        Me.RListview1.Items.Clear()
        txtFind.Focus()
    End Sub
    ''' <summary>
    ''' Both radio buttons share this handler. tblSearchItem is disabled while All is chosen,
    ''' because btnFind_Click then ignores the type checkboxes.
    ''' </summary>
    Private Sub rdo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSelected.CheckedChanged, rdoAll.CheckedChanged
        If rdoAll.Checked = True Then
            Me.tblSearchItem.Enabled = False
        Else
            Me.tblSearchItem.Enabled = True
        End If
    End Sub
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim strFind As String

        ' A blank or whitespace-only query returns at once and leaves the previous results in the
        ' list. Otherwise the trimmed text is used, so "  plan " searches for "plan".
        If txtFind.Text.Trim = "" Then Exit Sub
        strFind = txtFind.Text.Trim

        ' Results from all tables go into one list, so it is cleared once here, not by each search
        ' method.
        Me.RListview1.Items.Clear()

        ' The progress values are eighths of 100 rounded (12, 25, 38, ...). Each is set before its
        ' search runs, so the bar already reads 100 while SearchSM is still running.
        If rdoAll.Checked = True Then
            'Next Action
            SetMainProgress(12)
            SearchAction(strFind)
            SetMainProgress(25)
            SearchProject(strFind)
            SetMainProgress(38)
            SearchContact(strFind)
            SetMainProgress(50)
            SearchNote(strFind)
            SetMainProgress(62)
            SearchCMemo(strFind)
            SetMainProgress(75)
            SearchJournal(strFind)
            SetMainProgress(88)
            SearchInbox(strFind)
            SetMainProgress(100)
            SearchSM(strFind)
        Else

            ' In Selected mode the bar still advances past unticked types, so it always ends at
            ' 100.
            SetMainProgress(12)
            If chkAction.Checked = True Then SearchAction(strFind)
            SetMainProgress(25)
            If chkProject.Checked = True Then SearchProject(strFind)
            SetMainProgress(38)
            If chkContact.Checked = True Then SearchContact(strFind)
            SetMainProgress(50)
            If chkNote.Checked = True Then SearchNote(strFind)
            SetMainProgress(62)
            If chkCMemo.Checked = True Then SearchCMemo(strFind)
            SetMainProgress(75)
            If chkJournal.Checked = True Then SearchJournal(strFind)
            SetMainProgress(88)
            If chkInbox.Checked = True Then SearchInbox(strFind)
            SetMainProgress(100)
            If chkSMaybe.Checked = True Then SearchSM(strFind)
        End If
    End Sub

    ''' <summary>
    ''' The WHERE clause joins title, memo and NaWFTitle with &amp; and tests the joined text. A
    ''' match can therefore span two fields: a title ending "ab" followed by a memo starting "c"
    ''' matches "abc". The search text is bound as a parameter and wrapped in % wildcards inside the
    ''' SQL. Rows come newest due date first.
    ''' </summary>
    Private Sub SearchAction(ByVal strFind As String)
        Dim sqlString As String = ""
        Dim NRItem As RLVItem

        sqlString = "SELECT * "
        sqlString += "FROM ActionTable"
        sqlString += " WHERE NaTitle & NaMemo & NaWFTitle like '%'+?+'%'"
        sqlString += " ORDER BY NaDueDate DESC"

        sqlCmd = New Data.OleDb.OleDbCommand(sqlString, dbCon)
        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFind
        DR = sqlCmd.ExecuteReader
        Try
            Do While DR.Read = True
                ' When private items are hidden, an action is skipped if its own flag is set. A
                ' nonzero NaPrjLinkNo also makes it inherit the privacy of its linked project,
                ' looked up with GetPrjPrivateByPrjNo.
                If p_HidePrivateCurrent = True And DR("NaPrivateChk") = True Then Continue Do
                If p_HidePrivateCurrent = True And DR("NaPrjLinkNo") <> 0 Then
                    If cMyMethod.GetData.GetPrjPrivateByPrjNo(CInt(DR("NaPrjLinkNo"))) = True Then Continue Do
                End If

                ' The first column holds the prefix plus the record number, for example "NA42" for
                ' NaNo 42, so callers can tell the table and record of a row from its text.
                NRItem = Me.RListview1.Items.Add("NA" & DR("NaNo").ToString)
                ' NaContext equal to 12 gets the Tel icons and a plain title. Timed actions get
                ' their formatted start time in front of the title. In each branch the R icon
                ' variant marks NaRepChk rows.
                If DR("NaContext") = 12 Then
                    NRItem.SubItems.Add(DR("NaTitle"))
                    If DR("NaRepChk") = True Then
                        NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("TelR")
                    Else
                        NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("Tel")
                    End If
                ElseIf DR("NaTimedChk") = True Then
                    NRItem.SubItems.Add(cMyMethod.Change.TimeStrToTimeStrByFormat(CStr(DR("NaStartTime"))) & " " & DR("NaTitle"))
                    If DR("NaRepChk") = True Then
                        NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("ActionTR")
                    Else
                        NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("ActionT")
                    End If
                Else
                    NRItem.SubItems.Add(DR("NaTitle"))
                    If DR("NaRepChk") = True Then
                        NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("ActionR")
                    Else
                        NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("Action")
                    End If
                End If

                ' SubItems are positional, so they must be added in column order: title (1), lock
                ' placeholder (2), date (3), type name (4). The blank text at index 2 holds the
                ' lock icon.
                NRItem.SubItems.Add("")

                If DR("NaPrivateChk") = True Then
                    NRItem.SubItems(2).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("LockOn")
                    NRItem.SubItems(2).ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
                End If

                ' The date column shows NaDueDate, converted from the YYYYMMDD database form to
                ' the system date format.
                NRItem.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("NaDueDate").ToString, pf_nDateType.YYYYMMDD))
                NRItem.SubItems.Add(strLng_General(5))   'NextAction 
            Loop
        Finally
            DR.Close()
            DR = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Projects are checked only against their own private flag. They are ordered by start date,
    ''' newest first, and that date fills column 3.
    ''' </summary>
    Private Sub SearchProject(ByVal strFind As String)
        Dim sqlString As String = ""
        Dim NRItem As RLVItem

        sqlString = "SELECT * "
        sqlString += "FROM ProjectTable"
        sqlString += " WHERE PrTitle & PrMemo & PrOutcome like '%'+?+'%'"
        sqlString += " ORDER BY PrStartDate DESC"

        sqlCmd = New Data.OleDb.OleDbCommand(sqlString, dbCon)
        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFind
        DR = sqlCmd.ExecuteReader
        Try
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("PrPrivateChk") = True Then Continue Do
                NRItem = Me.RListview1.Items.Add("PR" & DR("PrNo").ToString)
                NRItem.SubItems.Add(DR("PrTitle"))
                NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("Project")
                NRItem.SubItems.Add("")

                If DR("PrPrivateChk") = True Then
                    NRItem.SubItems(2).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("LockOn")
                    NRItem.SubItems(2).ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
                End If
                NRItem.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("PrStartDate").ToString, pf_nDateType.YYYYMMDD))
                NRItem.SubItems.Add(strLng_General(6))   'Project
            Loop
        Finally
            DR.Close()
            DR = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Contacts match on company, names, memo, the three address fields and all nine phone number
    ''' fields joined into one string. They are sorted by shown name.
    ''' </summary>
    Private Sub SearchContact(ByVal strFind As String)
        Dim sqlString As String = ""
        Dim NRItem As RLVItem

        sqlString = "SELECT * "
        sqlString += "FROM ContactTable"
        sqlString += " WHERE CoCompany & CoShownName & CoName1 & CoName2 & CoMemo & CoAddHome & CoAddCompany & CoAddOther"
        sqlString += " & CoCall1_No & CoCall2_No & CoCall3_No & CoCall4_No & CoCall5_No & CoCall6_No & CoCall7_No & CoCall8_No & CoCall9_No like '%'+?+'%'"
        sqlString += " ORDER BY CoShownName"

        sqlCmd = New Data.OleDb.OleDbCommand(sqlString, dbCon)
        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFind
        DR = sqlCmd.ExecuteReader
        Try
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("CoPrivateChk") = True Then Continue Do
                NRItem = Me.RListview1.Items.Add("CO" & DR("CoNo").ToString)
                NRItem.SubItems.Add(DR("CoShownName"))
                ' Contacts with CoPicture set get the ContPhoto icon and all others get Contact.
                ' The date column is left blank, since contacts have no date here.
                If DR("CoPicture") = False Then
                    NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("Contact")
                Else
                    NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("ContPhoto")
                End If
                NRItem.SubItems.Add("")
                If DR("CoPrivateChk") = True Then
                    NRItem.SubItems(2).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("LockOn")
                    NRItem.SubItems(2).ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
                End If
                NRItem.SubItems.Add("")
                NRItem.SubItems.Add(strLng_General(9))   'Contact
            Loop
        Finally
            DR.Close()
            DR = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Notes are titled by GetTitle applied to the memo text and are sorted by that memo text. Like
    ''' contacts, they have an empty date column.
    ''' </summary>
    Private Sub SearchNote(ByVal strFind As String)
        Dim sqlString As String = ""
        Dim NRItem As RLVItem

        sqlString = "SELECT * "
        sqlString += "FROM NoteTable"
        sqlString += " WHERE NtMemo like '%'+?+'%'"
        sqlString += " ORDER BY NtMemo"

        sqlCmd = New Data.OleDb.OleDbCommand(sqlString, dbCon)
        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFind
        DR = sqlCmd.ExecuteReader
        Try
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("NtPrivateChk") = True Then Continue Do
                NRItem = Me.RListview1.Items.Add("NT" & DR("NtNo").ToString)
                NRItem.SubItems.Add(cMyMethod.GetData.GetTitle(CStr(DR("NtMemo"))))
                NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("refNote")
                NRItem.SubItems.Add("")
                If DR("NtPrivateChk") = True Then
                    NRItem.SubItems(2).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("LockOn")
                    NRItem.SubItems(2).ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
                End If
                NRItem.SubItems.Add("")
                NRItem.SubItems.Add(strLng_General(10))   'Note
            Loop
        Finally
            DR.Close()
            DR = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Calendar memos are ordered by CmDate ascending, unlike actions and projects, which list
    ''' newest first.
    ''' </summary>
    Private Sub SearchCMemo(ByVal strFind As String)
        Dim sqlString As String = ""
        Dim NRItem As RLVItem

        sqlString = "SELECT * "
        sqlString += "FROM CalMemoTable"
        sqlString += " WHERE CmMemo like '%'+?+'%'"
        sqlString += " ORDER BY CmDate"

        sqlCmd = New Data.OleDb.OleDbCommand(sqlString, dbCon)
        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFind
        DR = sqlCmd.ExecuteReader
        Try
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("CmPrivateChk") = True Then Continue Do
                NRItem = Me.RListview1.Items.Add("CM" & DR("CmNo").ToString)
                NRItem.SubItems.Add(cMyMethod.GetData.GetTitle(CStr(DR("CmMemo"))))
                NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("CalMemo")
                NRItem.SubItems.Add("")
                If DR("CmPrivateChk") = True Then
                    NRItem.SubItems(2).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("LockOn")
                    NRItem.SubItems(2).ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
                End If
                NRItem.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("CmDate").ToString, pf_nDateType.YYYYMMDD))
                NRItem.SubItems.Add(strLng_General(13))   '13=>Calendar Memo, 8=>Journal
            Loop
        Finally
            DR.Close()
            DR = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The journal is skipped entirely while private items are hidden. Its rows are therefore never
    ''' checked for a per-row private flag and never get a lock icon.
    ''' </summary>
    Private Sub SearchJournal(ByVal strFind As String)
        Dim sqlString As String = ""
        Dim NRItem As RLVItem

        If p_HidePrivateCurrent = True Then Exit Sub

        sqlString = "SELECT * "
        sqlString += "FROM JournalTable"
        sqlString += " WHERE JoMemo like '%'+?+'%'"
        sqlString += " ORDER BY JoDate"

        sqlCmd = New Data.OleDb.OleDbCommand(sqlString, dbCon)
        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFind
        DR = sqlCmd.ExecuteReader
        Try
            Do While DR.Read = True
                ' Journal rows are keyed by "JO" plus their JoDate value instead of a record
                ' number. The & operator converts the field to text without ToString.
                NRItem = Me.RListview1.Items.Add("JO" & DR("JoDate"))
                NRItem.SubItems.Add(cMyMethod.GetData.GetTitle(CStr(DR("JoMemo"))))
                NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("Journal")
                NRItem.SubItems.Add("")
                NRItem.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("JoDate").ToString, pf_nDateType.YYYYMMDD))
                NRItem.SubItems.Add(strLng_General(8))   '13=>Calendar Memo, 8=>Journal
            Loop
        Finally
            DR.Close()
            DR = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Inbox rows are ordered by memo text, but their date column shows IbCollectDate.
    ''' </summary>
    Private Sub SearchInbox(ByVal strFind As String)
        Dim sqlString As String = ""
        Dim NRItem As RLVItem

        sqlString = "SELECT * "
        sqlString += "FROM InboxTable"
        sqlString += " WHERE IbMemo like '%'+?+'%'"
        sqlString += " ORDER BY IbMemo"

        sqlCmd = New Data.OleDb.OleDbCommand(sqlString, dbCon)
        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFind
        DR = sqlCmd.ExecuteReader
        Try
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("IbPrivateChk") = True Then Continue Do
                NRItem = Me.RListview1.Items.Add("IB" & DR("IbNo").ToString)
                NRItem.SubItems.Add(cMyMethod.GetData.GetTitle(CStr(DR("IbMemo"))))
                NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("Inbox")
                NRItem.SubItems.Add("")
                If DR("IbPrivateChk") = True Then
                    NRItem.SubItems(2).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("LockOn")
                    NRItem.SubItems(2).ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
                End If
                NRItem.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("IbCollectDate").ToString, pf_nDateType.YYYYMMDD))
                NRItem.SubItems.Add(strLng_General(11))   'Inbox
            Loop
        Finally
            DR.Close()
            DR = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Someday/maybe rows show the SMChk icon when SmRemindChk is set and SM otherwise. Their date
    ''' column shows SmCreateDate.
    ''' </summary>
    Private Sub SearchSM(ByVal strFind As String)
        Dim sqlString As String = ""
        Dim NRItem As RLVItem

        sqlString = "SELECT * "
        sqlString += "FROM SMaybeTable"
        sqlString += " WHERE SmMemo like '%'+?+'%'"
        sqlString += " ORDER BY SmMemo"

        sqlCmd = New Data.OleDb.OleDbCommand(sqlString, dbCon)
        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFind
        DR = sqlCmd.ExecuteReader
        Try
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("SmPrivateChk") = True Then Continue Do
                NRItem = Me.RListview1.Items.Add("SM" & DR("SmNo").ToString)
                NRItem.SubItems.Add(cMyMethod.GetData.GetTitle(CStr(DR("SmMemo"))))
                If DR("SmRemindChk") = True Then
                    NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("SMChk")
                Else
                    NRItem.SubItems(1).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("SM")
                End If
                NRItem.SubItems.Add("")
                If DR("SmPrivateChk") = True Then
                    NRItem.SubItems(2).ImageIndex = Me.RListview1.ImageList.Images.IndexOfKey("LockOn")
                    NRItem.SubItems(2).ImageAlignment = System.Windows.Forms.HorizontalAlignment.Center
                End If
                NRItem.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("SmCreateDate").ToString, pf_nDateType.YYYYMMDD))
                NRItem.SubItems.Add(strLng_General(12))   '13=>Calendar Memo, 12=>Someday
            Loop
        Finally
            DR.Close()
            DR = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Columns 2 to 4 have fixed widths of 21, 100 and 200, together 321. Column 1 takes the list
    ''' width minus 340, so a list 800 wide gives it 460. This handler leaves the other 19 pixels
    ''' unassigned, and column 0's width is never set here.
    ''' </summary>
    Private Sub RListview1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles RListview1.Resize
        Me.RListview1.Columns(1).Width = Me.RListview1.Width - 340
        Me.RListview1.Columns(2).Width = 21
        Me.RListview1.Columns(3).Width = 100
        Me.RListview1.Columns(4).Width = 200
    End Sub

    Private Sub RListview1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

End Class

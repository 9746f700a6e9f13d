''' <summary>
''' Confirms removing one lookup category and, on OK, either reassigns or deletes the records that
''' use it, then removes the category row itself. The constructor stores the category kind and
''' number and fills every caption from the language tables, so it runs before any click handler can
''' use those fields. btnOk_Click branches first on the radio choice and then on MyType, working on
''' ActionTable, ProjectTable, CalMemoTable, ContactTable, NoteTable or SMaybeTable through the
''' shared sqlCmd, DR and dbCon. It always ends by deleting the LookUpTable row and calling CloseDB,
''' while Cancel and the Escape key both set DialogResult.Cancel and close the form.
''' </summary>
Public Class frmPopCategory_Delete
    ''' <summary>
    ''' Kind code for the category. Only GE, AT, CO, NT and SM select item work in btnOk_Click; any
    ''' other value skips the items, but the category row is still deleted.
    ''' </summary>
    Dim MyType As String
    ''' <summary>
    ''' LkNo of the category being removed, matched against each table's category or context column
    ''' and used for the final LookUpTable delete.
    ''' </summary>
    Dim MyNo As Integer

    Public Sub New(ByVal mType As String, ByVal mTitle As String, ByVal mNo As Integer)
        'This call is required by the Windows Form Designer
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        MyType = mType
        MyNo = mNo

        ' A %s in each message template is replaced with mTitle, so the caption and the prompt
        ' both name the category being removed.
        Me.Text = Program.strLng_Message(23).Replace("%s", mTitle)
        Label1.Text = Program.strLng_Message(22).Replace("%s", mTitle)

        ' The move option names its target category: AT reads key 0003 of the Category section
        ' from the language INI file, and every other kind reads key 0000.
        If mType = "AT" Then
            rdoMove.Text = Program.strLng_Message(24).Replace("%s", modINIFile.GetIniFileString("Category", "0003", "LanguageText", Program.p_LngFile))
        Else
            rdoMove.Text = Program.strLng_Message(24).Replace("%s", modINIFile.GetIniFileString("Category", "0000", "LanguageText", Program.p_LngFile))
        End If
        rdoDelete.Text = Program.strLng_Message(25)
        btnOk.Text = Program.strLng_Btn(3)
        btnCancel.Text = Program.strLng_Btn(1)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim strSQL As String

        ' Only rdoMove is tested, so any other state of the radio buttons falls through to the
        ' delete branch.
        If rdoMove.Checked = True Then
            ' If Yes, move all items to 'Unfiled' Category
            Select Case MyType
                ' GE spans three tables, and each reader is closed before the next SELECT reuses
                ' DR.
                Case "GE"
                    'ActionTable - Move to 'Unfiled'
                    strSQL = "SELECT * FROM ActionTable "
                    strSQL = strSQL & "WHERE NaCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    DR = sqlCmd.ExecuteReader
                    While DR.Read
                        ' Each matched row is updated on its own by primary key, read from the
                        ' current reader row. For example, category 7 with actions 12 and 15
                        ' produces two UPDATEs that set NaCat to 1.
                        strSQL = "UPDATE ActionTable Set NaCat  = " & 1 & " Where NaNo =" & CInt(DR("NaNo"))
                        sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                        sqlCmd.ExecuteNonQuery()
                    End While
                    DR.Close()
                    'ProjectTable - Move to 'Unfiled'
                    strSQL = "SELECT * FROM ProjectTable "
                    strSQL = strSQL & "WHERE PrCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    DR = sqlCmd.ExecuteReader
                    While DR.Read
                        strSQL = "UPDATE ProjectTable Set PrCat  = " & 1 & " Where PrNo =" & CInt(DR("PrNo"))
                        sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                        sqlCmd.ExecuteNonQuery()
                    End While
                    DR.Close()
                    'CalMemoTable - Move to 'Unfiled'
                    strSQL = "SELECT * FROM CalMemoTable "
                    strSQL = strSQL & "WHERE CmCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    DR = sqlCmd.ExecuteReader()
                    While DR.Read
                        strSQL = "UPDATE CalMemoTable Set CmCat  = " & 1 & " Where CmNo =" & CInt(DR("CmNo"))
                        sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                        sqlCmd.ExecuteNonQuery()
                    End While
                ' The fixed target differs per kind: AT writes 11 into NaContext, CO writes 2, and
                ' NT and SM write 3, while GE writes 1.
                Case "AT"
                    strSQL = "SELECT * FROM ActionTable "
                    ' AT categories are matched on the context column NaContext, not on NaCat.
                    strSQL = strSQL & "WHERE NaContext = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    DR = sqlCmd.ExecuteReader()
                    While DR.Read
                        strSQL = "UPDATE ActionTable Set NaContext  = " & 11 & " Where NaNo =" & CInt(DR("NaNo"))
                        sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                        sqlCmd.ExecuteNonQuery()
                    End While
                Case "CO"
                    strSQL = "SELECT * FROM ContactTable "
                    strSQL = strSQL & "WHERE CoCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    DR = sqlCmd.ExecuteReader()
                    While DR.Read
                        strSQL = "UPDATE ContactTable Set CoCat  = " & 2 & " Where CoNo =" & CInt(DR("CoNo"))
                        sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                        sqlCmd.ExecuteNonQuery()
                    End While
                Case "NT"
                    strSQL = "SELECT * FROM NoteTable "
                    strSQL = strSQL & "WHERE NtCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    DR = sqlCmd.ExecuteReader()
                    While DR.Read
                        strSQL = "UPDATE NoteTable Set NtCat  = " & 3 & " Where NtNo =" & CInt(DR("NtNo"))
                        sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                        sqlCmd.ExecuteNonQuery()
                    End While
                Case "SM"
                    strSQL = "SELECT * FROM SMaybeTable "
                    strSQL = strSQL & "WHERE SmCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    DR = sqlCmd.ExecuteReader()
                    While DR.Read
                        strSQL = "UPDATE SMaybeTable Set SmCat  = " & 3 & " Where SmNo =" & CInt(DR("SmNo"))
                        sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                        sqlCmd.ExecuteNonQuery()
                    End While
            End Select
            ' Closes the reader left open by whichever case ran; GE already closed its first two
            ' readers inside its case.
            DR.Close()
            DR = Nothing
        Else
            'Delete all items
            Select Case MyType
                ' Deleting needs no per-row loop: one DELETE per table removes every row whose
                ' column equals MyNo.
                Case "GE"
                    'ActionTable
                    strSQL = "DELETE * FROM ActionTable WHERE NaCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.ExecuteNonQuery()
                    'ProjectTable
                    strSQL = "DELETE * FROM ProjectTable WHERE PrCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.ExecuteNonQuery()
                    'CalMemoTable
                    strSQL = "DELETE * FROM CalMemoTable WHERE CmCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.ExecuteNonQuery()
                Case "AT"
                    strSQL = "DELETE * FROM ActionTable WHERE NaContext = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.ExecuteNonQuery()
                Case "CO"
                    strSQL = "DELETE * FROM ContactTable WHERE CoCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.ExecuteNonQuery()
                Case "NT"
                    strSQL = "DELETE * FROM NoteTable WHERE NtCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.ExecuteNonQuery()
                Case "SM"
                    strSQL = "DELETE * FROM SMaybeTable WHERE SmCat = " & MyNo
                    sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.ExecuteNonQuery()
            End Select
        End If

        ' Delete Category
        strSQL = "DELETE * FROM LookUpTable WHERE LkNo = " & MyNo
        ' The category row is removed only after its items have been moved or deleted, so no
        ' remaining item still points at this LkNo. This step runs for both choices.
        sqlCmd = New System.Data.OleDb.OleDbCommand(strSQL, dbCon)
        sqlCmd.ExecuteNonQuery()

        ' CloseDB is called only after the last statement has run.
        CloseDB()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel leaves the database untouched and reports that through DialogResult.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ESC_Key(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 27 is Escape, which takes the same path as the Cancel button.
        If Asc(e.KeyChar) = 27 Then
            btnCancel_Click(sender, e)
        End If
    End Sub

End Class

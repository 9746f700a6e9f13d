''' <summary>
''' Holds one row of NoteTable and reads, inserts, updates and deletes it through the shared dbCon,
''' sqlCmd and DR. Both dates are kept as database text. The creation date goes through DateToDBStr,
''' and the modified stamp goes through DateTimeToDBStr as twelve-character YYYYMMDDHHMM, matching
''' the parameter sizes of 8 and 12. AddData and UpdateData expect the connection to be open
''' already, whereas DeleteDataByNo and Set_m_DataByNo open and close it around their own command.
''' Loading a note with Set_m_DataByNo and then calling UpdateData writes it back under the same
''' NtNo.
''' </summary>
Public Class cNote


    '   DataBase Info
    Private m_NtNo As Integer
    Private m_NtCreateDate As String
    Private m_NtModifiedDate As String   'YYYYMMDDHHMM

    Private m_NtCat As Integer
    Private m_NtMemo As String
    Private m_NtMemoRTF As String
    Private m_NtAttachLink As String
    Private m_NtPrivateChk As Boolean

    Public Property NtNo() As Integer
        Get
            NtNo = m_NtNo
        End Get
        Set(ByVal value As Integer)
            m_NtNo = value
        End Set
    End Property

    Public Property NtCreateDate() As Date
        Get
            NtCreateDate = DBstrToDate(m_NtCreateDate)
        End Get
        Set(ByVal value As Date)
            m_NtCreateDate = DateToDBStr(value)
        End Set
    End Property

    Public Property NtModifiedDate() As DateTime
        Get
            NtModifiedDate = DBStrToDateTime(m_NtModifiedDate)
        End Get
        Set(ByVal value As DateTime)
            m_NtModifiedDate = DateTimeToDBStr(value, False)    'YYYYMMDDHHMM
        End Set
    End Property

    Public Property NtCat() As Integer
        Get
            NtCat = m_NtCat
        End Get
        Set(ByVal value As Integer)
            m_NtCat = value
        End Set
    End Property

    Public Property NtMemo() As String
        Get
            NtMemo = m_NtMemo
        End Get
        Set(ByVal value As String)
            m_NtMemo = value
        End Set
    End Property

    Public Property NtMemoRTF() As String
        Get
            NtMemoRTF = m_NtMemoRTF
        End Get
        Set(ByVal value As String)
            m_NtMemoRTF = value
        End Set
    End Property

    Public Property NtAttachLink() As String
        Get
            NtAttachLink = m_NtAttachLink
        End Get
        Set(ByVal value As String)
            m_NtAttachLink = value
        End Set
    End Property

    Public Property NtPrivateChk() As Boolean
        Get
            NtPrivateChk = m_NtPrivateChk
        End Get
        Set(ByVal value As Boolean)
            m_NtPrivateChk = value
        End Set
    End Property


    Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)
        ' Default True takes a new number from GetNewNo("NOTE"); False inserts under the NtNo
        ' already on the object.
        If AddNewNo = True Then m_NtNo = GetNewNo("NOTE")

        Dim sql As String
        sql = " INSERT  INTO  NoteTable  VALUES  (NtNo, NtCreateDate, NtModifiedDate, NtMemo, NtMemoRTF, NtCat, NtAttachLink, NtPrivateChk)"

        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
        ' Parameters are bound by position, so the Adds follow the VALUES list. In that list NtCat
        ' comes after the two memo columns, not in field declaration order, and moving any Add
        ' would shift values into the wrong columns.
        sqlCmd.Parameters.Add("NtNo", OleDb.OleDbType.Integer).Value = m_NtNo
        sqlCmd.Parameters.Add("NtCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_NtCreateDate
        sqlCmd.Parameters.Add("NtModifiedDate", OleDb.OleDbType.VarWChar, 12).Value = m_NtModifiedDate
        sqlCmd.Parameters.Add("NtMemo", OleDb.OleDbType.VarWChar).Value = m_NtMemo
        sqlCmd.Parameters.Add("NtMemoRTF", OleDb.OleDbType.VarWChar).Value = m_NtMemoRTF
        sqlCmd.Parameters.Add("NtCat", OleDb.OleDbType.Integer).Value = m_NtCat
        sqlCmd.Parameters.Add("NtAttachLink", OleDb.OleDbType.VarWChar).Value = m_NtAttachLink
        sqlCmd.Parameters.Add("NtPrivateChk", OleDb.OleDbType.Boolean).Value = m_NtPrivateChk

        sqlCmd.ExecuteNonQuery()

    End Sub

    Public Sub UpdateData()

        Dim sql As String
        ' NtNo is concatenated into the WHERE clause, so the seven ? markers are bound in Add
        ' order. NtCreateDate is rewritten too, so whatever creation date the object holds
        ' replaces the stored one.
        sql = "UPDATE NoteTable Set NtCreateDate = ?, NtModifiedDate  = ?, NtMemo = ?, NtMemoRTF = ?, NtCat = ?, NtAttachLink = ?, NtPrivateChk = ? Where NtNo =" & m_NtNo

        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
        sqlCmd.Parameters.Add("NtCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_NtCreateDate
        sqlCmd.Parameters.Add("NtModifiedDate", OleDb.OleDbType.VarWChar, 12).Value = m_NtModifiedDate
        sqlCmd.Parameters.Add("NtMemo", OleDb.OleDbType.VarWChar).Value = m_NtMemo
        sqlCmd.Parameters.Add("NtMemoRTF", OleDb.OleDbType.VarWChar).Value = m_NtMemoRTF
        sqlCmd.Parameters.Add("NtCat", OleDb.OleDbType.Integer).Value = m_NtCat
        sqlCmd.Parameters.Add("NtAttachLink", OleDb.OleDbType.VarWChar).Value = m_NtAttachLink
        sqlCmd.Parameters.Add("NtPrivateChk", OleDb.OleDbType.Boolean).Value = m_NtPrivateChk

        sqlCmd.ExecuteNonQuery()

    End Sub

    Public Sub DeleteDataByNo(ByVal DelNo As Integer)
        Dim sql As String

        sql = "DELETE * FROM NoteTable WHERE NtNo = " & DelNo
        ' Opens and closes its own connection; a number with no matching row deletes nothing and
        ' raises no error.
        OpenDB()
        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)

        sqlCmd.ExecuteNonQuery()
        CloseDB()

    End Sub

    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
        ' NtNo is set before the query, so when no row matches, the object carries the new number
        ' with its old field values.
        m_NtNo = MyNo
        OpenDB()

        Dim sql As String
        sql = "SELECT * FROM NoteTable "
        sql = sql & "WHERE NtNo = " & m_NtNo
        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
        DR = sqlCmd.ExecuteReader()

        If DR.Read Then

            ' Values are assigned without ToString, so a NULL in any of these columns, text ones
            ' included, fails the conversion instead of loading as an empty string.
            m_NtCreateDate = DR("NtCreateDate")
            m_NtModifiedDate = DR("NtModifiedDate")

            m_NtCat = DR("NtCat")

            m_NtMemo = DR("NtMemo")
            m_NtMemoRTF = DR("NtMemoRTF")
            m_NtAttachLink = DR("NtAttachLink")
            m_NtPrivateChk = DR("NtPrivateChk")

        End If
        DR.Close()
        DR = Nothing
        CloseDB()

    End Sub

End Class

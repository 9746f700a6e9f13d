''' <summary>
''' Holds one row of SMaybeTable in private fields and moves it to and from the database through
''' OleDb commands. Both date values are kept as strings and converted to and from Date only when
''' their properties are read or written. Set_m_DataByNo fills the fields from the row with a given
''' number, and AddData and UpdateData write the fields back. DeleteDataByNo removes a row by number
''' without touching the fields. Every method works through the shared dbCon, sqlCmd and DR rather
''' than its own objects.
''' </summary>
Public Class cSMaybe


#Region " *****   Data Field   ***** "

    ''' <summary>
    ''' Key of the row, used as the WHERE value by UpdateData and as the inserted key by AddData.
    ''' </summary>
    Private m_SmNo As Integer
    ''' <summary>
    ''' Kept in the string form that cMyMethod.Change produces, so it can be bound directly as an
    ''' 8-character text parameter.
    ''' </summary>
    Private m_SmCreateDate As String
    Private m_SmCat As Integer
    Private m_SmMemo As String
    Private m_SmMemoRTF As String
    Private m_SmRemindChk As Boolean
    Private m_SmRemindDate As String
    Private m_SmAttachLink As String
    Private m_SmPrivateChk As Boolean


#End Region



#Region " *****   Property   ***** "

    Public Overridable Property SmNo() As Integer
        Get
            Return m_SmNo
        End Get
        Set(ByVal value As Integer)
            m_SmNo = value
        End Set
    End Property

    ''' <summary>
    ''' Converts on every get and set, so the stored string is the only copy of the date.
    ''' </summary>
    Public Overridable Property SmCreateDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(m_SmCreateDate)
        End Get
        Set(ByVal value As Date)
            m_SmCreateDate = cMyMethod.Change.DateToDBStr(value)
        End Set
    End Property

    Public Overridable Property SmCat() As Integer
        Get
            Return m_SmCat
        End Get
        Set(ByVal value As Integer)
            m_SmCat = value
        End Set
    End Property

    Public Overridable Property SmMemo() As String
        Get
            Return m_SmMemo
        End Get
        Set(ByVal value As String)
            m_SmMemo = value
        End Set
    End Property

    Public Overridable Property SmMemoRTF() As String
        Get
            Return m_SmMemoRTF
        End Get
        Set(ByVal value As String)
            m_SmMemoRTF = value
        End Set
    End Property

    Public Overridable Property SmRemindChk() As Boolean
        Get
            Return m_SmRemindChk
        End Get
        Set(ByVal value As Boolean)
            m_SmRemindChk = value
        End Set
    End Property

    ''' <summary>
    ''' Converts the same way as SmCreateDate and is bound with the same 8-character text parameter.
    ''' </summary>
    Public Overridable Property SmRemindDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(m_SmRemindDate)
        End Get
        Set(ByVal value As Date)
            m_SmRemindDate = cMyMethod.Change.DateToDBStr(value)
        End Set
    End Property

    Public Overridable Property SmAttachLink() As String
        Get
            Return m_SmAttachLink
        End Get
        Set(ByVal value As String)
            m_SmAttachLink = value
        End Set
    End Property

    Public Overridable Property SmPrivateChk() As Boolean
        Get
            Return m_SmPrivateChk
        End Get
        Set(ByVal value As Boolean)
            m_SmPrivateChk = value
        End Set
    End Property

#End Region


#Region "Public Sub/Function AddData,UpdateData,Set_m_DataByNo,DeleteDataByNo"
    ''' <summary>
    ''' Inserts the current field values as a new row. With AddNewNo False, the caller must already
    ''' have set SmNo.
    ''' </summary>
    Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)
        ' Replaces any SmNo set earlier with a number drawn for the "SM" series.
        If AddNewNo Then m_SmNo = cMyMethod.GetData.GetNewNo("SM")
        Dim SqlState As String
        SqlState = " INSERT  INTO  SMaybeTable  " & _
                   "VALUES  (SmNo, SmCreateDate, SmCat, SmMemo, SmMemoRTF, SmRemindChk, SmRemindDate, SmAttachLink, SmPrivateChk)"
        ' No OpenDB call here, so dbCon must already be open when AddData runs.
        sqlCmd = New System.Data.OleDb.OleDbCommand(SqlState, dbCon)
        ' OleDb binds parameters by position, so this Add order must match the column order of the
        ' statement.
        sqlCmd.Parameters.Add("SmNo", OleDb.OleDbType.Integer).Value = m_SmNo
        sqlCmd.Parameters.Add("SmCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_SmCreateDate
        sqlCmd.Parameters.Add("SmCat", OleDb.OleDbType.Integer).Value = m_SmCat
        sqlCmd.Parameters.Add("SmMemo", OleDb.OleDbType.VarWChar).Value = m_SmMemo
        sqlCmd.Parameters.Add("SmMemoRTF", OleDb.OleDbType.VarWChar).Value = m_SmMemoRTF
        sqlCmd.Parameters.Add("SmRemindChk", OleDb.OleDbType.Boolean).Value = m_SmRemindChk
        sqlCmd.Parameters.Add("SmRemindDate", OleDb.OleDbType.VarWChar, 8).Value = m_SmRemindDate
        sqlCmd.Parameters.Add("SmAttachLink", OleDb.OleDbType.VarWChar).Value = m_SmAttachLink
        sqlCmd.Parameters.Add("SmPrivateChk", OleDb.OleDbType.Boolean).Value = m_SmPrivateChk
        sqlCmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Writes all fields except the key over the row whose SmNo equals m_SmNo. Like AddData, it
    ''' expects dbCon to be open already.
    ''' </summary>
    Public Sub UpdateData()
        Dim SqlState As String
        SqlState = "UPDATE SMaybeTable " & _
            "SET SmCreateDate = ?, SmCat = ?, SmMemo = ?, SmMemoRTF = ?, SmRemindChk = ?, SmRemindDate = ?, SmAttachLink = ?, SmPrivateChk = ? " & _
            "Where SmNo = ?"
        sqlCmd = New System.Data.OleDb.OleDbCommand(SqlState, dbCon)
        sqlCmd.Parameters.Add("SmCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_SmCreateDate
        sqlCmd.Parameters.Add("SmCat", OleDb.OleDbType.Integer).Value = m_SmCat
        sqlCmd.Parameters.Add("SmMemo", OleDb.OleDbType.VarWChar).Value = m_SmMemo
        sqlCmd.Parameters.Add("SmMemoRTF", OleDb.OleDbType.VarWChar).Value = m_SmMemoRTF
        sqlCmd.Parameters.Add("SmRemindChk", OleDb.OleDbType.Boolean).Value = m_SmRemindChk
        sqlCmd.Parameters.Add("SmRemindDate", OleDb.OleDbType.VarWChar, 8).Value = m_SmRemindDate
        sqlCmd.Parameters.Add("SmAttachLink", OleDb.OleDbType.VarWChar).Value = m_SmAttachLink
        sqlCmd.Parameters.Add("SmPrivateChk", OleDb.OleDbType.Boolean).Value = m_SmPrivateChk
        ' Added last because the WHERE placeholder is the final "?" and OleDb fills placeholders
        ' in order.
        sqlCmd.Parameters.Add("SmNo", OleDb.OleDbType.Integer).Value = m_SmNo
        sqlCmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Deletes by the given number, not by m_SmNo, so the object's own fields stay as they were.
    ''' </summary>
    Public Sub DeleteDataByNo(ByVal DelNo As Integer)

        Dim SqlState As String
        SqlState = "DELETE * FROM SMaybeTable " & _
                   "WHERE SmNo = ?"
        ' Opens and closes the connection itself, unlike AddData and UpdateData.
        OpenDB()
        sqlCmd = New System.Data.OleDb.OleDbCommand(SqlState, dbCon)
        sqlCmd.Parameters.Add("SmNo", OleDb.OleDbType.Integer).Value = DelNo
        sqlCmd.ExecuteNonQuery()
        CloseDB()

    End Sub

    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
        ' Assigned before the query, so SmNo holds MyNo even when no row is found.
        m_SmNo = MyNo
        Dim SqlState As String
        OpenDB()
        Try
            SqlState = "SELECT * FROM SMaybeTable "
            SqlState = SqlState & "WHERE SmNo = ?"
            sqlCmd = New System.Data.OleDb.OleDbCommand(SqlState, dbCon)
            sqlCmd.Parameters.Add("SmNo", OleDb.OleDbType.Integer).Value = m_SmNo
            DR = sqlCmd.ExecuteReader
            ' Only the first matching row is read.
            If DR.Read() Then
                m_SmCreateDate = CStr(DR("SmCreateDate"))
                m_SmCat = CInt(DR("SmCat"))
                m_SmMemo = CStr(DR("SmMemo"))
                m_SmMemoRTF = CStr(DR("SmMemoRTF"))
                m_SmRemindChk = CBool(DR("SmRemindChk"))
                m_SmRemindDate = CStr(DR("SmRemindDate"))
                m_SmAttachLink = CStr(DR("SmAttachLink"))
                m_SmPrivateChk = CBool(DR("SmPrivateChk"))
            Else
                ' On a miss, an error message is shown and every field except SmNo keeps its
                ' earlier value.
                MsgError(strLng_Message(46))
            End If
        Finally
            ' Runs even if a cast above throws, so the reader is closed and the connection
            ' released before the exception leaves.
            If DR IsNot Nothing Then DR.Close()
            DR = Nothing
            CloseDB()
        End Try
    End Sub
#End Region


End Class

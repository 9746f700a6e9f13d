''' <summary>
''' Holds one row of InboxTable in memory and moves it to and from the database. The collect date
''' stays in the field as database text and becomes a Date only through the property, so AddData and
''' UpdateData write that text unchanged. AddData and UpdateData use the shared dbCon without
''' opening it, so the caller must open the connection first. DeleteDataByNo and Set_m_DataByNo open
''' and close it themselves. After Set_m_DataByNo fills the fields from a row, the properties can be
''' edited and UpdateData writes them back under the same IbNo.
''' </summary>
Public Class cInbox


    '   DataBase Info
    Private m_IbNo As Integer
    ''' <summary>
    ''' Kept in the table's text form; the IbCollectDate property converts it through DBstrToDate
    ''' and DateToDBStr on every get and set.
    ''' </summary>
    Private m_IbCollectDate As String

    Private m_IbMemo As String
    Private m_IbMemoRTF As String
    Private m_IbAttachLink As String
    Private m_IbPrivateChk As Boolean

    Public Property IbNo() As Integer
        Get
            IbNo = m_IbNo
        End Get
        Set(ByVal value As Integer)
            m_IbNo = value
        End Set
    End Property

    Public Property IbCollectDate() As Date
        Get
            IbCollectDate = DBstrToDate(m_IbCollectDate)
        End Get
        Set(ByVal value As Date)
            m_IbCollectDate = DateToDBStr(value)
        End Set
    End Property

    Public Property IbMemo() As String
        Get
            IbMemo = m_IbMemo
        End Get
        Set(ByVal value As String)
            m_IbMemo = value
        End Set
    End Property

    Public Property IbMemoRTF() As String
        Get
            IbMemoRTF = m_IbMemoRTF
        End Get
        Set(ByVal value As String)
            m_IbMemoRTF = value
        End Set
    End Property

    Public Property IbAttachLink() As String
        Get
            IbAttachLink = m_IbAttachLink
        End Get
        Set(ByVal value As String)
            m_IbAttachLink = value
        End Set
    End Property

    Public Property IbPrivateChk() As Boolean
        Get
            IbPrivateChk = m_IbPrivateChk
        End Get
        Set(ByVal value As Boolean)
            m_IbPrivateChk = value
        End Set
    End Property


    Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)
        ' With the default True a fresh number comes from GetNewNo("INBOX"); passing False inserts
        ' under the IbNo already set on the object.
        If AddNewNo = True Then m_IbNo = GetNewNo("INBOX")

        Dim sql As String
        sql = " INSERT  INTO  InboxTable  VALUES  (IbNo, IbCollectDate, IbMemo, IbMemoRTF, IbAttachLink, IbPrivateChk)"

        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
        ' OleDb binds parameters by position, not by name, so these Add calls must stay in the
        ' same order as the names in the VALUES list.
        sqlCmd.Parameters.Add("IbNo", OleDb.OleDbType.Integer).Value = m_IbNo
        sqlCmd.Parameters.Add("IbCollectDate", OleDb.OleDbType.VarWChar, 8).Value = m_IbCollectDate
        sqlCmd.Parameters.Add("IbMemo", OleDb.OleDbType.VarWChar).Value = m_IbMemo
        sqlCmd.Parameters.Add("IbMemoRTF", OleDb.OleDbType.VarWChar).Value = m_IbMemoRTF
        sqlCmd.Parameters.Add("IbAttachLink", OleDb.OleDbType.VarWChar).Value = m_IbAttachLink
        sqlCmd.Parameters.Add("IbPrivateChk", OleDb.OleDbType.Boolean).Value = m_IbPrivateChk

        sqlCmd.ExecuteNonQuery()

    End Sub

    Public Sub UpdateData()

        Dim sql As String
        ' IbNo is appended as literal text rather than bound, so only the five ? markers take
        ' parameters, in the order of the Add calls below. If no row has that number, nothing
        ' changes and no error is raised.
        sql = "UPDATE InboxTable Set IbCollectDate = ?, IbMemo  = ?, IbMemoRTF = ?, IbAttachLink = ?, IbPrivateChk = ? Where IbNo =" & m_IbNo

        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
        sqlCmd.Parameters.Add("IbCollectDate", OleDb.OleDbType.VarWChar, 8).Value = m_IbCollectDate
        sqlCmd.Parameters.Add("IbMemo", OleDb.OleDbType.VarWChar).Value = m_IbMemo
        sqlCmd.Parameters.Add("IbMemoRTF", OleDb.OleDbType.VarWChar).Value = m_IbMemoRTF
        sqlCmd.Parameters.Add("IbAttachLink", OleDb.OleDbType.VarWChar).Value = m_IbAttachLink
        sqlCmd.Parameters.Add("IbPrivateChk", OleDb.OleDbType.Boolean).Value = m_IbPrivateChk

        sqlCmd.ExecuteNonQuery()

    End Sub

    Public Sub DeleteDataByNo(ByVal DelNo As Integer)
        Dim sql As String

        'InboxTableからDelNoと一致するレコードを削除するSQL
        sql = "DELETE * FROM InboxTable WHERE IbNo = " & DelNo
        OpenDB()
        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)

        sqlCmd.ExecuteNonQuery()
        CloseDB()

    End Sub

    ''' <summary>
    ''' IbNo is set before the query, so if no row matches, the object has the new number but keeps
    ''' its old field values. A NULL memo, RTF or attachment column loads as an empty string; a NULL
    ''' date or check column fails when assigned to these fields.
    ''' </summary>
    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
        m_IbNo = MyNo
        OpenDB()

        Dim sql As String
        sql = "SELECT * FROM InboxTable "
        sql = sql & "WHERE IbNo = " & m_IbNo
        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
        DR = sqlCmd.ExecuteReader()

        ' Only the first row returned is read; the reader and connection are closed whether or not
        ' a row was found.
        If DR.Read Then
            m_IbCollectDate = DR("IbCollectDate")

            m_IbMemo = DR("IbMemo").ToString()
            m_IbMemoRTF = DR("IbMemoRTF").ToString()
            m_IbAttachLink = DR("IbAttachLink").ToString()
            m_IbPrivateChk = DR("IbPrivateChk")

        End If
        DR.Close()
        DR = Nothing
        CloseDB()

    End Sub

End Class

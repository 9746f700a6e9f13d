' Holds one row of SMaybeTable in private fields and moves it to and from the database through
' OleDb commands built on the shared connection dbCon, command sqlCmd and reader DR. The two date
' fields are kept as database strings and converted by DBstrToDate and DateToDBStr only when the
' Date properties are read or written. Set_m_DataByNo and DeleteDataByNo open and close the
' connection themselves. AddData and UpdateData use dbCon as they find it, so the caller must open
' it before those two calls and close it afterwards.
Imports System.Data.OleDb

Public Class cSMaybe
    Private m_SmNo As Integer
    ''' <summary>
    ''' Kept in the string form written by DateToDBStr, which is also the form sent to the database
    ''' as an 8-character VarWChar parameter; m_SmRemindDate works the same way.
    ''' </summary>
    Private m_SmCreateDate As String
    Private m_SmCat As Integer
    Private m_SmMemo As String
    Private m_SmMemoRTF As String
    Private m_SmRemindChk As Boolean
    Private m_SmRemindDate As String
    Private m_SmAttachLink As String
    Private m_SmPrivateChk As Boolean

    Public Property SmNo As Integer
        Get
            Return m_SmNo
        End Get
        Set(value As Integer)
            m_SmNo = value
        End Set
    End Property
    ''' <summary>
    ''' Converts on every access, so the getter returns a Date rebuilt from m_SmCreateDate each time
    ''' rather than a stored Date value.
    ''' </summary>
    Public Property SmCreateDate As Date
        Get
            Return DBstrToDate(m_SmCreateDate)
        End Get
        Set(value As Date)
            m_SmCreateDate = DateToDBStr(value)
        End Set
    End Property
    Public Property SmCat As Integer
        Get
            Return m_SmCat
        End Get
        Set(value As Integer)
            m_SmCat = value
        End Set
    End Property
    Public Property SmMemo As String
        Get
            Return m_SmMemo
        End Get
        Set(value As String)
            m_SmMemo = value
        End Set
    End Property
    Public Property SmMemoRTF As String
        Get
            Return m_SmMemoRTF
        End Get
        Set(value As String)
            m_SmMemoRTF = value
        End Set
    End Property
    Public Property SmRemindChk As Boolean
        Get
            Return m_SmRemindChk
        End Get
        Set(value As Boolean)
            m_SmRemindChk = value
        End Set
    End Property
    Public Property SmRemindDate As Date
        Get
            Return DBstrToDate(m_SmRemindDate)
        End Get
        Set(value As Date)
            m_SmRemindDate = DateToDBStr(value)
        End Set
    End Property
    Public Property SmAttachLink As String
        Get
            Return m_SmAttachLink
        End Get
        Set(value As String)
            m_SmAttachLink = value
        End Set
    End Property
    Public Property SmPrivateChk As Boolean
        Get
            Return m_SmPrivateChk
        End Get
        Set(value As Boolean)
            m_SmPrivateChk = value
        End Set
    End Property

    '=====================================================================
    ' 변수에 설정된 값을 테이블에 추가한다.
    Public Sub AddData(Optional AddNewNo As Boolean = True)
        ' With AddNewNo False the current m_SmNo is inserted unchanged, so the caller must have
        ' set SmNo first; otherwise GetNewNo supplies the number for the "SM" key.
        If AddNewNo Then
            m_SmNo = GetNewNo("SM")
        End If
        Dim sqlstr As String
        sqlstr = " INSERT  INTO  SMaybeTable  VALUES  (SmNo, SmCreateDate, SmCat, SmMemo, SmMemoRTF, SmRemindChk, SmRemindDate, SmAttachLink, SmPrivateChk)"

        sqlCmd = New OleDbCommand(sqlstr, dbCon)

        ' OleDb binds parameters by position, not by name, so these Add calls must stay in the
        ' same order as the columns of the statement.
        sqlCmd.Parameters.Add("SmNo", OleDbType.Integer).Value = m_SmNo
        sqlCmd.Parameters.Add("SmCreateDate", OleDbType.VarWChar, 8).Value = m_SmCreateDate
        sqlCmd.Parameters.Add("SmCat", OleDbType.Integer).Value = m_SmCat
        sqlCmd.Parameters.Add("SmMemo", OleDbType.VarWChar).Value = m_SmMemo
        sqlCmd.Parameters.Add("SmMemoRTF", OleDbType.VarWChar).Value = m_SmMemoRTF
        sqlCmd.Parameters.Add("SmRemindChk", OleDbType.Boolean).Value = m_SmRemindChk
        sqlCmd.Parameters.Add("SmRemindDate", OleDbType.VarWChar, 8).Value = m_SmRemindDate
        sqlCmd.Parameters.Add("SmAttachLink", OleDbType.VarWChar).Value = m_SmAttachLink
        sqlCmd.Parameters.Add("SmPrivateChk", OleDbType.Boolean).Value = m_SmPrivateChk

        sqlCmd.ExecuteNonQuery()
    End Sub

    '=====================================================================
    ' 번호에 해당하는 데이터를 테이블에서 수정한다.
    Public Sub UpdateData()
        Dim sqlstr As String
        ' Only the key is joined into the text; every other value goes through the positional ?
        ' markers, which the Add calls below fill in the same order.
        sqlstr = "UPDATE SMaybeTable SET SmCreateDate = ?, SmCat = ?, SmMemo = ?, SmMemoRTF = ?, SmRemindChk = ?, SmRemindDate = ?, SmAttachLink = ?, SmPrivateChk = ? Where SmNo =" & m_SmNo

        sqlCmd = New OleDbCommand(sqlstr, dbCon)

        sqlCmd.Parameters.Add("SmCreateDate", OleDbType.VarWChar, 8).Value = m_SmCreateDate
        sqlCmd.Parameters.Add("SmCat", OleDbType.Integer).Value = m_SmCat
        sqlCmd.Parameters.Add("SmMemo", OleDbType.VarWChar).Value = m_SmMemo
        sqlCmd.Parameters.Add("SmMemoRTF", OleDbType.VarWChar).Value = m_SmMemoRTF
        sqlCmd.Parameters.Add("SmRemindChk", OleDbType.Boolean).Value = m_SmRemindChk
        sqlCmd.Parameters.Add("SmRemindDate", OleDbType.VarWChar, 8).Value = m_SmRemindDate
        sqlCmd.Parameters.Add("SmAttachLink", OleDbType.VarWChar).Value = m_SmAttachLink
        sqlCmd.Parameters.Add("SmPrivateChk", OleDbType.Boolean).Value = m_SmPrivateChk

        ' If no row has this SmNo, the update changes nothing and raises no error.
        sqlCmd.ExecuteNonQuery()
    End Sub

    '=====================================================================
    ' 인수로 받은 번호에 해당하는 데이터를 삭제한다.
    Public Sub DeleteDataByNo(DelNo As Integer)
        Dim sqlstr As String = "DELETE * FROM SMaybeTable WHERE SmNo = " & DelNo

        ' Unlike AddData and UpdateData, this opens and closes the connection itself, so the
        ' caller needs no open connection.
        OpenDB()
        sqlCmd = New OleDbCommand(sqlstr, dbCon)
        sqlCmd.ExecuteNonQuery()
        CloseDB()
    End Sub

    '=====================================================================
    ' 인수로 받은 번호에 해당하는 데이터를 변수에 설정한다.
    Public Sub Set_m_DataByNo(MyNo As Integer)
        ' The number is stored before the query, so when no row matches, SmNo reports MyNo while
        ' the other fields keep whatever values they held before.
        m_SmNo = MyNo
        OpenDB()

        Dim sqlstr As String
        sqlstr = "SELECT * FROM SMaybeTable "
        sqlstr &= "WHERE SmNo = " & m_SmNo

        sqlCmd = New OleDbCommand(sqlstr, dbCon)

        DR = sqlCmd.ExecuteReader
        Try
            If DR.Read Then
                ' CStr and CBool throw on a DBNull column, so each of these columns must hold a
                ' value; when one does not, the Finally block still closes the reader and the
                ' connection.
                m_SmCreateDate = CStr(DR("SmCreateDate"))
                m_SmCat = CInt(DR("SmCat"))
                m_SmMemo = CStr(DR("SmMemo"))
                m_SmMemoRTF = CStr(DR("SmMemoRTF"))
                m_SmRemindChk = CBool(DR("SmRemindChk"))
                m_SmRemindDate = CStr(DR("SmRemindDate"))
                m_SmAttachLink = CStr(DR("SmAttachLink"))
                m_SmPrivateChk = CBool(DR("SmPrivateChk"))
            End If
        Finally
            ' DR is shared across the program, so it is closed and cleared here and no later code
            ' can read from this finished reader.
            DR.Close()
            DR = Nothing
            CloseDB()
        End Try

    End Sub


End Class

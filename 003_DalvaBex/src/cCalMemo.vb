''' <summary>
''' Holds one CalMemoTable row in private fields and moves it to and from the database through the
''' shared dbCon connection and sqlCmd command. The date properties take and return Date values, but
''' the fields keep the string form made by cMyMethod.Change.DateToDBStr, and the DB methods read
''' and write that string unchanged. Set_m_DataByNo fills the fields from the row whose CmNo
''' matches, and UpdateData then writes them back under m_CmNo. AddData inserts the current fields
''' as a new row. DeleteDataByNo and Set_m_DataByNo open and close the connection themselves, while
''' AddData and UpdateData expect it to be open already.
''' </summary>
Public Class cCalMemo
    Private m_CmNo As Integer
    ''' <summary>
    ''' Kept as the database string rather than a Date, so AddData, UpdateData and Set_m_DataByNo
    ''' can pass it through with no conversion.
    ''' </summary>
    Private m_CmCreateDate As String
    Private m_CmMemo As String
    Private m_CmMemoRTF As String
    Private m_CmCat As Integer
    ''' <summary>
    ''' Same string form as m_CmCreateDate. AddData and UpdateData bind it as an 8-character
    ''' VarWChar parameter.
    ''' </summary>
    Private m_CmDate As String
    Private m_CmRepChk As Boolean
    ''' <summary>
    ''' Same string form as the other date fields. CmRepEndDate converts it each time it is read or
    ''' set.
    ''' </summary>
    Private m_CmRepEndDate As String
    Private m_CmRepFNo As Integer
    Private m_CmRepType As Integer
    Private m_CmPrivateChk As Boolean
    Public Overridable Property CmNo() As Integer
        Get
            Return Me.m_CmNo
        End Get
        Set(ByVal Value As Integer)
            Me.m_CmNo = Value
        End Set
    End Property
    ''' <summary>
    ''' Each get and set goes through cMyMethod.Change, and no Date value is cached. A read right
    ''' after a set therefore returns the value as converted back from the stored string.
    ''' </summary>
    Public Overridable Property CmCreateDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(Me.m_CmCreateDate)
        End Get
        Set(ByVal Value As Date)
            Me.m_CmCreateDate = cMyMethod.Change.DateToDBStr(Value)
        End Set
    End Property
    Public Overridable Property CmMemo() As String
        Get
            Return Me.m_CmMemo
        End Get
        Set(ByVal Value As String)
            Me.m_CmMemo = Value
        End Set
    End Property
    Public Overridable Property CmMemoRTF() As String
        Get
            Return Me.m_CmMemoRTF
        End Get
        Set(ByVal Value As String)
            Me.m_CmMemoRTF = Value
        End Set
    End Property
    Public Overridable Property CmCat() As Integer
        Get
            Return Me.m_CmCat
        End Get
        Set(ByVal Value As Integer)
            Me.m_CmCat = Value
        End Set
    End Property
    Public Overridable Property CmDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(Me.m_CmDate)
        End Get
        Set(ByVal Value As Date)
            Me.m_CmDate = cMyMethod.Change.DateToDBStr(Value)
        End Set
    End Property
    Public Overridable Property CmRepChk() As Boolean
        Get
            Return Me.m_CmRepChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_CmRepChk = Value
        End Set
    End Property
    Public Overridable Property CmRepEndDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(Me.m_CmRepEndDate)
        End Get
        Set(ByVal Value As Date)
            Me.m_CmRepEndDate = cMyMethod.Change.DateToDBStr(Value)
        End Set
    End Property
    Public Overridable Property CmRepFNo() As Integer
        Get
            Return Me.m_CmRepFNo
        End Get
        Set(ByVal Value As Integer)
            Me.m_CmRepFNo = Value
        End Set
    End Property
    Public Overridable Property CmRepType() As Integer
        Get
            Return Me.m_CmRepType
        End Get
        Set(ByVal Value As Integer)
            Me.m_CmRepType = Value
        End Set
    End Property
    Public Overridable Property CmPrivateChk() As Boolean
        Get
            Return Me.m_CmPrivateChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_CmPrivateChk = Value
        End Set
    End Property


#Region "DB Method"
    '-----------------------------------------------------------------------------------------------------
    ' 新增一筆資料到DB
    '-----------------------------------------------------------------------------------------------------
    Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)
        ' When AddNewNo is False the current m_CmNo is kept. For example, a caller that sets CmNo
        ' = 5 and then calls AddData(False) inserts the row under 5 instead of a number from
        ' GetNewNo("CMEMO").
        If AddNewNo = True Then
            m_CmNo = cMyMethod.GetData.GetNewNo("CMEMO")
        End If

        Dim strList As String
        ' No column list is given, so the values fill the table's columns in table order. OleDb
        ' binds the parameters below by position, not by name, so the Parameters.Add order must
        ' match both this list and the table's column order.
        strList = " INSERT " & _
                            " INTO " & _
                            " CalMemoTable " & _
                            " VALUES " & _
                            " (CmNo, CmCreateDate, CmMemo, CmMemoRTF, CmCat, CmDate, CmRepChk, CmRepEndDate, CmRepFNo, CmRepType, CmPrivateChk)"

        ' AddData never calls OpenDB or CloseDB, so the caller must open dbCon before calling and
        ' close it afterwards.
        sqlCmd = New System.Data.OleDb.OleDbCommand(strList, dbCon)
        sqlCmd.Parameters.Add("CmNo", OleDb.OleDbType.Integer).Value = m_CmNo
        ' The date strings are passed with a parameter size of 8 characters.
        sqlCmd.Parameters.Add("CmCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmCreateDate
        sqlCmd.Parameters.Add("CmMemo", OleDb.OleDbType.VarWChar).Value = m_CmMemo
        sqlCmd.Parameters.Add("CmMemoRTF", OleDb.OleDbType.VarWChar).Value = m_CmMemoRTF
        sqlCmd.Parameters.Add("CmCat", OleDb.OleDbType.Integer).Value = m_CmCat
        sqlCmd.Parameters.Add("CmDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmDate
        sqlCmd.Parameters.Add("CmRepChk", OleDb.OleDbType.Boolean).Value = m_CmRepChk
        sqlCmd.Parameters.Add("CmRepEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmRepEndDate
        sqlCmd.Parameters.Add("CmRepFNo", OleDb.OleDbType.Integer).Value = m_CmRepFNo
        sqlCmd.Parameters.Add("CmRepType", OleDb.OleDbType.Integer).Value = m_CmRepType
        sqlCmd.Parameters.Add("CmPrivateChk", OleDb.OleDbType.Boolean).Value = m_CmPrivateChk
        ' Nothing here catches database errors, so any failure propagates to the caller as an
        ' exception.
        sqlCmd.ExecuteNonQuery()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 更新DB資料
    '-----------------------------------------------------------------------------------------------------
    Public Sub UpdateData()
        Dim strList As String
        ' Every column except CmNo is overwritten from the fields. Load the row first with
        ' Set_m_DataByNo, or set every property, or default values replace the stored ones. The
        ' key is read from m_CmNo and appended as text.
        strList = "UPDATE CalMemoTable " + _
            "Set " + _
            "CmCreateDate = ?" + _
            ", CmMemo = ?" + _
            ", CmMemoRTF = ?" + _
            ", CmCat = ?" + _
            ", CmDate = ?" + _
            ", CmRepChk = ?" + _
            ", CmRepEndDate = ?" + _
            ", CmRepFNo = ?" + _
            ", CmRepType = ?" + _
            ", CmPrivateChk = ?" + _
            " Where CmNo =" & m_CmNo

        ' As with AddData, dbCon must already be open, because this method neither opens nor
        ' closes it.
        sqlCmd = New OleDb.OleDbCommand(strList, dbCon)
        ' These ten parameters fill the ? markers by position, so they must stay in the same order
        ' as the SET list.
        sqlCmd.Parameters.Add("CmCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmCreateDate
        sqlCmd.Parameters.Add("CmMemo", OleDb.OleDbType.VarWChar).Value = m_CmMemo
        sqlCmd.Parameters.Add("CmMemoRTF", OleDb.OleDbType.VarWChar).Value = m_CmMemoRTF
        sqlCmd.Parameters.Add("CmCat", OleDb.OleDbType.Integer).Value = m_CmCat
        sqlCmd.Parameters.Add("CmDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmDate
        sqlCmd.Parameters.Add("CmRepChk", OleDb.OleDbType.Boolean).Value = m_CmRepChk
        sqlCmd.Parameters.Add("CmRepEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmRepEndDate
        sqlCmd.Parameters.Add("CmRepFNo", OleDb.OleDbType.Integer).Value = m_CmRepFNo
        sqlCmd.Parameters.Add("CmRepType", OleDb.OleDbType.Integer).Value = m_CmRepType
        sqlCmd.Parameters.Add("CmPrivateChk", OleDb.OleDbType.Boolean).Value = m_CmPrivateChk
        ' If no row has CmNo equal to m_CmNo, no row changes and no error is raised.
        sqlCmd.ExecuteNonQuery()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 依 No 刪除 DB 資料
    '-----------------------------------------------------------------------------------------------------
    Public Sub DeleteDataByNo(ByVal DelNo As Integer)
        Dim strList As String
        ' Deletes by the DelNo argument, not by m_CmNo, so this object's own fields are left as
        ' they were.
        strList = "DELETE * FROM CalMemoTable " + _
            "WHERE CmNo = " & DelNo
        ' Unlike AddData and UpdateData, this method opens and closes the connection around its
        ' single command.
        OpenDB()
        sqlCmd = New OleDb.OleDbCommand(strList, dbCon)
        sqlCmd.ExecuteNonQuery()
        CloseDB()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 依 No 讀取 DB 資料, 並設定類別屬性
    '-----------------------------------------------------------------------------------------------------
    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
        ' The key is stored before the lookup. If no row is found, m_CmNo still holds MyNo while
        ' the other fields keep their earlier values.
        m_CmNo = MyNo
        OpenDB()
        Dim strList As String
        strList = "SELECT * FROM CalMemoTable "
        strList &= "WHERE CmNo = " & m_CmNo

        sqlCmd = New OleDb.OleDbCommand(strList, dbCon)
        ' DR is shared reader state. It is closed and cleared below before CloseDB, so the
        ' connection is not closed under an open reader.
        DR = sqlCmd.ExecuteReader()
        If DR.Read() Then
            ' Only the first matching row is read. Each column value is converted implicitly to
            ' its field's type, and the date columns stay as their stored strings.
            m_CmCreateDate = DR("CmCreateDate")
            m_CmMemo = DR("CmMemo")
            m_CmMemoRTF = DR("CmMemoRTF")
            m_CmCat = DR("CmCat")
            m_CmDate = DR("CmDate")
            m_CmRepChk = DR("CmRepChk")
            m_CmRepEndDate = DR("CmRepEndDate")
            m_CmRepFNo = DR("CmRepFNo")
            m_CmRepType = DR("CmRepType")
            m_CmPrivateChk = DR("CmPrivateChk")
        Else
            ' When no row matches, an error message from strLng_Message(46) is shown and no
            ' exception is raised.
            MsgError(strLng_Message(46))
        End If
        DR.Close()
        DR = Nothing

        CloseDB()
    End Sub

#End Region

End Class

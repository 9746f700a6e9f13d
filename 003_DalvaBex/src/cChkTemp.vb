''' <summary>
''' Holds one ChkTempTable row, made up of a number, a title, a list text and a category. It saves,
''' updates, deletes or loads that row through the shared dbCon connection and sqlCmd command.
''' AddData takes a fresh number from GetNewNo("CHKTMP") before inserting, UpdateData rewrites the
''' row whose CtNo equals m_CtNo, and Set_m_DataByNo fills the fields from that row. AddData and
''' UpdateData expect dbCon to be open already, while DeleteDataByNo and Set_m_DataByNo open and
''' close it themselves.
''' </summary>
Public Class cChkTemp
    Private m_CtNo As Integer
    Private m_CtTitle As String
    Private m_CtList As String
    Private m_CtCat As Integer

    Public Overridable Property CtNo() As Integer
        Get
            Return Me.m_CtNo
        End Get
        Set(ByVal Value As Integer)
            Me.m_CtNo = Value
        End Set
    End Property
    Public Overridable Property CtTitle() As String
        Get
            Return Me.m_CtTitle
        End Get
        Set(ByVal Value As String)
            Me.m_CtTitle = Value
        End Set
    End Property
    Public Overridable Property CtList() As String
        Get
            Return Me.m_CtList
        End Get
        Set(ByVal Value As String)
            Me.m_CtList = Value
        End Set
    End Property
    Public Overridable Property CtCat() As Integer
        Get
            Return Me.m_CtCat
        End Get
        Set(ByVal Value As Integer)
            Me.m_CtCat = Value
        End Set
    End Property


#Region "DB Method"
    '-----------------------------------------------------------------------------------------------------
    ' 新增一筆資料到DB
    '-----------------------------------------------------------------------------------------------------
    Public Sub AddData()
        ' Any CtNo set earlier is replaced, so after AddData the object's CtNo is the number the
        ' row was stored under.
        m_CtNo = cMyMethod.GetData.GetNewNo("CHKTMP")

        Dim strList As String
        ' With no column list, the values go into the table's columns in order. OleDb binds the
        ' four parameters below by position, so their order must match.
        strList = " INSERT " & _
                            " INTO " & _
                            " ChkTempTable " & _
                            " VALUES " & _
                            " (CtNo, CtTitle, CtList, CtCat)"

        ' This method does not open the connection, so dbCon must be open before AddData is
        ' called.
        sqlCmd = New System.Data.OleDb.OleDbCommand(strList, dbCon)
        sqlCmd.Parameters.Add("CtNo", OleDb.OleDbType.Integer).Value = m_CtNo
        ' The title is sized at 200 characters, and CtList is given no size.
        sqlCmd.Parameters.Add("CtTitle", OleDb.OleDbType.VarWChar, 200).Value = m_CtTitle
        sqlCmd.Parameters.Add("CtList", OleDb.OleDbType.VarWChar).Value = m_CtList
        sqlCmd.Parameters.Add("CtCat", OleDb.OleDbType.Integer).Value = m_CtCat
        sqlCmd.ExecuteNonQuery()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 更新DB資料
    '-----------------------------------------------------------------------------------------------------
    Public Sub UpdateData()
        Dim strList As String
        ' Overwrites the title, list and category of the row keyed by m_CtNo. Load or set all
        ' three fields first.
        strList = "UPDATE ChkTempTable " + _
            "Set " + _
            "CtTitle = ?" + _
            ", CtList  = ?" + _
            ", CtCat = ?" + _
            " Where CtNo =" & m_CtNo

        sqlCmd = New OleDb.OleDbCommand(strList, dbCon)
        ' The parameters fill the three ? markers in order, so this order must stay CtTitle,
        ' CtList, CtCat.
        sqlCmd.Parameters.Add("CtTitle", OleDb.OleDbType.VarWChar, 200).Value = m_CtTitle
        sqlCmd.Parameters.Add("CtList", OleDb.OleDbType.VarWChar).Value = m_CtList
        sqlCmd.Parameters.Add("CtCat", OleDb.OleDbType.Integer).Value = m_CtCat
        sqlCmd.ExecuteNonQuery()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 依 No 刪除 DB 資料
    '-----------------------------------------------------------------------------------------------------
    Public Sub DeleteDataByNo(ByVal DelNo As Integer)
        Dim strList As String
        ' Removes only the ChkTempTable row numbered DelNo, and this object's fields are
        ' unchanged.
        strList = "DELETE * FROM ChkTempTable " + _
            "WHERE CtNo = " & DelNo
        OpenDB()
        sqlCmd = New OleDb.OleDbCommand(strList, dbCon)
        sqlCmd.ExecuteNonQuery()
        CloseDB()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 依 No 讀取 DB 資料, 並設定類別屬性
    '-----------------------------------------------------------------------------------------------------
    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
        ' The key is stored before the lookup. If no row is found, the other fields keep their
        ' earlier values.
        m_CtNo = MyNo
        OpenDB()
        Dim strList As String
        strList = "SELECT * FROM ChkTempTable "
        strList &= "WHERE CtNo = " & m_CtNo

        sqlCmd = New OleDb.OleDbCommand(strList, dbCon)
        DR = sqlCmd.ExecuteReader()
        ' Only the first matching row is read, and each value is converted implicitly to its
        ' field's type.
        If DR.Read() Then
            m_CtTitle = DR("CtTitle")
            m_CtList = DR("CtList")
            m_CtCat = DR("CtCat")
        Else
            ' When no row matches, the message from strLng_Message(46) is shown and no exception
            ' is raised.
            MsgError(strLng_Message(46))
        End If
        DR.Close()
        DR = Nothing

        CloseDB()
    End Sub

#End Region

End Class

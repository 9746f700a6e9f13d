''' <summary>
''' Holds one HabitTable row and copies it to and from the database through the shared dbCon
''' connection and sqlCmd command. The date properties expose Date values over string fields in the
''' form written by cMyMethod.Change.DateToDBStr. The start and end dates store a default Date as an
''' empty string. Set_m_DataByNo loads a row by number, UpdateData writes the fields back under
''' m_HbNo, and AddData always takes a fresh number before inserting. DeleteDataByNo also removes
''' the HabitItemTable rows linked to the habit, and only it and Set_m_DataByNo open and close the
''' connection themselves.
''' </summary>
Public Class cCheckList
    Private m_HbNo As Integer           ' 編號
    Private m_HbCreateDate As String    ' 建立日期 
    Private m_HbTitle As String         ' 標題
    Private m_HbItem As String          ' 明細項目
    Private m_HbStartDate As String     ' 起始日期
    Private m_HbEndDate As String       ' 結束日期
    Private m_HbWeek As String          ' 執行星期
    Private m_HbShowInCal As Boolean    ' 顯示在日曆中
    Private m_HbMemo As String          ' 備註
    Private m_HbPrivateChk As Boolean   ' 私人設定
    ''' <summary>
    ''' Declared Long, but AddData and UpdateData bind it as a 32-bit Integer parameter. Only values
    ''' in the Int32 range can be written.
    ''' </summary>
    Private m_HbCat As Long            ' 分類

    Public Overridable Property HbNo() As Integer
        Get
            Return Me.m_HbNo
        End Get
        Set(ByVal Value As Integer)
            Me.m_HbNo = Value
        End Set
    End Property
    Public Overridable Property HbCreateDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(Me.m_HbCreateDate)
        End Get
        Set(ByVal Value As Date)
            Me.m_HbCreateDate = cMyMethod.Change.DateToDBStr(Value)
        End Set
    End Property
    Public Overridable Property HbTitle() As String
        Get
            Return Me.m_HbTitle
        End Get
        Set(ByVal Value As String)
            Me.m_HbTitle = Value
        End Set
    End Property
    Public Overridable Property HbItem() As String
        Get
            Return Me.m_HbItem
        End Get
        Set(ByVal Value As String)
            Me.m_HbItem = Value
        End Set
    End Property
    Public Property HbStartDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(Me.m_HbStartDate)
        End Get
        Set(ByVal Value As Date)
            ' A Date cannot be null, so Nothing here means the default Date value, 1 January of
            ' year 1. That value is stored as an empty string instead of being converted, which
            ' marks the start date as unset.
            If Value = Nothing Then
                m_HbStartDate = ""
            Else
                Me.m_HbStartDate = cMyMethod.Change.DateToDBStr(Value)
            End If
        End Set
    End Property
    Public Property HbEndDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(Me.m_HbEndDate)
        End Get
        Set(ByVal Value As Date)
            ' Same rule as HbStartDate: the default Date becomes an empty string, and any other
            ' date is converted by DateToDBStr.
            If Value = Nothing Then
                m_HbEndDate = ""
            Else
                Me.m_HbEndDate = cMyMethod.Change.DateToDBStr(Value)
            End If
        End Set
    End Property
    Public Overridable Property HbWeek() As String
        Get
            Return Me.m_HbWeek
        End Get
        Set(ByVal Value As String)
            Me.m_HbWeek = Value
        End Set
    End Property
    Public Overridable Property HbShowInCal() As Boolean
        Get
            Return Me.m_HbShowInCal
        End Get
        Set(ByVal Value As Boolean)
            Me.m_HbShowInCal = Value
        End Set
    End Property
    Public Overridable Property HbMemo() As String
        Get
            Return Me.m_HbMemo
        End Get
        Set(ByVal Value As String)
            Me.m_HbMemo = Value
        End Set
    End Property
    Public Overridable Property HbPrivateChk() As Boolean
        Get
            Return Me.m_HbPrivateChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_HbPrivateChk = Value
        End Set
    End Property
    Public Overridable Property HbCat() As Long
        Get
            Return Me.m_HbCat
        End Get
        Set(ByVal Value As Long)
            Me.m_HbCat = Value
        End Set
    End Property


#Region "DB Method"
    '-----------------------------------------------------------------------------------------------------
    ' 新增一筆資料到DB
    '-----------------------------------------------------------------------------------------------------
    Public Sub AddData()
        ' Unlike cCalMemo.AddData, this has no option to keep the existing number. Any value set
        ' through HbNo is replaced by GetNewNo("HABIT").
        m_HbNo = cMyMethod.GetData.GetNewNo("HABIT")

        Dim strList As String
        ' The VALUES list has no column list and OleDb binds parameters by position. The eleven
        ' Parameters.Add calls below must follow the table's column order.
        strList = " INSERT " & _
                            " INTO " & _
                            " HabitTable " & _
                            " VALUES " & _
                            " (HbNo, HbCreateDate, HbTitle, HbItem, HbStartDate, HbEndDate, HbWeek, HbShowInCal, HbMemo, HbPrivateChk, HbCat)"

        ' This method never calls OpenDB, so dbCon must be open before AddData is called.
        sqlCmd = New System.Data.OleDb.OleDbCommand(strList, dbCon)
        sqlCmd.Parameters.Add("HbNo", OleDb.OleDbType.Integer).Value = m_HbNo
        sqlCmd.Parameters.Add("HbCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbCreateDate
        ' The title is sized at 200 characters and HbWeek below at 20. HbItem and HbMemo are given
        ' no size.
        sqlCmd.Parameters.Add("HbTitle", OleDb.OleDbType.VarWChar, 200).Value = m_HbTitle
        sqlCmd.Parameters.Add("HbItem", OleDb.OleDbType.VarWChar).Value = m_HbItem
        ' An unset start or end date is written as an empty string, not as a database null.
        sqlCmd.Parameters.Add("HbStartDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbStartDate
        sqlCmd.Parameters.Add("HbEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbEndDate
        sqlCmd.Parameters.Add("HbWeek", OleDb.OleDbType.VarWChar, 20).Value = m_HbWeek
        sqlCmd.Parameters.Add("HbShowInCal", OleDb.OleDbType.Boolean).Value = m_HbShowInCal
        sqlCmd.Parameters.Add("HbMemo", OleDb.OleDbType.VarWChar).Value = m_HbMemo
        sqlCmd.Parameters.Add("HbPrivateChk", OleDb.OleDbType.Boolean).Value = m_HbPrivateChk
        sqlCmd.Parameters.Add("HbCat", OleDb.OleDbType.Integer).Value = m_HbCat
        sqlCmd.ExecuteNonQuery()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 更新DB資料
    '-----------------------------------------------------------------------------------------------------
    Public Sub UpdateData()
        Dim strList As String
        ' Overwrites every column except HbNo from the current fields. Load the row with
        ' Set_m_DataByNo or set every property first, or default values replace the stored data.
        ' The key comes from m_HbNo.
        strList = "UPDATE HabitTable " + _
            "Set " + _
            "HbCreateDate = ?" + _
            ", HbTitle = ?" + _
            ", HbItem = ?" + _
            ", HbStartDate = ?" + _
            ", HbEndDate = ?" + _
            ", HbWeek = ?" + _
            ", HbShowInCal = ?" + _
            ", HbMemo = ?" + _
            ", HbPrivateChk = ?" + _
            ", HbCat = ?" + _
            " Where HbNo =" & m_HbNo

        ' As in AddData, the caller must have dbCon open, because this method neither opens nor
        ' closes it.
        sqlCmd = New OleDb.OleDbCommand(strList, dbCon)
        ' The parameters fill the ? markers by position, so their order must match the SET list
        ' exactly.
        sqlCmd.Parameters.Add("HbCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbCreateDate
        sqlCmd.Parameters.Add("HbTitle", OleDb.OleDbType.VarWChar, 200).Value = m_HbTitle
        sqlCmd.Parameters.Add("HbItem", OleDb.OleDbType.VarWChar).Value = m_HbItem
        sqlCmd.Parameters.Add("HbStartDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbStartDate
        sqlCmd.Parameters.Add("HbEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbEndDate
        sqlCmd.Parameters.Add("HbWeek", OleDb.OleDbType.VarWChar, 20).Value = m_HbWeek
        sqlCmd.Parameters.Add("HbShowInCal", OleDb.OleDbType.Boolean).Value = m_HbShowInCal
        sqlCmd.Parameters.Add("HbMemo", OleDb.OleDbType.VarWChar).Value = m_HbMemo
        sqlCmd.Parameters.Add("HbPrivateChk", OleDb.OleDbType.Boolean).Value = m_HbPrivateChk
        sqlCmd.Parameters.Add("HbCat", OleDb.OleDbType.Integer).Value = m_HbCat
        ' If no row has HbNo equal to m_HbNo, nothing changes and no error is raised.
        sqlCmd.ExecuteNonQuery()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 依 No 刪除 DB 資料
    '-----------------------------------------------------------------------------------------------------
    Public Sub DeleteDataByNo(ByVal DelNo As Integer)
        Dim strList As String
        ' The habit row is removed first. Then every HabitItemTable row whose HiLinkNo equals the
        ' same number is removed, so no linked items remain after the habit is gone.
        strList = "DELETE * FROM HabitTable " + _
            "WHERE HbNo = " & DelNo
        Dim strList2 = "DELETE * FROM HabitItemTable " + _
        "WHERE HiLinkNo = " & DelNo
        OpenDB()
        sqlCmd = New OleDb.OleDbCommand(strList, dbCon)
        ' The two deletes run as separate commands on one open connection, with no transaction. If
        ' the first throws, the item rows are not touched.
        sqlCmd.ExecuteNonQuery()
        sqlCmd = New OleDb.OleDbCommand(strList2, dbCon)
        sqlCmd.ExecuteNonQuery()
        CloseDB()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 依 No 讀取 DB 資料, 並設定類別屬性
    '-----------------------------------------------------------------------------------------------------
    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
        ' The key is set before the query runs. If no row is found, m_HbNo holds MyNo while the
        ' other fields keep their previous values.
        m_HbNo = MyNo
        OpenDB()
        Dim strList As String
        strList = "SELECT * FROM HabitTable "
        strList &= "WHERE HbNo = " & m_HbNo

        sqlCmd = New OleDb.OleDbCommand(strList, dbCon)
        ' DR is shared reader state. It is closed and cleared before CloseDB so that the
        ' connection is not closed under an open reader.
        DR = sqlCmd.ExecuteReader()
        If DR.Read() Then
            ' Only the first matching row is read. Each value is converted implicitly to its
            ' field's type, and an empty stored date string stays empty.
            m_HbCreateDate = DR("HbCreateDate")
            m_HbTitle = DR("HbTitle")
            m_HbItem = DR("HbItem")
            m_HbStartDate = DR("HbStartDate")
            m_HbEndDate = DR("HbEndDate")
            m_HbWeek = DR("HbWeek")
            m_HbShowInCal = DR("HbShowInCal")
            m_HbMemo = DR("HbMemo")
            m_HbPrivateChk = DR("HbPrivateChk")
            m_HbCat = DR("HbCat")
        Else
            ' When no row matches, strLng_Message(46) is shown as an error and no exception is
            ' raised.
            MsgError(strLng_Message(46))
        End If
        DR.Close()
        DR = Nothing

        CloseDB()
    End Sub

#End Region

End Class

''' <summary>
''' Holds one row of ActionTable in private fields and moves it between memory and the database over
''' the shared OleDb connection dbCon. The properties pass the fields straight through, except the
''' date properties, which convert between Date values and the string form the table stores.
''' Set_m_DataByNo loads a row by its number, AddData inserts the current fields as a new row,
''' UpdateData writes them back over the row with the same number, DeleteDataByNo removes a row, and
''' DeleteWFDataByNo clears that row's WF columns. Only DeleteDataByNo opens and closes the
''' connection itself; every other database method expects dbCon to be open already, and all of them
''' reuse the shared sqlCmd.
''' </summary>
Public Class cAction
    ''' <summary>
    ''' Row key matching column NaNo; AddData fills it from GetNewNo, Set_m_DataByNo fills it from
    ''' its argument, and UpdateData uses it to pick the row in its WHERE clause.
    ''' </summary>
    Private m_NaNo As Integer
    Private m_NaTitle As String
    Private m_NaPriority As Integer
    Private m_NaMemo As String 'description
    Private m_NaMemoRTF As String
    Private m_NaPrjLinkNo As Integer
    Private m_NaCat As Integer
    Private m_NaContext As Integer
    Private m_NaCompleteChk As Boolean
    ''' <summary>
    ''' This and the other date fields below hold the string form produced by DateToDBStr, which is
    ''' what the table columns store; an empty string stands for no date, and the matching
    ''' properties convert to and from Date.
    ''' </summary>
    Private m_NaCreateDate As String
    Private m_NaDatedChk As Boolean
    Private m_NaDueDate As String
    Private m_NaTimedChk As Boolean
    ''' <summary>
    ''' Time fields are plain strings passed through unchanged; AddData and UpdateData bind start
    ''' and end times with a size of 8 and alarm and WF times with a size of 5.
    ''' </summary>
    Private m_NaStartTime As String
    Private m_NaEndTime As String
    Private m_NaAlarmChk As Boolean
    Private m_NaAlarmDate As String
    Private m_NaAlarmTime As String
    Private m_NaAlarmSound As String
    Private m_NaContLink As String
    Private m_NaWFChk As Boolean
    Private m_NaWFTitle As String
    Private m_NaWFDate As String
    Private m_NaWFTimeChk As Boolean
    Private m_NaWFTime As String
    Private m_NaWFCompleteChk As Boolean
    Private m_NaRepChk As Boolean
    Private m_NaRepEndDate As String
    Private m_NaRepFNo As Integer
    Private m_NaRepType As Integer
    Private m_NaAttachLink As String
    Private m_NaCheckList As String
    ''' <summary>
    ''' Sort value for the action; AddData sets it equal to a newly issued number, so a new action
    ''' starts with an order such as 57.0 when its number is 57.
    ''' </summary>
    Private m_NaOrder As Double
    Private m_NaPrivateChk As Boolean
    Property NaNo() As Integer
        Get
            Return m_NaNo
        End Get
        Set(ByVal Value As Integer)
            m_NaNo = Value
        End Set
    End Property
    Property NaTitle() As String
        Get
            Return m_NaTitle
        End Get
        Set(ByVal Value As String)
            m_NaTitle = Value
        End Set
    End Property
    Property NaPriority() As Integer
        Get
            Return m_NaPriority
        End Get
        Set(ByVal Value As Integer)
            m_NaPriority = Value
        End Set
    End Property
    Property NaMemo() As String
        Get
            Return m_NaMemo
        End Get
        Set(ByVal Value As String)
            m_NaMemo = Value
        End Set
    End Property
    Property NaMemoRTF() As String
        Get
            Return m_NaMemoRTF
        End Get
        Set(ByVal Value As String)
            m_NaMemoRTF = Value
        End Set
    End Property
    Property NaPrjLinkNo() As Integer
        Get
            Return m_NaPrjLinkNo
        End Get
        Set(ByVal Value As Integer)
            m_NaPrjLinkNo = Value
        End Set
    End Property
    Property NaCat() As Integer
        Get
            Return m_NaCat
        End Get
        Set(ByVal Value As Integer)
            m_NaCat = Value
        End Set
    End Property
    Property NaContext() As Integer
        Get
            Return m_NaContext
        End Get
        Set(ByVal Value As Integer)
            m_NaContext = Value
        End Set
    End Property
    Property NaCompleteChk() As Boolean
        Get
            Return m_NaCompleteChk
        End Get
        Set(ByVal Value As Boolean)
            m_NaCompleteChk = Value
        End Set
    End Property
    Property NaCreateDate() As Date
        Get
            Return DBstrToDate(m_NaCreateDate)
        End Get
        Set(ByVal Value As Date)
            ' A Date set to Nothing is the default value 01/01/0001 00:00:00, so assigning
            ' Nothing, or that exact default, stores an empty string instead of a converted date.
            If Value = Nothing Then
                m_NaCreateDate = ""
            Else
                m_NaCreateDate = DateToDBStr(Value)
            End If
        End Set
    End Property
    Property NaDatedChk() As Boolean
        Get
            Return m_NaDatedChk
        End Get
        Set(ByVal Value As Boolean)
            m_NaDatedChk = Value
        End Set
    End Property
    ''' <summary>
    ''' NaDueDate, NaAlarmDate, NaWFDate and NaRepEndDate share one mapping in both directions:
    ''' Nothing is stored as an empty string and an empty string reads back as Nothing.
    ''' </summary>
    Property NaDueDate() As Date
        Get
            ' Checking for the empty string first keeps DBstrToDate away from the no-date value
            ' and lets a Nothing written through the setter read back as Nothing.
            If m_NaDueDate = "" Then 'if null date then do not display date
                Return Nothing
            Else
                Return DBstrToDate(m_NaDueDate)
            End If
        End Get
        Set(ByVal Value As Date)
            If Value = Nothing Then
                m_NaDueDate = ""
            Else
                m_NaDueDate = DateToDBStr(Value)
            End If
        End Set
    End Property
    Property NaTimedChk() As Boolean
        Get
            Return m_NaTimedChk
        End Get
        Set(ByVal Value As Boolean)
            m_NaTimedChk = Value
        End Set
    End Property
    Property NaStartTime() As String
        Get
            Return m_NaStartTime
        End Get
        Set(ByVal Value As String)
            m_NaStartTime = Value
        End Set
    End Property
    Property NaEndTime() As String
        Get
            Return m_NaEndTime
        End Get
        Set(ByVal Value As String)
            m_NaEndTime = Value
        End Set
    End Property
    Property NaAlarmChk() As Boolean
        Get
            Return m_NaAlarmChk
        End Get
        Set(ByVal Value As Boolean)
            m_NaAlarmChk = Value
        End Set
    End Property
    Property NaAlarmDate() As Date
        Get
            If m_NaAlarmDate = "" Then 'if null date then do not display date
                Return Nothing
            Else
                Return DBstrToDate(m_NaAlarmDate)
            End If
        End Get
        Set(ByVal Value As Date)
            If Value = Nothing Then
                m_NaAlarmDate = ""
            Else
                m_NaAlarmDate = DateToDBStr(Value)
            End If
        End Set
    End Property
    Property NaAlarmTime() As String
        Get
            Return m_NaAlarmTime
        End Get
        Set(ByVal Value As String)
            m_NaAlarmTime = Value
        End Set
    End Property
    Property NaAlarmSound() As String
        Get
            Return m_NaAlarmSound
        End Get
        Set(ByVal Value As String)
            m_NaAlarmSound = Value
        End Set
    End Property
    Property NaContLink() As String
        Get
            Return m_NaContLink
        End Get
        Set(ByVal Value As String)
            m_NaContLink = Value
        End Set
    End Property
    Property NaWFChk() As Boolean
        Get
            Return m_NaWFChk
        End Get
        Set(ByVal Value As Boolean)
            m_NaWFChk = Value
        End Set
    End Property
    Property NaWFTitle() As String
        Get
            Return m_NaWFTitle
        End Get
        Set(ByVal Value As String)
            m_NaWFTitle = Value
        End Set
    End Property
    Property NaWFDate() As Date
        Get
            If m_NaWFDate = "" Then 'if null date then do not display date
                Return Nothing
            Else
                Return DBstrToDate(m_NaWFDate)
            End If
        End Get
        Set(ByVal Value As Date)
            If Value = Nothing Then
                m_NaWFDate = ""
            Else
                m_NaWFDate = DateToDBStr(Value)
            End If
        End Set
    End Property
    Property NaWFTimeChk() As Boolean
        Get
            Return m_NaWFTimeChk
        End Get
        Set(ByVal Value As Boolean)
            m_NaWFTimeChk = Value
        End Set
    End Property
    Property NaWFTime() As String
        Get
            Return m_NaWFTime
        End Get
        Set(ByVal Value As String)
            m_NaWFTime = Value
        End Set
    End Property
    Property NaWFCompleteChk() As Boolean
        Get
            Return m_NaWFCompleteChk
        End Get
        Set(ByVal Value As Boolean)
            m_NaWFCompleteChk = Value
        End Set
    End Property
    Property NaRepChk() As Boolean
        Get
            Return m_NaRepChk
        End Get
        Set(ByVal Value As Boolean)
            m_NaRepChk = Value
        End Set
    End Property
    Property NaRepEndDate() As Date
        Get
            If m_NaRepEndDate = "" Then 'if null date then do not display date
                Return Nothing
            Else
                Return DBstrToDate(m_NaRepEndDate)
            End If
        End Get
        Set(ByVal Value As Date)
            If Value = Nothing Then
                m_NaRepEndDate = ""
            Else
                m_NaRepEndDate = DateToDBStr(Value)
            End If
        End Set
    End Property
    Property NaRepFNo() As Integer
        Get
            Return m_NaRepFNo
        End Get
        Set(ByVal Value As Integer)
            m_NaRepFNo = Value
        End Set
    End Property
    Property NaRepType() As Integer
        Get
            Return m_NaRepType
        End Get
        Set(ByVal Value As Integer)
            m_NaRepType = Value
        End Set
    End Property
    Property NaAttachLink() As String
        Get
            Return m_NaAttachLink
        End Get
        Set(ByVal Value As String)
            m_NaAttachLink = Value
        End Set
    End Property
    Property NaCheckList() As String
        Get
            Return m_NaCheckList
        End Get
        Set(ByVal Value As String)
            m_NaCheckList = Value
        End Set
    End Property
    Property NaOrder() As Double
        Get
            Return m_NaOrder
        End Get
        Set(ByVal Value As Double)
            m_NaOrder = Value
        End Set
    End Property
    Property NaPrivateChk() As Boolean
        Get
            Return m_NaPrivateChk
        End Get
        Set(ByVal Value As Boolean)
            m_NaPrivateChk = Value
        End Set
    End Property
    ''' <summary>
    ''' Inserts the current field values as a new row. With the default True it first takes a fresh
    ''' number; passing False keeps the existing m_NaNo and m_NaOrder, for example to write back a
    ''' row that was loaded earlier with Set_m_DataByNo.
    ''' </summary>
    Sub AddData(Optional ByVal AddNewNo As Boolean = True)
        If AddNewNo Then
            ' GetNewNo is called with "ACTION" and its result becomes both the key and the initial
            ' order; if it returns 57, NaNo is 57 and NaOrder is 57.0.
            m_NaNo = GetNewNo("ACTION")
            m_NaOrder = m_NaNo
        End If
        ' The statement has no column list, so the 34 values fill the table's columns in the
        ' table's own order, and OleDb binds parameters by position. The Parameters.Add calls
        ' below must therefore keep the order of this VALUES list and of the table; adding a
        ' column means adding it at the same place in all three.
        Dim mySQL As String = " INSERT  INTO  ActionTable " & _
            " VALUES  (NaNo, NaTitle, NaPriority, NaMemo, NaMemoRTF, NaPrjLinkNo, NaCat, NaContext, NaCompleteChk, NaCreateDate, NaDatedChk, NaDueDate, NaTimedChk, NaStartTime, NaEndTime, NaAlarmChk, NaAlarmDate, NaAlarmTime, NaAlarmSound, NaContLink, NaWFChk, NaWFTitle, NaWFDate, NaWFTimeChk, NaWFTime, NaWFCompleteChk, NaRepChk, NaRepEndDate, NaRepFNo, NaRepType, NaAttachLink, NaCheckList, NaOrder, NaPrivateChk)"


        ' The command runs on dbCon as it is; the caller must have opened the connection, because
        ' this method does not.
        sqlCmd = New OleDb.OleDbCommand(mySQL, dbCon)

        sqlCmd.Parameters.Add("NaNo", OleDb.OleDbType.Integer).Value = m_NaNo
        sqlCmd.Parameters.Add("NaTitle", OleDb.OleDbType.VarWChar, 200).Value = m_NaTitle
        sqlCmd.Parameters.Add("NaPriority", OleDb.OleDbType.Integer).Value = m_NaPriority
        sqlCmd.Parameters.Add("NaMemo", OleDb.OleDbType.VarWChar).Value = m_NaMemo
        sqlCmd.Parameters.Add("NaMemoRTF", OleDb.OleDbType.VarWChar).Value = m_NaMemoRTF
        sqlCmd.Parameters.Add("NaPrjLinkNo", OleDb.OleDbType.Integer).Value = m_NaPrjLinkNo
        sqlCmd.Parameters.Add("NaCat", OleDb.OleDbType.Integer).Value = m_NaCat
        sqlCmd.Parameters.Add("NaContext", OleDb.OleDbType.Integer).Value = m_NaContext
        sqlCmd.Parameters.Add("NaCompleteChk", OleDb.OleDbType.Boolean).Value = m_NaCompleteChk
        ' Dates go in as their stored strings, an empty string meaning no date, bound with a size
        ' of 8 characters.
        sqlCmd.Parameters.Add("NaCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_NaCreateDate
        sqlCmd.Parameters.Add("NaDatedChk", OleDb.OleDbType.Boolean).Value = m_NaDatedChk
        sqlCmd.Parameters.Add("NaDueDate", OleDb.OleDbType.VarWChar, 8).Value = m_NaDueDate
        sqlCmd.Parameters.Add("NaTimedChk", OleDb.OleDbType.Boolean).Value = m_NaTimedChk
        sqlCmd.Parameters.Add("NaStartTime", OleDb.OleDbType.VarWChar, 8).Value = m_NaStartTime
        sqlCmd.Parameters.Add("NaEndTime", OleDb.OleDbType.VarWChar, 8).Value = m_NaEndTime
        sqlCmd.Parameters.Add("NaAlarmChk", OleDb.OleDbType.Boolean).Value = m_NaAlarmChk
        sqlCmd.Parameters.Add("NaAlarmDate", OleDb.OleDbType.VarWChar, 8).Value = m_NaAlarmDate
        sqlCmd.Parameters.Add("NaAlarmTime", OleDb.OleDbType.VarWChar, 5).Value = m_NaAlarmTime
        sqlCmd.Parameters.Add("NaAlarmSound", OleDb.OleDbType.VarWChar, 30).Value = m_NaAlarmSound
        sqlCmd.Parameters.Add("NaContLink", OleDb.OleDbType.VarWChar).Value = m_NaContLink
        sqlCmd.Parameters.Add("NaWFChk", OleDb.OleDbType.Boolean).Value = m_NaWFChk
        sqlCmd.Parameters.Add("NaWFTitle", OleDb.OleDbType.VarWChar, 200).Value = m_NaWFTitle
        sqlCmd.Parameters.Add("NaWFDate", OleDb.OleDbType.VarWChar, 8).Value = m_NaWFDate
        sqlCmd.Parameters.Add("NaWFTimeChk", OleDb.OleDbType.Boolean).Value = m_NaWFTimeChk
        sqlCmd.Parameters.Add("NaWFTime", OleDb.OleDbType.VarWChar, 5).Value = m_NaWFTime
        sqlCmd.Parameters.Add("NaWFCompleteChk", OleDb.OleDbType.Boolean).Value = m_NaWFCompleteChk
        sqlCmd.Parameters.Add("NaRepChk", OleDb.OleDbType.Boolean).Value = m_NaRepChk
        sqlCmd.Parameters.Add("NaRepEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_NaRepEndDate
        sqlCmd.Parameters.Add("NaRepFNo", OleDb.OleDbType.Integer).Value = m_NaRepFNo
        sqlCmd.Parameters.Add("NaRepType", OleDb.OleDbType.Integer).Value = m_NaRepType
        sqlCmd.Parameters.Add("NaAttachLink", OleDb.OleDbType.VarWChar).Value = m_NaAttachLink
        sqlCmd.Parameters.Add("NaCheckList", OleDb.OleDbType.VarWChar).Value = m_NaCheckList
        sqlCmd.Parameters.Add("NaOrder", OleDb.OleDbType.Double).Value = m_NaOrder
        sqlCmd.Parameters.Add("NaPrivateChk", OleDb.OleDbType.Boolean).Value = m_NaPrivateChk

        ' Exactly one row is inserted. Any failure raises an exception from ExecuteNonQuery, and
        ' the fields, including a newly taken NaNo, keep their values.
        sqlCmd.ExecuteNonQuery()

    End Sub
    ''' <summary>
    ''' Overwrites every column except NaNo on the row whose NaNo equals m_NaNo. If no row matches,
    ''' nothing changes and no error is raised, because the count returned by ExecuteNonQuery is not
    ''' checked.
    ''' </summary>
    Sub UpdateData()
        ' Holds 33 ? placeholders, filled in order by the parameters below, while the key is
        ' appended as literal text; with m_NaNo = 12 the statement ends in "WHERE NaNo =12".
        Dim mySQL As String = "UPDATE ActionTable Set NaTitle = ?, NaPriority = ?, NaMemo = ?, NaMemoRTF = ?, NaPrjLinkNo = ?, NaCat = ?, NaContext = ?, NaCompleteChk = ?, NaCreateDate =?, NaDatedChk = ?, NaDueDate =?, NaTimedChk = ?, NaStartTime = ?, NaEndTime = ?, NaAlarmChk = ?, NaAlarmDate = ?, NaAlarmTime = ?, NaAlarmSound = ?, NaContLink = ?, NaWFChk = ?, NaWFTitle = ?, NaWFDate = ?, NaWFTimeChk = ?, NaWFTime =?, NaWFCompleteChk = ?, NaRepChk = ?, NaRepEndDate = ?, NaRepFNo = ?, NaRepType = ?, NaAttachLink = ?, NaCheckList = ?, NaOrder = ?, NaPrivateChk = ? " & _
            "WHERE NaNo =" & m_NaNo

        sqlCmd = New OleDb.OleDbCommand(mySQL, dbCon)

        ' These Add calls must follow the order of the SET list exactly, since OleDb matches them
        ' to the ? marks by position and not by name; NaNo is absent here because it sits in the
        ' WHERE clause.
        sqlCmd.Parameters.Add("NaTitle", OleDb.OleDbType.VarWChar, 200).Value = m_NaTitle
        sqlCmd.Parameters.Add("NaPriority", OleDb.OleDbType.Integer).Value = m_NaPriority
        sqlCmd.Parameters.Add("NaMemo", OleDb.OleDbType.VarWChar).Value = m_NaMemo
        sqlCmd.Parameters.Add("NaMemoRTF", OleDb.OleDbType.VarWChar).Value = m_NaMemoRTF
        sqlCmd.Parameters.Add("NaPrjLinkNo", OleDb.OleDbType.Integer).Value = m_NaPrjLinkNo
        sqlCmd.Parameters.Add("NaCat", OleDb.OleDbType.Integer).Value = m_NaCat
        sqlCmd.Parameters.Add("NaContext", OleDb.OleDbType.Integer).Value = m_NaContext
        sqlCmd.Parameters.Add("NaCompleteChk", OleDb.OleDbType.Boolean).Value = m_NaCompleteChk
        sqlCmd.Parameters.Add("NaCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_NaCreateDate
        sqlCmd.Parameters.Add("NaDatedChk", OleDb.OleDbType.Boolean).Value = m_NaDatedChk
        sqlCmd.Parameters.Add("NaDueDate", OleDb.OleDbType.VarWChar, 8).Value = m_NaDueDate
        sqlCmd.Parameters.Add("NaTimedChk", OleDb.OleDbType.Boolean).Value = m_NaTimedChk
        sqlCmd.Parameters.Add("NaStartTime", OleDb.OleDbType.VarWChar, 8).Value = m_NaStartTime
        sqlCmd.Parameters.Add("NaEndTime", OleDb.OleDbType.VarWChar, 8).Value = m_NaEndTime
        sqlCmd.Parameters.Add("NaAlarmChk", OleDb.OleDbType.Boolean).Value = m_NaAlarmChk
        sqlCmd.Parameters.Add("NaAlarmDate", OleDb.OleDbType.VarWChar, 8).Value = m_NaAlarmDate
        sqlCmd.Parameters.Add("NaAlarmTime", OleDb.OleDbType.VarWChar, 5).Value = m_NaAlarmTime
        sqlCmd.Parameters.Add("NaAlarmSound", OleDb.OleDbType.VarWChar, 30).Value = m_NaAlarmSound
        sqlCmd.Parameters.Add("NaContLink", OleDb.OleDbType.VarWChar).Value = m_NaContLink
        sqlCmd.Parameters.Add("NaWFChk", OleDb.OleDbType.Boolean).Value = m_NaWFChk
        sqlCmd.Parameters.Add("NaWFTitle", OleDb.OleDbType.VarWChar, 200).Value = m_NaWFTitle
        sqlCmd.Parameters.Add("NaWFDate", OleDb.OleDbType.VarWChar, 8).Value = m_NaWFDate
        sqlCmd.Parameters.Add("NaWFTimeChk", OleDb.OleDbType.Boolean).Value = m_NaWFTimeChk
        sqlCmd.Parameters.Add("NaWFTime", OleDb.OleDbType.VarWChar, 5).Value = m_NaWFTime
        sqlCmd.Parameters.Add("NaWFCompleteChk", OleDb.OleDbType.Boolean).Value = m_NaWFCompleteChk
        sqlCmd.Parameters.Add("NaRepChk", OleDb.OleDbType.Boolean).Value = m_NaRepChk
        sqlCmd.Parameters.Add("NaRepEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_NaRepEndDate
        sqlCmd.Parameters.Add("NaRepFNo", OleDb.OleDbType.Integer).Value = m_NaRepFNo
        sqlCmd.Parameters.Add("NaRepType", OleDb.OleDbType.Integer).Value = m_NaRepType
        sqlCmd.Parameters.Add("NaAttachLink", OleDb.OleDbType.VarWChar).Value = m_NaAttachLink
        sqlCmd.Parameters.Add("NaCheckList", OleDb.OleDbType.VarWChar).Value = m_NaCheckList
        sqlCmd.Parameters.Add("NaOrder", OleDb.OleDbType.Double).Value = m_NaOrder
        sqlCmd.Parameters.Add("NaPrivateChk", OleDb.OleDbType.Boolean).Value = m_NaPrivateChk

        sqlCmd.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Deletes the row numbered DelNo, which need not equal m_NaNo; the object's fields are left
    ''' unchanged. This method opens and closes the connection itself, unlike the other database
    ''' methods here.
    ''' </summary>
    Sub DeleteDataByNo(ByVal DelNo As Integer)
        ' The number is concatenated into the SQL text; if no row has that NaNo, nothing is
        ' deleted and no error is raised.
        Dim mySQL As String = "DELETE * FROM ActionTable WHERE NaNo = " & _
        DelNo

        OpenDB()
        sqlCmd = New OleDb.OleDbCommand(mySQL, dbCon)
        sqlCmd.ExecuteNonQuery()
        CloseDB()
    End Sub
    ''' <summary>
    ''' Resets the six WF columns of row DelNo and leaves every other column alone. The in-memory
    ''' fields are not touched, so calling UpdateData afterwards on an object loaded earlier writes
    ''' the old WF values back.
    ''' </summary>
    Sub DeleteWFDataByNo(ByVal DelNo As Integer)
        Dim mySQL As String
        ' False is concatenated as the text "False" and vbNullString as an empty string, so DelNo
        ' = 7 gives "UPDATE ActionTable SET NaWFChk = False, NaWFTitle = '', NaWFDate = '',
        ' NaWFTimeChk = False, NaWFTime = '', NaWFCompleteChk = False WHERE NaNo =7"; the empty WF
        ' date matches the no-date form that NaWFDate reads back as Nothing.
        Dim mySQLSet As String = "UPDATE ActionTable " & _
           "SET NaWFChk = " & False & _
           ", NaWFTitle = '" & vbNullString & _
           "', NaWFDate = '" & vbNullString & _
           "', NaWFTimeChk = " & False & _
           ", NaWFTime = '" & vbNullString & _
           "', NaWFCompleteChk = " & False & _
           " WHERE NaNo =" & DelNo

        mySQL = mySQLSet
        ' Runs on dbCon as it is, so the caller must already have the connection open.
        sqlCmd = New OleDb.OleDbCommand(mySQL, dbCon)
        sqlCmd.ExecuteNonQuery()
    End Sub
    'get data by No
    Sub Set_m_DataByNo(ByVal MyNo As Integer)
        ' The key is set before the query runs, so when no row matches, the object carries MyNo
        ' while every other field keeps whatever it held before.
        m_NaNo = MyNo
        Dim mySql As String
        mySql = "SELECT * FROM ActionTable "
        mySql = mySql & "WHERE NaNo = " & m_NaNo
        sqlCmd = New OleDb.OleDbCommand(mySql, dbCon)
        ' Uses the shared DR reader on dbCon, which must already be open; only the first matching
        ' row is read.
        DR = sqlCmd.ExecuteReader
        If DR.Read Then
            ' DR.Item returns an Object that is converted implicitly to each field's type. Date
            ' columns are copied as their raw strings and are converted only when read through the
            ' date properties.
            m_NaTitle = DR.Item("NaTitle")
            m_NaPriority = DR.Item("NaPriority")
            m_NaMemo = DR.Item("NaMemo")
            m_NaMemoRTF = DR.Item("NaMemoRTF")
            m_NaPrjLinkNo = DR.Item("NaPrjLinkNo")
            m_NaCat = DR.Item("NaCat")
            m_NaContext = DR.Item("NaContext")
            m_NaCompleteChk = DR.Item("NaCompleteChk")
            m_NaCreateDate = DR.Item("NaCreateDate")
            m_NaDatedChk = DR.Item("NaDatedChk")
            m_NaDueDate = DR.Item("NaDueDate")
            m_NaTimedChk = DR.Item("NaTimedChk")
            m_NaStartTime = DR.Item("NaStartTime")
            m_NaEndTime = DR.Item("NaEndTime")
            m_NaAlarmChk = DR.Item("NaAlarmChk")
            m_NaAlarmDate = DR.Item("NaAlarmDate")
            m_NaAlarmTime = DR.Item("NaAlarmTime")
            m_NaAlarmSound = DR.Item("NaAlarmSound")
            m_NaContLink = DR.Item("NaContLink")
            m_NaWFChk = DR.Item("NaWFChk")
            m_NaWFTitle = DR.Item("NaWFTitle")
            m_NaWFDate = DR.Item("NaWFDate")
            m_NaWFTimeChk = DR.Item("NaWFTimeChk")
            m_NaWFTime = DR.Item("NaWFTime")
            m_NaWFCompleteChk = DR.Item("NaWFCompleteChk")
            m_NaRepChk = DR.Item("NaRepChk")
            m_NaRepEndDate = DR.Item("NaRepEndDate")
            m_NaRepFNo = DR.Item("NaRepFNo")
            m_NaRepType = DR.Item("NaRepType")
            m_NaAttachLink = DR.Item("NaAttachLink")
            m_NaCheckList = DR.Item("NaCheckList")
            ' NaOrder is read into a Double, matching the Double parameter that AddData and
            ' UpdateData bind for it.
            m_NaOrder = DR.Item("NaOrder")
            m_NaPrivateChk = DR.Item("NaPrivateChk")
        Else

        End If
        ' The reader is closed and cleared here so that the shared DR holds no open reader on
        ' dbCon when the next command runs on that connection.
        DR.Close()
        DR = Nothing
    End Sub
End Class

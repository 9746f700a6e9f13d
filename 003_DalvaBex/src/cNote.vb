''' <summary>
''' Holds one note record and copies it to and from NoteTable with OleDb commands; it has the same
''' shape as the inbox record plus a category and a modified timestamp. The create and modified
''' dates are held as database strings and converted through cMyMethod.Change by the Date
''' properties. AddData and UpdateData run on dbCon without opening it, so the caller opens it
''' first. DeleteDataByNo and Set_m_DataByNo open and close the connection around their own query.
''' Loading with Set_m_DataByNo before UpdateData gives the UPDATE its key in m_NtNo.
''' </summary>
Public Class cNote
    Private m_NtNo As Integer
    ''' <summary>
    ''' Date-only string, bound with size 8 in both AddData and UpdateData.
    ''' </summary>
    Private m_NtCreateDate As String
    ''' <summary>
    ''' Holds a date-and-time string, unlike the create date, and is bound with size 12 where the
    ''' date-only fields use 8.
    ''' </summary>
    Private m_NtModifiedDate As String
    Private m_NtCat As Integer
    Private m_NtMemo As String
    Private m_NtMemoRTF As String
    Private m_NtAttachLink As String
    Private m_NtPrivateChk As Boolean

#Region "[Property Get and Set]"

    Public Overridable Property NtNo() As Integer
        Get
            Return m_NtNo
        End Get
        Set(ByVal Value As Integer)
            m_NtNo = Value
        End Set
    End Property

    Public Overridable Property NtCreateDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(m_NtCreateDate)
        End Get
        Set(ByVal Value As Date)
            m_NtCreateDate = cMyMethod.Change.DateToDBStr(Value)
        End Set
    End Property

    ''' <summary>
    ''' Uses the DateTime pair of converters, where NtCreateDate uses the date-only pair, and passes
    ''' False to DateTimeToDBStr on every set.
    ''' </summary>
    Public Overridable Property NtModifiedDate() As Date
        Get
            Return cMyMethod.Change.DBStrToDateTime(m_NtModifiedDate)
        End Get
        Set(ByVal Value As Date)
            m_NtModifiedDate = cMyMethod.Change.DateTimeToDBStr(Value, False)
        End Set
    End Property

    Public Overridable Property NtCat() As Integer
        Get
            Return m_NtCat
        End Get
        Set(ByVal Value As Integer)
            m_NtCat = Value
        End Set
    End Property

    Public Overridable Property NtMemo() As String
        Get
            Return m_NtMemo
        End Get
        Set(ByVal Value As String)
            m_NtMemo = Value
        End Set
    End Property

    Public Overridable Property NtMemoRTF() As String
        Get
            Return m_NtMemoRTF
        End Get
        Set(ByVal Value As String)
            m_NtMemoRTF = Value
        End Set
    End Property

    Public Overridable Property NtAttachLink() As String
        Get
            Return m_NtAttachLink
        End Get
        Set(ByVal Value As String)
            m_NtAttachLink = Value
        End Set
    End Property

    Public Overridable Property NtPrivateChk() As Boolean
        Get
            Return m_NtPrivateChk
        End Get
        Set(ByVal Value As Boolean)
            m_NtPrivateChk = Value
        End Set
    End Property

#End Region

    Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)

        If AddNewNo Then
            ' Numbers come from GetNewNo under the "NOTE" key. With False, the current NtNo is
            ' inserted as is.
            m_NtNo = cMyMethod.GetData.GetNewNo("NOTE")
        End If

        Dim strSQL As String = " INSERT  INTO  NoteTable  VALUES " & _
                  " (NtNo, NtCreateDate, NtModifiedDate, NtMemo, NtMemoRTF, NtCat, NtAttachLink, NtPrivateChk)"
        ' Binding is positional, so the Add order below (memo, RTF, then category) must match the
        ' VALUES list even though it differs from the order the fields are declared in.
        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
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

        ' Seven ? marks are filled in the order of the Add calls below. Both dates are rewritten
        ' from the fields, so NtModifiedDate must be set before this call if the stored value
        ' should change.
        Dim strSQL As String = "UPDATE NoteTable " & _
                    "Set NtCreateDate = ?, " & _
                    "NtModifiedDate  = ?, " & _
                    "NtMemo = ?, " & _
                    "NtMemoRTF = ?, " & _
                    "NtCat = ?, " & _
                    "NtAttachLink = ?, " & _
                    "NtPrivateChk = ? " & _
                    "Where NtNo =" & m_NtNo

        ' dbCon is used as it stands here, so the caller must already have opened it.
        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)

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

        ' Only the note row with this number is removed; no other table is touched.
        Dim strSQL As String = "DELETE * FROM NoteTable WHERE NtNo = " & DelNo

        Call OpenDB()

        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
        sqlCmd.ExecuteNonQuery()

        Call CloseDB()

    End Sub

    ''' <summary>
    ''' By no retrieve data
    ''' </summary>
    ''' <param name="MyNo">Input data no</param>
    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)

        ' Assigned before the query, so NtNo holds MyNo whether or not a row is found.
        m_NtNo = MyNo

        OpenDB()

        Dim strSQL As String = "SELECT * FROM NoteTable "
        strSQL &= "WHERE NtNo = " & m_NtNo

        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
        DR = sqlCmd.ExecuteReader

        ' Fields are assigned straight from the reader without ToString, so each column must hold
        ' a value that converts to the field's type.
        If DR.Read Then

            m_NtCreateDate = DR("NtCreateDate")
            m_NtModifiedDate = DR("NtModifiedDate")
            m_NtCat = DR("NtCat")
            m_NtMemo = DR("NtMemo")
            m_NtMemoRTF = DR("NtMemoRTF")
            m_NtAttachLink = DR("NtAttachLink")
            m_NtPrivateChk = DR("NtPrivateChk")

        Else
            ' When nothing matches, every field except NtNo keeps its earlier value, and MsgError
            ' reports the miss.
            MsgError(strLng_Message(MsgReturnNo.msgReturn46))
        End If


        DR.Close()
        DR = Nothing

        CloseDB()


    End Sub


End Class

''' <summary>
''' Holds one project record (title, parent, status, progress, dates, order, colour and links) and
''' copies it to and from ProjectTable with OleDb commands. Date fields are held as database strings
''' and converted through cMyMethod.Change by the Date properties. AddData and UpdateData run on
''' dbCon without opening it, so the caller opens it first, while DeleteDataByNo and Set_m_DataByNo
''' open and close it themselves. The table also carries PrActTotal and PrActCompleted, which this
''' class never holds: it inserts them as 0 and leaves them as stored on update. Deleting a project
''' also deletes the ActionTable rows whose NaPrjLinkNo names it.
''' </summary>
Public Class cProject
    Private m_PrNo As Integer
    ''' <summary>
    ''' Date-only string in the database form, bound with size 8 like the start and end dates.
    ''' </summary>
    Private m_PrCreateDate As String
    Private m_PrTitle As String
    Private m_PrParent As Integer
    Private m_PrStatus As Integer
    Private m_PrProgress As Integer
    Private m_PrAutoCalc As Boolean
    Private m_PrMemo As String
    Private m_PrMemoRTF As String
    Private m_PrOutcome As String
    Private m_PrOutcomeRTF As String
    Private m_PrCat As Integer
    Private m_PrStartDate As String
    Private m_PrEndDate As String
    ''' <summary>
    ''' A Double rather than an Integer, so fractional values can be stored. AddData seeds it from
    ''' the new PrNo.
    ''' </summary>
    Private m_PrOrder As Double
    Private m_PrColor As Integer
    Private m_PrContLink As String
    Private m_PrAttachLink As String
    Private m_PrPrivateChk As Boolean

#Region "[Property Get and Set]"

    Public Overridable Property PrNo() As Integer
        Get
            Return m_PrNo
        End Get
        Set(ByVal Value As Integer)
            m_PrNo = Value
        End Set
    End Property

    ''' <summary>
    ''' Each get parses m_PrCreateDate again and each set formats the Date into it, so the string is
    ''' the only copy kept.
    ''' </summary>
    Public Overridable Property PrCreateDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(m_PrCreateDate)
        End Get
        Set(ByVal Value As Date)
            m_PrCreateDate = cMyMethod.Change.DateToDBStr(Value)
        End Set
    End Property
    Public Overridable Property PrTitle() As String
        Get
            Return m_PrTitle
        End Get
        Set(ByVal Value As String)
            m_PrTitle = Value
        End Set
    End Property
    Public Overridable Property PrParent() As Integer
        Get
            Return m_PrParent
        End Get
        Set(ByVal Value As Integer)
            m_PrParent = Value
        End Set
    End Property

    Public Overridable Property PrStatus() As Integer
        Get
            Return m_PrStatus
        End Get
        Set(ByVal Value As Integer)
            m_PrStatus = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given: neither the property nor AddData limits the range, so any Integer,
    ''' negatives included, reaches the table.
    ''' </summary>
    Public Overridable Property PrProgress() As Integer
        Get
            Return m_PrProgress
        End Get
        Set(ByVal Value As Integer)
            m_PrProgress = Value
        End Set
    End Property

    Public Overridable Property PrAutoCalc() As Boolean
        Get
            Return m_PrAutoCalc
        End Get
        Set(ByVal Value As Boolean)
            m_PrAutoCalc = Value
        End Set
    End Property

    Public Overridable Property PrMemo() As String
        Get
            Return m_PrMemo
        End Get
        Set(ByVal Value As String)
            m_PrMemo = Value
        End Set
    End Property

    Public Overridable Property PrMemoRTF() As String
        Get
            Return m_PrMemoRTF
        End Get
        Set(ByVal Value As String)
            m_PrMemoRTF = Value
        End Set
    End Property

    Public Overridable Property PrOutcome() As String
        Get
            Return m_PrOutcome
        End Get
        Set(ByVal Value As String)
            m_PrOutcome = Value
        End Set
    End Property

    Public Overridable Property PrOutcomeRTF() As String
        Get
            Return m_PrOutcomeRTF
        End Get
        Set(ByVal Value As String)
            m_PrOutcomeRTF = Value
        End Set
    End Property

    Public Overridable Property PrCat() As Integer
        Get
            Return m_PrCat
        End Get
        Set(ByVal Value As Integer)
            m_PrCat = Value
        End Set
    End Property

    ''' <summary>
    ''' Same conversion as PrCreateDate. Start and end are never compared here, so an end before the
    ''' start is stored as given.
    ''' </summary>
    Public Overridable Property PrStartDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(m_PrStartDate)
        End Get
        Set(ByVal Value As Date)
            m_PrStartDate = cMyMethod.Change.DateToDBStr(Value)
        End Set
    End Property

    Public Overridable Property PrEndDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(m_PrEndDate)
        End Get
        Set(ByVal Value As Date)
            m_PrEndDate = cMyMethod.Change.DateToDBStr(Value)
        End Set
    End Property

    Public Overridable Property PrOrder() As Double
        Get
            Return m_PrOrder
        End Get
        Set(ByVal Value As Double)
            m_PrOrder = Value
        End Set
    End Property

    Public Overridable Property PrColor() As Integer
        Get
            Return m_PrColor
        End Get
        Set(ByVal Value As Integer)
            m_PrColor = Value
        End Set
    End Property

    Public Overridable Property PrContLink() As String
        Get
            Return m_PrContLink
        End Get
        Set(ByVal Value As String)
            m_PrContLink = Value
        End Set
    End Property

    Public Overridable Property PrAttachLink() As String
        Get
            Return m_PrAttachLink
        End Get
        Set(ByVal Value As String)
            m_PrAttachLink = Value
        End Set
    End Property

    Public Overridable Property PrPrivateChk() As Boolean
        Get
            Return m_PrPrivateChk
        End Get
        Set(ByVal Value As Boolean)
            m_PrPrivateChk = Value
        End Set
    End Property

#End Region

    Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)

        If AddNewNo Then
            ' With the default True, the number comes from GetNewNo under the "PROJECT" key and
            ' PrOrder is set to match; for example, a new number 42 gives PrOrder 42.0. With
            ' False, both PrNo and PrOrder keep what was set beforehand.
            m_PrNo = cMyMethod.GetData.GetNewNo("PROJECT")
            m_PrOrder = m_PrNo
        End If

        ' Twenty-one values are bound by position in the order of the Add calls below, so adding
        ' or reordering a column means changing both lists together.
        Dim strSQL As String = " INSERT  INTO  ProjectTable  VALUES " & _
                  " (PrNo, PrCreateDate, PrTitle, PrParent, PrStatus, PrProgress," & _
                  " PrAutoCalc, PrMemo, PrMemoRTF, PrOutcome, PrOutcomeRTF, PrCat," & _
                  " PrStartDate, PrEndDate, PrOrder, PrColor, PrContLink, PrAttachLink," & _
                  " PrPrivateChk, PrActTotal, PrActCompleted)"

        ' dbCon is used as it stands; there is no OpenDB here, so the caller must have opened it.
        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
        sqlCmd.Parameters.Add("PrNo", OleDb.OleDbType.Integer).Value = m_PrNo
        sqlCmd.Parameters.Add("PrCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_PrCreateDate
        ' The title is bound with size 200; apart from the date strings, it is the only text
        ' parameter given a length.
        sqlCmd.Parameters.Add("PrTitle", OleDb.OleDbType.VarWChar, 200).Value = m_PrTitle
        sqlCmd.Parameters.Add("PrParent", OleDb.OleDbType.Integer).Value = m_PrParent
        sqlCmd.Parameters.Add("PrStatus", OleDb.OleDbType.Integer).Value = m_PrStatus
        sqlCmd.Parameters.Add("PrProgress", OleDb.OleDbType.Integer).Value = m_PrProgress
        sqlCmd.Parameters.Add("PrAutoCalc", OleDb.OleDbType.Boolean).Value = m_PrAutoCalc
        sqlCmd.Parameters.Add("PrMemo", OleDb.OleDbType.VarWChar).Value = m_PrMemo
        sqlCmd.Parameters.Add("PrMemoRTF", OleDb.OleDbType.VarWChar).Value = m_PrMemoRTF
        sqlCmd.Parameters.Add("PrOutcome", OleDb.OleDbType.VarWChar).Value = m_PrOutcome
        sqlCmd.Parameters.Add("PrOutcomeRTF", OleDb.OleDbType.VarWChar).Value = m_PrOutcomeRTF
        sqlCmd.Parameters.Add("PrCat", OleDb.OleDbType.Integer).Value = m_PrCat
        sqlCmd.Parameters.Add("PrStartDate", OleDb.OleDbType.VarWChar, 8).Value = m_PrStartDate
        sqlCmd.Parameters.Add("PrEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_PrEndDate
        sqlCmd.Parameters.Add("PrOrder", OleDb.OleDbType.Double).Value = m_PrOrder
        sqlCmd.Parameters.Add("PrColor", OleDb.OleDbType.Integer).Value = m_PrColor
        sqlCmd.Parameters.Add("PrContLink", OleDb.OleDbType.VarWChar).Value = m_PrContLink
        sqlCmd.Parameters.Add("PrAttachLink", OleDb.OleDbType.VarWChar).Value = m_PrAttachLink
        sqlCmd.Parameters.Add("PrPrivateChk", OleDb.OleDbType.Boolean).Value = m_PrPrivateChk
        ' Both counters start at 0 for every new row, since no field of this class holds them.
        sqlCmd.Parameters.Add("PrActTotal", OleDb.OleDbType.Integer).Value = 0
        sqlCmd.Parameters.Add("PrActCompleted", OleDb.OleDbType.Integer).Value = 0

        sqlCmd.ExecuteNonQuery()

    End Sub

    Public Sub UpdateData()

        ' Twenty ? marks are filled in order, while the key is written into the text from m_PrNo.
        ' The object must therefore hold the intended PrNo, as it does after Set_m_DataByNo, or a
        ' different row, or none, is updated.
        Dim strSQL As String = "UPDATE  ProjectTable " & _
                  "  SET PrCreateDate= ?, " & _
                  "PRTitle= ?, " & _
                  "PRParent= ?, " & _
                  "PRStatus= ?, " & _
                  "PRProgress= ?, " & _
                  "PRAutoCalc= ?, " & _
                  "PRMemo= ?, " & _
                  "PRMemoRTF= ?, " & _
                  "PROutcome= ?, " & _
                  "PROutcomeRTF= ?, " & _
                  "PRCat= ?, " & _
                  "PRStartDate= ?, " & _
                  "PREndDate= ?, " & _
                  "PROrder= ?, " & _
                  "PRColor= ?, " & _
                  "PRContLink= ?, " & _
                  "PRAttachLink= ?, " & _
                  "PRPrivateChk= ?, " & _
                  "PrActTotal= PrActTotal + ?, " & _
                  "PrActCompleted= PrActCompleted + ? " & _
                  "WHERE PrNo =" & m_PrNo

        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)

        ' Same order as the SET list above, because OleDb ignores the names given here and binds
        ' by position.
        sqlCmd.Parameters.Add("PrCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_PrCreateDate
        sqlCmd.Parameters.Add("PrTitle", OleDb.OleDbType.VarWChar, 200).Value = m_PrTitle
        sqlCmd.Parameters.Add("PrParent", OleDb.OleDbType.Integer).Value = m_PrParent
        sqlCmd.Parameters.Add("PrStatus", OleDb.OleDbType.Integer).Value = m_PrStatus
        sqlCmd.Parameters.Add("PrProgress", OleDb.OleDbType.Integer).Value = m_PrProgress
        sqlCmd.Parameters.Add("PrAutoCalc", OleDb.OleDbType.Boolean).Value = m_PrAutoCalc
        sqlCmd.Parameters.Add("PrMemo", OleDb.OleDbType.VarWChar).Value = m_PrMemo
        sqlCmd.Parameters.Add("PrMemoRTF", OleDb.OleDbType.VarWChar).Value = m_PrMemoRTF
        sqlCmd.Parameters.Add("PrOutcome", OleDb.OleDbType.VarWChar).Value = m_PrOutcome
        sqlCmd.Parameters.Add("PrOutcomeRTF", OleDb.OleDbType.VarWChar).Value = m_PrOutcomeRTF
        sqlCmd.Parameters.Add("PrCat", OleDb.OleDbType.Integer).Value = m_PrCat
        sqlCmd.Parameters.Add("PrStartDate", OleDb.OleDbType.VarWChar, 8).Value = m_PrStartDate
        sqlCmd.Parameters.Add("PrEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_PrEndDate
        sqlCmd.Parameters.Add("PrOrder", OleDb.OleDbType.Double).Value = m_PrOrder
        sqlCmd.Parameters.Add("PrColor", OleDb.OleDbType.Integer).Value = m_PrColor
        sqlCmd.Parameters.Add("PrContLink", OleDb.OleDbType.VarWChar).Value = m_PrContLink
        sqlCmd.Parameters.Add("PrAttachLink", OleDb.OleDbType.VarWChar).Value = m_PrAttachLink
        sqlCmd.Parameters.Add("PrPrivateChk", OleDb.OleDbType.Boolean).Value = m_PrPrivateChk
        ' Both counters are sent 0, which is added to what the table holds, so they keep their
        ' values. The class keeps no value for them that it could send back.
        sqlCmd.Parameters.Add("PrActTotal", OleDb.OleDbType.Integer).Value = 0
        sqlCmd.Parameters.Add("PrActCompleted", OleDb.OleDbType.Integer).Value = 0

        sqlCmd.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Opens its own connection, so it can be called without the caller opening dbCon, and closes
    ''' it once both deletes have run.
    ''' </summary>
    Public Sub DeleteDataByNo(ByVal DelNo As Integer)

        Call OpenDB()

        ' The project row is removed first and its actions second, both on the one connection
        ' opened above.
        Dim strSQL As String = "DELETE * FROM ProjectTable WHERE PrNo = " & DelNo

        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
        sqlCmd.ExecuteNonQuery()

        '删除所有与该项目相关的Action
        strSQL = "DELETE * "
        ' Actions are matched by the deleted number, DelNo, not by m_PrNo.
        strSQL &= "FROM ActionTable  WHERE NaPrjLinkNo = " & DelNo
        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
        sqlCmd.ExecuteNonQuery()

        Call CloseDB()

    End Sub


    ''' <summary>
    ''' By no retrieve data
    ''' </summary>
    ''' <param name="MyNo">Input data no</param>
    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)

        ' Assigned before the query, so PrNo holds MyNo even when no row is found.
        m_PrNo = MyNo

        OpenDB()

        Dim strSQL As String = "SELECT * FROM ProjectTable "
        strSQL &= "WHERE PrNo = " & m_PrNo

        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
        DR = sqlCmd.ExecuteReader

        ' Only the first returned row is read.
        If DR.Read Then

            ' Values are assigned straight from the reader without ToString, so each column must
            ' hold a value the field's type accepts. The dates stay as stored strings until a Date
            ' property is read.
            m_PrCreateDate = DR("PrCreateDate")
            m_PrTitle = DR("PrTitle")
            m_PrParent = DR("PrParent")
            m_PrStatus = DR("PrStatus")
            m_PrProgress = DR("PrProgress")
            m_PrAutoCalc = DR("PrAutoCalc")
            m_PrMemo = DR("PrMemo")
            m_PrMemoRTF = DR("PrMemoRTF")
            m_PrOutcome = DR("PrOutcome")
            m_PrOutcomeRTF = DR("PrOutcomeRTF")
            m_PrCat = DR("PrCat")
            m_PrStartDate = DR("PrStartDate")
            m_PrEndDate = DR("PrEndDate")
            ' The order is loaded as stored, so a later UpdateData writes the same PrOrder back
            ' unless it was changed in between.
            m_PrOrder = DR("PrOrder")
            m_PrColor = DR("PrColor")
            m_PrContLink = DR("PrContLink")
            m_PrAttachLink = DR("PrAttachLink")
            m_PrPrivateChk = DR("PrPrivateChk")

        Else
            ' With no matching row, only PrNo has changed; every other field keeps its earlier
            ' value, and MsgError reports the miss.
            MsgError(strLng_Message(MsgReturnNo.msgReturn46))
        End If


        ' The reader is closed and cleared before CloseDB releases the connection.
        DR.Close()
        DR = Nothing

        CloseDB()


    End Sub


End Class

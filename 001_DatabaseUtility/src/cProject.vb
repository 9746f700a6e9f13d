''' <summary>
''' Holds one row of ProjectTable in memory and moves it to and from the database through the shared
''' dbCon, sqlCmd and DR. The creation, start and end dates are kept as database text and converted
''' to Date only in their properties. AddData and UpdateData run on a connection the caller has
''' already opened, while DeleteDataByNo and Set_m_DataByNo open and close it themselves. The table
''' has PrActTotal and PrActCompleted columns with no field here: AddData starts them at zero and
''' UpdateData leaves them as they are. Deleting a project also deletes the ActionTable rows whose
''' NaPrjLinkNo is that project's number.
''' </summary>
Public Class cProject


    '   DataBase Info
    Private m_PrNo As Integer
    Private m_PrCreateDate As String
    Private m_PrTitle As String
    ''' <summary>
    ''' Holds a project number, per the PrParent property comment; an object whose parent was never
    ''' set stores 0, the Integer default.
    ''' </summary>
    Private m_PrParent As Integer
    Private m_PrStatus As Integer

    Private m_PrProgress As Integer
    Private m_PrAutoCalc As Boolean

    Private m_PrMemo As String
    Private m_PrMemoRTF As String
    Private m_PrOutcome As String
    Private m_PrOutcomeRTF As String

    Private m_PrCat As Integer

    ''' <summary>
    ''' Start and end dates use the same text form as the creation date and are sent with a declared
    ''' size of 8, like PrCreateDate.
    ''' </summary>
    Private m_PrStartDate As String
    Private m_PrEndDate As String

    ''' <summary>
    ''' Set by AddData to the new PrNo when a number is generated; otherwise it changes only through
    ''' the PrOrder property or a loaded row.
    ''' </summary>
    Private m_PrOrder As Double
    Private m_PrColor As Integer

    Private m_PrContLink As String
    Private m_PrAttachLink As String
    Private m_PrPrivateChk As Boolean


    Public Property PrNo() As Integer
        Get
            PrNo = m_PrNo
        End Get
        Set(ByVal value As Integer)
            m_PrNo = value
        End Set
    End Property

    Public Property PrCreateDate() As Date
        Get
            PrCreateDate = DBstrToDate(m_PrCreateDate)
        End Get
        Set(ByVal value As Date)
            m_PrCreateDate = DateToDBStr(value)
        End Set
    End Property

    Public Property PrTitle() As String
        Get
            PrTitle = m_PrTitle
        End Get
        Set(ByVal value As String)
            m_PrTitle = value
        End Set
    End Property

    Public Property PrParent() As Integer 'ProjectNO
        Get
            PrParent = m_PrParent
        End Get
        Set(ByVal value As Integer)
            m_PrParent = value
        End Set
    End Property

    Public Property PrStatus() As Integer
        Get
            PrStatus = m_PrStatus
        End Get
        Set(ByVal value As Integer)
            m_PrStatus = value
        End Set
    End Property

    Public Property PrProgress() As Integer 'ProgressRate
        Get
            PrProgress = m_PrProgress
        End Get
        Set(ByVal value As Integer)
            m_PrProgress = value
        End Set
    End Property

    Public Property PrAutoCalc() As Boolean
        Get
            PrAutoCalc = m_PrAutoCalc
        End Get
        Set(ByVal value As Boolean)
            m_PrAutoCalc = value
        End Set
    End Property

    Public Property PrMemo() As String
        Get
            PrMemo = m_PrMemo
        End Get
        Set(ByVal value As String)
            m_PrMemo = value
        End Set
    End Property

    Public Property PrMemoRTF() As String
        Get
            PrMemoRTF = m_PrMemoRTF
        End Get
        Set(ByVal value As String)
            m_PrMemoRTF = value
        End Set
    End Property

    Public Property PrOutcome() As String
        Get
            PrOutcome = m_PrOutcome
        End Get
        Set(ByVal value As String)
            m_PrOutcome = value
        End Set
    End Property

    Public Property PrOutcomeRTF() As String
        Get
            PrOutcomeRTF = m_PrOutcomeRTF
        End Get
        Set(ByVal value As String)
            m_PrOutcomeRTF = value
        End Set
    End Property

    Public Property PrCat() As Integer
        Get
            PrCat = m_PrCat
        End Get
        Set(ByVal value As Integer)
            m_PrCat = value
        End Set
    End Property

    Public Property PrStartDate() As Date
        Get
            PrStartDate = DBstrToDate(m_PrStartDate)
        End Get
        Set(ByVal value As Date)
            m_PrStartDate = DateToDBStr(value)
        End Set
    End Property

    Public Property PrEndDate() As Date
        Get
            PrEndDate = DBstrToDate(m_PrEndDate)
        End Get
        Set(ByVal value As Date)
            m_PrEndDate = DateToDBStr(value)
        End Set
    End Property

    Public Property PrOrder() As Double
        Get
            PrOrder = m_PrOrder
        End Get
        Set(ByVal value As Double)
            m_PrOrder = value
        End Set
    End Property

    Public Property PrColor() As Integer
        Get
            PrColor = m_PrColor
        End Get
        Set(ByVal value As Integer)
            m_PrColor = value
        End Set
    End Property

    Public Property PrContLink() As String
        Get
            PrContLink = m_PrContLink
        End Get
        Set(ByVal value As String)
            m_PrContLink = value
        End Set
    End Property

    Public Property PrAttachLink() As String
        Get
            PrAttachLink = m_PrAttachLink
        End Get
        Set(ByVal value As String)
            m_PrAttachLink = value
        End Set
    End Property

    Public Property PrPrivateChk() As Boolean
        Get
            PrPrivateChk = m_PrPrivateChk
        End Get
        Set(ByVal value As Boolean)
            m_PrPrivateChk = value
        End Set
    End Property
    Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)
        ' With a new number the order is seeded from it: if GetNewNo("PROJECT") returns 42,
        ' PrOrder becomes 42.0. With False, both PrNo and PrOrder stay as the caller set them.
        If AddNewNo = True Then
            m_PrNo = GetNewNo("PROJECT")
            m_PrOrder = m_PrNo
        End If
        Dim sql As String
        sql = " INSERT  INTO  ProjectTable  VALUES  (PrNo, PrCreateDate, PrTitle, PrParent, PrStatus, PrProgress, PrAutoCalc, PrMemo, PrMemoRTF, PrOutcome, PrOutcomeRTF, PrCat, PrStartDate, PrEndDate, PrOrder, PrColor, PrContLink, PrAttachLink, PrPrivateChk, PrActTotal, PrActCompleted)"

        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
        ' Bound by position, so the twenty-one Adds follow the twenty-one names in the VALUES list
        ' exactly; reordering either side shifts values into the wrong columns.
        sqlCmd.Parameters.Add("PrNo", OleDb.OleDbType.Integer).Value = m_PrNo
        sqlCmd.Parameters.Add("PrCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_PrCreateDate
        ' The title is declared with size 200.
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
        ' PrActTotal and PrActCompleted have no field in this class, so a new row always starts
        ' both counts at 0.
        sqlCmd.Parameters.Add("PrActTotal", OleDb.OleDbType.Integer).Value = 0
        sqlCmd.Parameters.Add("PrActCompleted", OleDb.OleDbType.Integer).Value = 0

        sqlCmd.ExecuteNonQuery()

    End Sub

    Public Sub UpdateData()

        Dim sql As String
        ' PrNo is concatenated into the WHERE clause, so twenty ? markers are bound in Add order.
        ' Several column names are written with a capital R here; Jet matches column names without
        ' regard to case.
        sql = "UPDATE  ProjectTable  " _
        & " SET PrCreateDate= ?, PRTitle= ?, PRParent= ?, PRStatus= ?, PRProgress= ?, PRAutoCalc= ?, " _
        & "PRMemo= ?, PRMemoRTF= ?, PROutcome= ?, PROutcomeRTF= ?, PRCat= ?, PRStartDate= ?, PREndDate= ?, PROrder= ?, " _
        & "PRColor= ?, PRContLink= ?, PRAttachLink= ?, PRPrivateChk= ?, PrActTotal= PrActTotal + ?, PrActCompleted= PrActCompleted + ? WHERE PrNo =" & m_PrNo


        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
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
        ' Both counts are updated as column plus parameter, and both parameters are 0, so the
        ' stored counts stay as they were. A project with PrActTotal 5 still has 5 after
        ' UpdateData.
        sqlCmd.Parameters.Add("PrActTotal", OleDb.OleDbType.Integer).Value = 0
        sqlCmd.Parameters.Add("PrActCompleted", OleDb.OleDbType.Integer).Value = 0

        sqlCmd.ExecuteNonQuery()

    End Sub

    Public Sub DeleteDataByNo(ByVal DelNo As Integer)
        Dim sql As String

        ' One open connection serves both deletes. Nothing groups them into a transaction, so if
        ' the second statement fails, the project row is already gone.
        OpenDB()

        'ProjectTableからDelNoと一致するレコードを削除するSQL
        sql = "DELETE * FROM ProjectTable WHERE PrNo = " & DelNo
        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
        sqlCmd.ExecuteNonQuery()
        'リンクされていたアクションも削除する
        sql = "DELETE * "
        ' Actions are matched by NaPrjLinkNo equal to the deleted project number; a project with
        ' no linked actions simply matches no rows.
        sql = sql & "FROM ActionTable  WHERE NaPrjLinkNo = " & DelNo
        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
        DR = sqlCmd.ExecuteReader()

        CloseDB()
    End Sub
    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
        ' PrNo is set before the query, so if no row matches, the object carries the new number
        ' with its previous field values.
        m_PrNo = MyNo
        OpenDB()

        Dim sql As String
        sql = "SELECT * FROM ProjectTable "
        sql = sql & "WHERE PrNo = " & m_PrNo
        sqlCmd = New OleDb.OleDbCommand(sql, dbCon)
        DR = sqlCmd.ExecuteReader()

        ' Every column is assigned directly without ToString, so a NULL in any of them fails the
        ' conversion. PrActTotal and PrActCompleted are not read into the object.
        If DR.Read Then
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

            m_PrOrder = DR("PrOrder")
            m_PrColor = DR("PrColor")
            m_PrContLink = DR("PrContLink")
            m_PrAttachLink = DR("PrAttachLink")
            m_PrPrivateChk = DR("PrPrivateChk")

        End If
        DR.Close()
        DR = Nothing
        CloseDB()

    End Sub


End Class       '20110820

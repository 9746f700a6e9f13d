''' <summary>
''' Holds one row of CalMemoTable in private fields and moves it to and from the database through
''' dbCon, sqlCmd and DR, which are declared outside this class and shared with other code. The
''' three date properties store their values as strings: DateToDBStr converts on set and DBstrToDate
''' converts back on get. Set_m_DataByNo and DeleteDataByNo open and close the connection
''' themselves. AddData and UpdateData use dbCon as it stands, so the caller must open it before
''' calling either one and close it afterwards. A typical edit is Set_m_DataByNo, then property
''' changes, then UpdateData.
''' </summary>
Public Class cCalMemo
	Private m_CmNo As Integer
	Public Overridable Property CmNo() As Integer
		Get
			Return m_CmNo
		End Get
		Set(ByVal Value As Integer)
			m_CmNo = Value
		End Set
	End Property
	''' <summary>
	''' This field holds the DateToDBStr form, which AddData and UpdateData send as an 8-character
	''' VarWChar parameter; m_CmDate and m_CmRepEndDate follow the same rule.
	''' </summary>
	Private m_CmCreateDate As String
	Public Overridable Property CmCreateDate() As Date
		Get
			Return DBstrToDate(m_CmCreateDate)
		End Get
		Set(ByVal Value As Date)
			m_CmCreateDate = DateToDBStr(Value)
		End Set
	End Property
	Private m_CmMemo As String
	Public Overridable Property CmMemo() As String
		Get
			Return m_CmMemo
		End Get
		Set(ByVal Value As String)
			m_CmMemo = Value
		End Set
	End Property
	Private m_CmMemoRTF As String
	Public Overridable Property CmMemoRTF() As String
		Get
			Return m_CmMemoRTF
		End Get
		Set(ByVal Value As String)
			m_CmMemoRTF = Value
		End Set
	End Property
	Private m_CmCat As Integer
	Public Overridable Property CmCat() As Integer
		Get
			Return m_CmCat
		End Get
		Set(ByVal Value As Integer)
			m_CmCat = Value
		End Set
	End Property
	Private m_CmDate As String
	Public Overridable Property CmDate() As Date
		Get
			Return DBstrToDate(m_CmDate)
		End Get
		Set(ByVal Value As Date)
			m_CmDate = DateToDBStr(Value)
		End Set
	End Property
	Private m_CmRepChk As Boolean
	Public Overridable Property CmRepChk() As Boolean
		Get
			Return m_CmRepChk
		End Get
		Set(ByVal Value As Boolean)
			m_CmRepChk = Value
		End Set
	End Property
	Private m_CmRepEndDate As String
	Public Overridable Property CmRepEndDate() As Date
		Get
			Return DBstrToDate(m_CmRepEndDate)
		End Get
		Set(ByVal Value As Date)
			m_CmRepEndDate = DateToDBStr(Value)
		End Set
	End Property
	Private m_CmRepFNo As Integer
	Public Overridable Property CmRepFNo() As Integer
		Get
			Return m_CmRepFNo
		End Get
		Set(ByVal Value As Integer)
			m_CmRepFNo = Value
		End Set
	End Property
	Private m_CmRepType As Integer
	Public Overridable Property CmRepType() As Integer
		Get
			Return m_CmRepType
		End Get
		Set(ByVal Value As Integer)
			m_CmRepType = Value
		End Set
	End Property
	Private m_CmPrivateChk As Boolean
	Public Overridable Property CmPrivateChk() As Boolean
		Get
			Return m_CmPrivateChk
		End Get
		Set(ByVal Value As Boolean)
			m_CmPrivateChk = Value
		End Set
	End Property

	''' <summary>
	''' With AddNewNo left True, GetNewNo with the CMEMO key replaces m_CmNo before the insert.
	''' Passing False keeps the number already set through CmNo or Set_m_DataByNo, so a loaded row
	''' can be written back under its own number.
	''' </summary>
	Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)
		If AddNewNo Then m_CmNo = GetNewNo("CMEMO")
		' OleDb binds parameters by position, not by name, so the Add calls below must follow the
		' column order of this VALUES list exactly.
		Dim sqlText As String = " INSERT  INTO  CalMemoTable  VALUES " & _
			" (CmNo, CmCreateDate, CmMemo, CmMemoRTF, CmCat, CmDate, CmRepChk, CmRepEndDate, CmRepFNo, CmRepType, CmPrivateChk)"
		sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)

		With sqlCmd
			.Parameters.Add("CmNo", OleDb.OleDbType.Integer).Value = m_CmNo
			.Parameters.Add("CmCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmCreateDate
			.Parameters.Add("CmMemo", OleDb.OleDbType.VarWChar).Value = m_CmMemo
			.Parameters.Add("CmMemoRTF", OleDb.OleDbType.VarWChar).Value = m_CmMemoRTF
			.Parameters.Add("CmCat", OleDb.OleDbType.Integer).Value = m_CmCat
			.Parameters.Add("CmDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmDate
			.Parameters.Add("CmRepChk", OleDb.OleDbType.Boolean).Value = m_CmRepChk
			.Parameters.Add("CmRepEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmRepEndDate
			.Parameters.Add("CmRepFNo", OleDb.OleDbType.Integer).Value = m_CmRepFNo
			.Parameters.Add("CmRepType", OleDb.OleDbType.Integer).Value = m_CmRepType
			.Parameters.Add("CmPrivateChk", OleDb.OleDbType.Boolean).Value = m_CmPrivateChk

			.ExecuteNonQuery()
		End With
	End Sub

	Public Sub UpdateData()
		' The ? markers are filled in the order the parameters are added below, so that order must
		' match this SET list. The key is appended as text; for example, m_CmNo 12 gives "Where
		' CmNo =12", and CmNo itself is never changed.
		Dim sqlText As String = "UPDATE CalMemoTable " & _
			"Set CmCreateDate = ?, " & _
			"CmMemo = ?, " & _
			"CmMemoRTF = ?, " & _
			"CmCat  = ?, " & _
			"CmDate = ?, " & _
			"CmRepChk = ?, " & _
			"CmRepEndDate = ?, " & _
			"CmRepFNo = ?, " & _
			"CmRepType = ?, " & _
			"CmPrivateChk = ? " & _
			"Where CmNo =" & m_CmNo
		sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)

		With sqlCmd
			.Parameters.Add("CmCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmCreateDate
			.Parameters.Add("CmMemo", OleDb.OleDbType.VarWChar).Value = m_CmMemo
			.Parameters.Add("CmMemoRTF", OleDb.OleDbType.VarWChar).Value = m_CmMemoRTF
			.Parameters.Add("CmCat", OleDb.OleDbType.Integer).Value = m_CmCat
			.Parameters.Add("CmDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmDate
			.Parameters.Add("CmRepChk", OleDb.OleDbType.Boolean).Value = m_CmRepChk
			.Parameters.Add("CmRepEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_CmRepEndDate
			.Parameters.Add("CmRepFNo", OleDb.OleDbType.Integer).Value = m_CmRepFNo
			.Parameters.Add("CmRepType", OleDb.OleDbType.Integer).Value = m_CmRepType
			.Parameters.Add("CmPrivateChk", OleDb.OleDbType.Boolean).Value = m_CmPrivateChk

			.ExecuteNonQuery()
		End With
	End Sub

	''' <summary>
	''' This method uses the DelNo argument, not m_CmNo, and opens its own connection, so it works
	''' on an instance that holds no loaded row.
	''' </summary>
	Public Sub DeleteDataByNo(ByVal DelNo As Integer)
		Dim sqlText As String = "DELETE * FROM CalMemoTable WHERE CmNo = " & DelNo

		OpenDB()
		sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)

		With sqlCmd
			.ExecuteNonQuery()
		End With
		CloseDB()
	End Sub

	''' <summary>
	''' m_CmNo is set before the query runs. If no row matches, the number still changes while every
	''' other field keeps its earlier value.
	''' </summary>
	Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
		m_CmNo = MyNo

		OpenDB()
		Dim sqlText As String = "SELECT * FROM CalMemoTable "
		sqlText = sqlText & "WHERE CmNo = " & m_CmNo
		sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)
		DR = sqlCmd.ExecuteReader()

		If DR.Read Then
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
		End If
		' The shared reader is closed and cleared before CloseDB, so the next command on the
		' connection does not find it still open.
		DR.Close()
		DR = Nothing
		CloseDB()
	End Sub
End Class

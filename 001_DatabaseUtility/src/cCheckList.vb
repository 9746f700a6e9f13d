' Holds one row of HabitTable and reads, inserts, updates and deletes it through the shared dbCon,
' sqlCmd and DR; deleting a row also removes the HabitItemTable rows linked to it. Option Strict
' Off lets the Object values returned by the reader be assigned directly to the typed fields in
' Set_m_DataByNo. AddData and UpdateData expect dbCon to be open already, while Set_m_DataByNo and
' DeleteDataByNo open and close it themselves. The start and end dates treat the default Date as
' "no date" and store it as an empty string rather than as a converted date.
Option Strict Off
Option Explicit On

Public Class cCheckList
	Private m_HbNo As Integer
	Public Overridable Property HbNo() As Integer
		Get
			Return m_HbNo
		End Get
		Set(ByVal Value As Integer)
			m_HbNo = Value
		End Set
	End Property
	Private m_HbCreateDate As String
	Public Overridable Property HbCreateDate() As Date
		Get
			Return DBstrToDate(m_HbCreateDate)
		End Get
		Set(ByVal Value As Date)
			m_HbCreateDate = DateToDBStr(Value)
		End Set
	End Property
	Private m_HbTitle As String
	Public Overridable Property HbTitle() As String
		Get
			Return m_HbTitle
		End Get
		Set(ByVal Value As String)
			m_HbTitle = Value
		End Set
	End Property
	Private m_HbItem As String
	Public Overridable Property HbItem() As String
		Get
			Return m_HbItem
		End Get
		Set(ByVal Value As String)
			m_HbItem = Value
		End Set
	End Property
	Private m_HbStartDate As String
	Public Property HbStartDate() As Date
		Get
			Return DBstrToDate(m_HbStartDate)
		End Get
		Set(ByVal Value As Date)
			' The default Date value, #12:00:00 AM#, is what an unset Date holds. It is stored as
			' an empty string instead of going through DateToDBStr, so a habit can have no start
			' date.
			If Value = #12:00:00 AM# Then
				m_HbStartDate = ""
			Else
				m_HbStartDate = DateToDBStr(Value)
			End If
		End Set
	End Property
	Private m_HbEndDate As String
	Public Property HbEndDate() As Date
		Get
			Return DBstrToDate(m_HbEndDate)
		End Get
		Set(ByVal Value As Date)
			' This setter follows the same rule as HbStartDate: an unset Date becomes an empty
			' string, so a habit can have no end date.
			If Value = #12:00:00 AM# Then
				m_HbEndDate = ""
			Else
				m_HbEndDate = DateToDBStr(Value)
			End If
		End Set
	End Property
	Private m_HbWeek As String
	Public Overridable Property HbWeek() As String
		Get
			Return m_HbWeek
		End Get
		Set(ByVal Value As String)
			m_HbWeek = Value
		End Set
	End Property
	Private m_HbShowInCal As Boolean
	Public Overridable Property HbShowInCal() As Boolean
		Get
			Return m_HbShowInCal
		End Get
		Set(ByVal Value As Boolean)
			m_HbShowInCal = Value
		End Set
	End Property
	Private m_HbMemo As String
	Public Overridable Property HbMemo() As String
		Get
			Return m_HbMemo
		End Get
		Set(ByVal Value As String)
			m_HbMemo = Value
		End Set
	End Property
	Private m_HbPrivateChk As Boolean
	Public Overridable Property HbPrivateChk() As Boolean
		Get
			Return m_HbPrivateChk
		End Get
		Set(ByVal Value As Boolean)
			m_HbPrivateChk = Value
		End Set
	End Property
	''' <summary>
	''' The property is typed Long but limited to the Integer range. The setter goes through CInt,
	''' which throws OverflowException above 2147483647 or below -2147483648, and AddData and
	''' UpdateData send the value as an Integer parameter.
	''' </summary>
	Private m_HbCat As Long
	Public Overridable Property HbCat() As Long
		Get
			HbCat = m_HbCat
		End Get
		Set(ByVal Value As Long)
			m_HbCat = CInt(Value)
		End Set
	End Property
	
	''' <summary>
	''' Unlike cCalMemo.AddData, this method has no option to keep the current number. m_HbNo is
	''' always replaced by a new value from the HABIT key before the row is written.
	''' </summary>
	Public Sub AddData()
		m_HbNo = GetNewNo("HABIT")	' ID 값을 구한다.
		' Values bind by position, so the Add order below must follow this VALUES list. HbTitle is
		' sized to 200 characters and HbWeek to 20.
		Dim sqlText As String = " INSERT  INTO  HabitTable  VALUES " & _
		" (HbNo, HbCreateDate, HbTitle, HbItem, HbStartDate, HbEndDate, HbWeek, HbShowInCal, " & _
			   "HbMemo, HbPrivateChk, HbCat)"
		sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)
		
		With sqlCmd
			.Parameters.Add("HbNo", OleDb.OleDbType.Integer).Value = m_HbNo
			.Parameters.Add("HbCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbCreateDate
			.Parameters.Add("HbTitle", OleDb.OleDbType.VarWChar, 200).Value = m_HbTitle
			.Parameters.Add("HbItem", OleDb.OleDbType.VarWChar).Value = m_HbItem
			.Parameters.Add("HbStartDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbStartDate
			.Parameters.Add("HbEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbEndDate
			.Parameters.Add("HbWeek", OleDb.OleDbType.VarWChar, 20).Value = m_HbWeek
			.Parameters.Add("HbShowInCal", OleDb.OleDbType.Boolean).Value = m_HbShowInCal
			.Parameters.Add("HbMemo", OleDb.OleDbType.VarWChar).Value = m_HbMemo
			.Parameters.Add("HbPrivateChk", OleDb.OleDbType.Boolean).Value = m_HbPrivateChk
			.Parameters.Add("HbCat", OleDb.OleDbType.Integer).Value = m_HbCat
			
			.ExecuteNonQuery()
		End With
	End Sub

	Public Sub UpdateData()
		' Each ? is filled in the order the parameters are added, from HbCreateDate first to HbCat
		' last. HbNo is never rewritten; it only selects the row.
		Dim sqlText As String = "UPDATE HabitTable " & _
								"Set HbCreateDate = ?, " & _
								"HbTitle = ?, " & _
								"HbItem = ?, " & _
								"HbStartDate = ?, " & _
								"HbEndDate = ?, " & _
								"HbWeek = ?, " & _
								"HbShowInCal = ?, " & _
								"HbMemo = ?, " & _
								"HbPrivateChk = ?, " & _
								"HbCat = ? " & _
								"Where HbNo =" & m_HbNo

		sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)

		With sqlCmd
			.Parameters.Add("HbCreateDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbCreateDate
			.Parameters.Add("HbTitle", OleDb.OleDbType.VarWChar, 200).Value = m_HbTitle
			.Parameters.Add("HbItem", OleDb.OleDbType.VarWChar).Value = m_HbItem
			.Parameters.Add("HbStartDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbStartDate
			.Parameters.Add("HbEndDate", OleDb.OleDbType.VarWChar, 8).Value = m_HbEndDate
			.Parameters.Add("HbWeek", OleDb.OleDbType.VarWChar, 20).Value = m_HbWeek
			.Parameters.Add("HbShowInCal", OleDb.OleDbType.Boolean).Value = m_HbShowInCal
			.Parameters.Add("HbMemo", OleDb.OleDbType.VarWChar).Value = m_HbMemo
			.Parameters.Add("HbPrivateChk", OleDb.OleDbType.Boolean).Value = m_HbPrivateChk
			.Parameters.Add("HbCat", OleDb.OleDbType.Integer).Value = m_HbCat

			.ExecuteNonQuery()
		End With
	End Sub

	''' <summary>
	''' This method removes the habit, then every HabitItemTable row whose HiLinkNo equals the same
	''' number, so linked items are not left behind. The two statements run as separate commands, so
	''' if the second one fails, the first has already taken effect.
	''' </summary>
	Public Sub DeleteDataByNo(ByVal DelNo As Integer)
		Dim sqlText As String = "DELETE * FROM HabitTable WHERE HbNo = " & DelNo
		Dim sqlText2 As String = "DELETE * FROM HabitItemTable WHERE HiLinkNo = " & DelNo

		OpenDB()
		sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)
		sqlCmd.ExecuteNonQuery()
		sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText2, dbCon)
		sqlCmd.ExecuteNonQuery()

		CloseDB()
	End Sub

	''' <summary>
	''' m_HbNo is set before the query runs. With no matching row, the number changes but every
	''' other field keeps its earlier value.
	''' </summary>
	Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
		m_HbNo = MyNo

		OpenDB()
		Dim sqlText As String = "SELECT * FROM HabitTable "
		sqlText = sqlText & "WHERE HbNo = " & m_HbNo
		sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)

		DR = sqlCmd.ExecuteReader()
		If DR.Read Then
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
		End If
		DR.Close()
		DR = Nothing
		CloseDB()
	End Sub
End Class

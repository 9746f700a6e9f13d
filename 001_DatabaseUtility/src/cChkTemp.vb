''' <summary>
''' Holds one row of ChkTempTable (number, title, list text and category) and reads, inserts,
''' updates and deletes it through the shared dbCon, sqlCmd and DR. AddData and UpdateData run on
''' dbCon as it stands, so the caller must open the connection first. DeleteDataByNo and
''' Set_m_DataByNo open and close the connection around their own command. Unlike the other loaders
''' shown, Set_m_DataByNo guards its reader with Try/Finally and turns null text columns into empty
''' strings.
''' </summary>
Public Class cChkTemp

    Private m_CtNo As Integer
    Public Overridable Property CtNo() As Integer
        Get
            Return m_CtNo
        End Get
        Set(ByVal Value As Integer)
            m_CtNo = Value
        End Set
    End Property

    Private m_CtTitle As String
    Public Overridable Property CtTitle() As String
        Get
            Return m_CtTitle
        End Get
        Set(ByVal Value As String)
            m_CtTitle = Value
        End Set
    End Property

    Private m_CtList As String
    Public Overridable Property CtList() As String
        Get
            Return m_CtList
        End Get
        Set(ByVal Value As String)
            m_CtList = Value
        End Set
    End Property

    Private m_CtCat As Integer
    Public Overridable Property CtCat() As Integer
        Get
            Return m_CtCat
        End Get
        Set(ByVal Value As Integer)
            m_CtCat = Value
        End Set
    End Property

    ''' <summary>
    ''' This method always takes a fresh number from the CHKTMP key, overwriting any CtNo set
    ''' earlier. It then binds the four values by position, in the order of the VALUES list.
    ''' </summary>
    Public Sub AddData()
        m_CtNo = GetNewNo("CHKTMP")	' ID 값을 구한다.
        Dim sqlText As String = " INSERT  INTO  ChkTempTable  VALUES " & _
                   " (CtNo, CtTitle, CtList, CtCat)"
        sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)

        With sqlCmd
            .Parameters.Add("CtNo", OleDb.OleDbType.Integer).Value = m_CtNo
            .Parameters.Add("CtTitle", OleDb.OleDbType.VarWChar, 200).Value = m_CtTitle
            .Parameters.Add("CtList", OleDb.OleDbType.VarWChar).Value = m_CtList
            .Parameters.Add("CtCat", OleDb.OleDbType.Integer).Value = m_CtCat

            .ExecuteNonQuery()
        End With
    End Sub

    Public Sub UpdateData()
        ' CtTitle, CtList and CtCat fill the three ? markers in the order their parameters are
        ' added. CtTitle is limited to 200 characters, and CtNo only selects the row.
        Dim sqlText As String = "UPDATE ChkTempTable " & _
            "Set CtTitle = ?, " & _
            "CtList  = ?, " & _
            "CtCat = ? " & _
            "Where CtNo =" & m_CtNo
        sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)

        With sqlCmd
            .Parameters.Add("CtTitle", OleDb.OleDbType.VarWChar, 200).Value = m_CtTitle
            .Parameters.Add("CtList", OleDb.OleDbType.VarWChar).Value = m_CtList
            .Parameters.Add("CtCat", OleDb.OleDbType.Integer).Value = m_CtCat

            .ExecuteNonQuery()
        End With
    End Sub

    Public Sub DeleteDataByNo(ByVal DelNo As Integer)
        ' This method uses the DelNo argument rather than m_CtNo and manages its own connection.
        Dim sqlText As String = "DELETE * FROM ChkTempTable WHERE CtNo = " & DelNo

        OpenDB()
        sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)

        With sqlCmd
            .ExecuteNonQuery()
        End With
        CloseDB()
    End Sub

    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
        ' The number is set before the query runs, so if no row matches, the other fields keep
        ' their earlier values.
        m_CtNo = MyNo

        OpenDB()
        Dim sqlText As String = "SELECT * FROM ChkTempTable "
        sqlText = sqlText & "WHERE CtNo = " & m_CtNo
        sqlCmd = New System.Data.OleDb.OleDbCommand(sqlText, dbCon)
        DR = sqlCmd.ExecuteReader()

        ' Convert.ToString turns a DBNull title or list into an empty string instead of failing.
        ' The Finally block closes the reader and the connection even when a read or the CtCat
        ' assignment throws.
        Try
            If DR.Read Then
                m_CtTitle = Convert.ToString(DR("CtTitle"))
                m_CtList = Convert.ToString(DR("CtList"))
                m_CtCat = DR("CtCat")
            End If
        Finally
            DR.Close()
            DR = Nothing
            CloseDB()
        End Try
    End Sub
End Class

''' <summary>
''' Holds one inbox record in memory and copies it to and from InboxTable through OleDb commands.
''' The collect date is kept as the string the database stores, and the IbCollectDate property
''' converts it through cMyMethod.Change on each get and set. AddData and UpdateData use dbCon as it
''' stands and never open or close it, so the caller must open it first. DeleteDataByNo and
''' Set_m_DataByNo open and close the connection around their own query. Set_m_DataByNo fills the
''' fields from a row, after which the properties or UpdateData work on those values.
''' </summary>
Public Class cInbox
    Private m_IbNo As Integer
    ''' <summary>
    ''' Kept in the database string form rather than as a Date, so AddData and UpdateData can bind
    ''' it directly as a VarWChar parameter of size 8.
    ''' </summary>
    Private m_IbCollectDate As String
    Private m_IbMemo As String
    Private m_IbMemoRTF As String
    Private m_IbAttachLink As String
    Private m_IbPrivateChk As Boolean

#Region "[Property Get and Set]"

    Public Overridable Property IbNo() As Integer
        Get
            Return m_IbNo
        End Get
        Set(ByVal Value As Integer)
            m_IbNo = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing caches the Date value: each get parses the stored string again, and each set formats
    ''' the Date back into it.
    ''' </summary>
    Public Overridable Property IbCollectDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(m_IbCollectDate)
        End Get
        Set(ByVal Value As Date)
            m_IbCollectDate = cMyMethod.Change.DateToDBStr(Value)
        End Set
    End Property

    Public Overridable Property IbMemo() As String
        Get
            Return m_IbMemo
        End Get
        Set(ByVal Value As String)
            m_IbMemo = Value
        End Set
    End Property

    Public Overridable Property IbMemoRTF() As String
        Get
            Return m_IbMemoRTF
        End Get
        Set(ByVal Value As String)
            m_IbMemoRTF = Value
        End Set
    End Property

    Public Overridable Property IbAttachLink() As String
        Get
            Return m_IbAttachLink
        End Get
        Set(ByVal Value As String)
            m_IbAttachLink = Value
        End Set
    End Property

    Public Overridable Property IbPrivateChk() As Boolean
        Get
            Return m_IbPrivateChk
        End Get
        Set(ByVal Value As Boolean)
            m_IbPrivateChk = Value
        End Set
    End Property

#End Region

    Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)

        ' With the default True, a fresh number comes from GetNewNo under the "INBOX" key. Passing
        ' False inserts whatever IbNo already holds.
        If AddNewNo Then
            m_IbNo = cMyMethod.GetData.GetNewNo("INBOX")
        End If

        Dim strSQL As String = " INSERT  INTO  InboxTable  VALUES " & _
                  " (IbNo, IbCollectDate, IbMemo, IbMemoRTF, IbAttachLink, IbPrivateChk)"
        ' OleDb binds parameters by position, not by name, so the Add calls below must follow the
        ' order of the VALUES list. There is no OpenDB call here, so dbCon must already be open.
        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
        sqlCmd.Parameters.Add("IbNo", OleDb.OleDbType.Integer).Value = m_IbNo
        sqlCmd.Parameters.Add("IbCollectDate", OleDb.OleDbType.VarWChar, 8).Value = m_IbCollectDate
        sqlCmd.Parameters.Add("IbMemo", OleDb.OleDbType.VarWChar).Value = m_IbMemo
        sqlCmd.Parameters.Add("IbMemoRTF", OleDb.OleDbType.VarWChar).Value = m_IbMemoRTF
        sqlCmd.Parameters.Add("IbAttachLink", OleDb.OleDbType.VarWChar).Value = m_IbAttachLink
        sqlCmd.Parameters.Add("IbPrivateChk", OleDb.OleDbType.Boolean).Value = m_IbPrivateChk
        sqlCmd.ExecuteNonQuery()

    End Sub

    Public Sub UpdateData()

        ' The five ? marks are filled in the order of the Add calls below, while the key is
        ' written into the text from m_IbNo. On an object never loaded or numbered that key is 0.
        Dim strSQL As String = "UPDATE InboxTable " & _
                    "Set IbCollectDate = ?, " & _
                    "IbMemo  = ?, " & _
                    "IbMemoRTF = ?, " & _
                    "IbAttachLink = ?, " & _
                    "IbPrivateChk = ? " & _
                    "Where IbNo =" & m_IbNo

        sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)

        sqlCmd.Parameters.Add("IbCollectDate", OleDb.OleDbType.VarWChar, 8).Value = m_IbCollectDate
        sqlCmd.Parameters.Add("IbMemo", OleDb.OleDbType.VarWChar).Value = m_IbMemo
        sqlCmd.Parameters.Add("IbMemoRTF", OleDb.OleDbType.VarWChar).Value = m_IbMemoRTF
        sqlCmd.Parameters.Add("IbAttachLink", OleDb.OleDbType.VarWChar).Value = m_IbAttachLink
        sqlCmd.Parameters.Add("IbPrivateChk", OleDb.OleDbType.Boolean).Value = m_IbPrivateChk
        sqlCmd.ExecuteNonQuery()

    End Sub

    Public Sub DeleteDataByNo(ByVal DelNo As Integer)

        ' Deletes by the number passed in, not by m_IbNo, so this object's own fields are left as
        ' they were.
        Dim strSQL As String = "DELETE * FROM InboxTable WHERE IbNo = " & DelNo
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

        ' Assigned before the query runs, so IbNo holds MyNo even when no row is found.
        m_IbNo = MyNo

        OpenDB()

        Try
            Dim strSQL As String = "SELECT * FROM InboxTable "
            strSQL &= "WHERE IbNo = " & m_IbNo

            sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader

            ' Only the first returned row is read.
            If DR.Read Then

                m_IbCollectDate = DR("IbCollectDate")
                ' ToString turns a DBNull column into an empty string, so these three text fields
                ' never hold DBNull after a load.
                m_IbMemo = DR("IbMemo").ToString()
                m_IbMemoRTF = DR("IbMemoRTF").ToString()
                m_IbAttachLink = DR("IbAttachLink").ToString()
                m_IbPrivateChk = DR("IbPrivateChk")

            Else
                ' When no row matches, every field except IbNo keeps its earlier value, and the
                ' miss is reported through MsgError instead of an exception.
                MsgError(strLng_Message(MsgReturnNo.msgReturn46))
            End If
        Finally
            ' The Finally block runs even when reading throws, so the reader is closed and CloseDB
            ' runs on every path.
            If DR IsNot Nothing Then
                DR.Close()
                DR = Nothing
            End If

            CloseDB()
        End Try

    End Sub

End Class

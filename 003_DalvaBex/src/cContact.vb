' Holds one contact record as private fields that mirror the ContactTable columns, and moves that
' record to and from an OLE DB database. Set_m_DataByNo loads a row into the fields, and AddData
' and UpdateData write the fields back as bound parameters. DeleteDataByNo strips the contact's
' "$No$" link token from ActionTable and ProjectTable, then deletes the contact row and its photo.
' Photo bytes live apart in PhotoTable under the same number and pass through a PictureBox as
' JPEG. Every method reuses the shared sqlCmd, DR and dbCon objects, so each call replaces
' whatever command or reader a previous call left in them.
Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' The fields are plain state with no validation. Only CoCreateDate converts between its stored
''' string and a Date, so every other value reaches the database exactly as it was set.
''' </summary>
Public Class cContact

#Region "Columns"
    ' Primary key
    Private m_CoNo As Integer

    ''' <summary>
    ''' Callers set this directly before UpdateData. AddData overwrites it when AddNewNo is True,
    ''' and Set_m_DataByNo overwrites it even when no row is found. UpdateData and DeleteDataByNo
    ''' splice the number into the SQL text instead of binding it.
    ''' </summary>
    Public Overridable Property CoNo() As Integer
        Get
            Return m_CoNo
        End Get
        Set(ByVal Value As Integer)
            m_CoNo = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept in the database's string form rather than as a Date, so AddData and UpdateData bind it
    ''' unchanged as an 8-character VarWChar, and Set_m_DataByNo copies the column in without
    ''' conversion.
    ''' </summary>
    Private m_CoCreateDate As String

    ''' <summary>
    ''' Converts on every access through cMyMethod.Change: the getter parses the stored string and
    ''' the setter formats the Date into it, so no Date value is cached in the object.
    ''' </summary>
    Public Overridable Property CoCreateDate() As Date
        Get
            Return cMyMethod.Change.DBstrToDate(m_CoCreateDate)
        End Get
        Set(ByVal Value As Date)
            m_CoCreateDate = cMyMethod.Change.DateToDBStr(Value)
        End Set
    End Property

    Private m_CoCat As Integer

    Public Overridable Property CoCat() As Integer
        Get
            Return m_CoCat
        End Get
        Set(ByVal Value As Integer)
            m_CoCat = Value
        End Set
    End Property

    ''' <summary>
    ''' Both memo fields are bound without a size limit, unlike the other text columns. Nothing in
    ''' this class keeps the plain and RTF copies consistent, so callers must set both.
    ''' </summary>
    Private m_CoMemo As String

    Public Overridable Property CoMemo() As String
        Get
            Return m_CoMemo
        End Get
        Set(ByVal Value As String)
            m_CoMemo = Value
        End Set
    End Property

    Private m_CoMemoRTF As String

    Public Overridable Property CoMemoRTF() As String
        Get
            Return m_CoMemoRTF
        End Get
        Set(ByVal Value As String)
            m_CoMemoRTF = Value
        End Set
    End Property

    ''' <summary>
    ''' Name, title, position and company text is bound with a 100-character parameter size in
    ''' AddData and UpdateData.
    ''' </summary>
    Private m_CoName1 As String

    Public Overridable Property CoName1() As String
        Get
            Return m_CoName1
        End Get
        Set(ByVal Value As String)
            m_CoName1 = Value
        End Set
    End Property

    Private m_CoName2 As String

    Public Overridable Property CoName2() As String
        Get
            Return m_CoName2
        End Get
        Set(ByVal Value As String)
            m_CoName2 = Value
        End Set
    End Property

    Private m_CoTitle As String

    Public Overridable Property CoTitle() As String
        Get
            Return m_CoTitle
        End Get
        Set(ByVal Value As String)
            m_CoTitle = Value
        End Set
    End Property

    Private m_CoPosition As String

    Public Overridable Property CoPosition() As String
        Get
            Return m_CoPosition
        End Get
        Set(ByVal Value As String)
            m_CoPosition = Value
        End Set
    End Property

    Private m_CoCompany As String

    Public Overridable Property CoCompany() As String
        Get
            Return m_CoCompany
        End Get
        Set(ByVal Value As String)
            m_CoCompany = Value
        End Set
    End Property

    ''' <summary>
    ''' The shown name and the three address fields below are all bound with a 255-character
    ''' parameter size.
    ''' </summary>
    Private m_CoShownName As String

    Public Overridable Property CoShownName() As String
        Get
            Return m_CoShownName
        End Get
        Set(ByVal Value As String)
            m_CoShownName = Value
        End Set
    End Property

    Private m_CoAddHome As String

    Public Overridable Property CoAddHome() As String
        Get
            Return m_CoAddHome
        End Get
        Set(ByVal Value As String)
            m_CoAddHome = Value
        End Set
    End Property

    Private m_CoAddCompany As String

    Public Overridable Property CoAddCompany() As String
        Get
            Return m_CoAddCompany
        End Get
        Set(ByVal Value As String)
            m_CoAddCompany = Value
        End Set
    End Property

    Private m_CoAddOther As String

    Public Overridable Property CoAddOther() As String
        Get
            Return m_CoAddOther
        End Get
        Set(ByVal Value As String)
            m_CoAddOther = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts four parallel groups, numbered 1 to 4, each made of a check flag, a 50-character
    ''' title, an 8-character date string, and Lun and Cal flags. Each group is written and read the
    ''' same way, so adding a fifth means editing the fields, both parameter lists, the UPDATE
    ''' column list and Set_m_DataByNo.
    ''' </summary>
    Private m_CoSday1_Chk As Boolean

    Public Overridable Property CoSday1_Chk() As Boolean
        Get
            Return m_CoSday1_Chk
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday1_Chk = Value
        End Set
    End Property

    Private m_CoSday1_Title As String

    Public Overridable Property CoSday1_Title() As String
        Get
            Return m_CoSday1_Title
        End Get
        Set(ByVal Value As String)
            m_CoSday1_Title = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike CoCreateDate, these date strings pass through as raw text with no conversion; the
    ''' 8-character parameter size in AddData and UpdateData bounds what is sent.
    ''' </summary>
    Private m_CoSday1_Date As String

    Public Overridable Property CoSday1_Date() As String
        Get
            Return m_CoSday1_Date
        End Get
        Set(ByVal Value As String)
            m_CoSday1_Date = Value
        End Set
    End Property

    Private m_CoSday1_Lun As Boolean

    Public Overridable Property CoSday1_Lun() As Boolean
        Get
            Return m_CoSday1_Lun
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday1_Lun = Value
        End Set
    End Property

    Private m_CoSday1_Cal As Boolean

    Public Overridable Property CoSday1_Cal() As Boolean
        Get
            Return m_CoSday1_Cal
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday1_Cal = Value
        End Set
    End Property

    Private m_CoSday2_Chk As Boolean

    Public Overridable Property CoSday2_Chk() As Boolean
        Get
            Return m_CoSday2_Chk
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday2_Chk = Value
        End Set
    End Property

    Private m_CoSday2_Title As String

    Public Overridable Property CoSday2_Title() As String
        Get
            Return m_CoSday2_Title
        End Get
        Set(ByVal Value As String)
            m_CoSday2_Title = Value
        End Set
    End Property

    Private m_CoSday2_Date As String

    Public Overridable Property CoSday2_Date() As String
        Get
            Return m_CoSday2_Date
        End Get
        Set(ByVal Value As String)
            m_CoSday2_Date = Value
        End Set
    End Property

    Private m_CoSday2_Lun As Boolean

    Public Overridable Property CoSday2_Lun() As Boolean
        Get
            Return m_CoSday2_Lun
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday2_Lun = Value
        End Set
    End Property

    Private m_CoSday2_Cal As Boolean

    Public Overridable Property CoSday2_Cal() As Boolean
        Get
            Return m_CoSday2_Cal
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday2_Cal = Value
        End Set
    End Property

    Private m_CoSday3_Chk As Boolean

    Public Overridable Property CoSday3_Chk() As Boolean
        Get
            Return m_CoSday3_Chk
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday3_Chk = Value
        End Set
    End Property

    Private m_CoSday3_Title As String

    Public Overridable Property CoSday3_Title() As String
        Get
            Return m_CoSday3_Title
        End Get
        Set(ByVal Value As String)
            m_CoSday3_Title = Value
        End Set
    End Property

    Private m_CoSday3_Date As String

    Public Overridable Property CoSday3_Date() As String
        Get
            Return m_CoSday3_Date
        End Get
        Set(ByVal Value As String)
            m_CoSday3_Date = Value
        End Set
    End Property

    Private m_CoSday3_Lun As Boolean

    Public Overridable Property CoSday3_Lun() As Boolean
        Get
            Return m_CoSday3_Lun
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday3_Lun = Value
        End Set
    End Property

    Private m_CoSday3_Cal As Boolean

    Public Overridable Property CoSday3_Cal() As Boolean
        Get
            Return m_CoSday3_Cal
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday3_Cal = Value
        End Set
    End Property

    Private m_CoSday4_Chk As Boolean

    Public Overridable Property CoSday4_Chk() As Boolean
        Get
            Return m_CoSday4_Chk
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday4_Chk = Value
        End Set
    End Property

    Private m_CoSday4_Title As String

    Public Overridable Property CoSday4_Title() As String
        Get
            Return m_CoSday4_Title
        End Get
        Set(ByVal Value As String)
            m_CoSday4_Title = Value
        End Set
    End Property

    Private m_CoSday4_Date As String

    Public Overridable Property CoSday4_Date() As String
        Get
            Return m_CoSday4_Date
        End Get
        Set(ByVal Value As String)
            m_CoSday4_Date = Value
        End Set
    End Property

    Private m_CoSday4_Lun As Boolean

    Public Overridable Property CoSday4_Lun() As Boolean
        Get
            Return m_CoSday4_Lun
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday4_Lun = Value
        End Set
    End Property

    Private m_CoSday4_Cal As Boolean

    Public Overridable Property CoSday4_Cal() As Boolean
        Get
            Return m_CoSday4_Cal
        End Get
        Set(ByVal Value As Boolean)
            m_CoSday4_Cal = Value
        End Set
    End Property

    ''' <summary>
    ''' Begins nine numbered pairs, each an Integer title and a 100-character number string. The
    ''' title is bound as OleDbType.Integer, so it holds a number rather than text.
    ''' </summary>
    Private m_CoCall1_Title As Integer

    Public Overridable Property CoCall1_Title() As Integer
        Get
            Return m_CoCall1_Title
        End Get
        Set(ByVal Value As Integer)
            m_CoCall1_Title = Value
        End Set
    End Property

    Private m_CoCall1_No As String

    Public Overridable Property CoCall1_No() As String
        Get
            Return m_CoCall1_No
        End Get
        Set(ByVal Value As String)
            m_CoCall1_No = Value
        End Set
    End Property

    Private m_CoCall2_Title As Integer

    Public Overridable Property CoCall2_Title() As Integer
        Get
            Return m_CoCall2_Title
        End Get
        Set(ByVal Value As Integer)
            m_CoCall2_Title = Value
        End Set
    End Property

    Private m_CoCall2_No As String

    Public Overridable Property CoCall2_No() As String
        Get
            Return m_CoCall2_No
        End Get
        Set(ByVal Value As String)
            m_CoCall2_No = Value
        End Set
    End Property

    Private m_CoCall3_Title As Integer

    Public Overridable Property CoCall3_Title() As Integer
        Get
            Return m_CoCall3_Title
        End Get
        Set(ByVal Value As Integer)
            m_CoCall3_Title = Value
        End Set
    End Property

    Private m_CoCall3_No As String

    Public Overridable Property CoCall3_No() As String
        Get
            Return m_CoCall3_No
        End Get
        Set(ByVal Value As String)
            m_CoCall3_No = Value
        End Set
    End Property

    Private m_CoCall4_Title As Integer

    Public Overridable Property CoCall4_Title() As Integer
        Get
            Return m_CoCall4_Title
        End Get
        Set(ByVal Value As Integer)
            m_CoCall4_Title = Value
        End Set
    End Property

    Private m_CoCall4_No As String

    Public Overridable Property CoCall4_No() As String
        Get
            Return m_CoCall4_No
        End Get
        Set(ByVal Value As String)
            m_CoCall4_No = Value
        End Set
    End Property

    Private m_CoCall5_Title As Integer

    Public Overridable Property CoCall5_Title() As Integer
        Get
            Return m_CoCall5_Title
        End Get
        Set(ByVal Value As Integer)
            m_CoCall5_Title = Value
        End Set
    End Property

    Private m_CoCall5_No As String

    Public Overridable Property CoCall5_No() As String
        Get
            Return m_CoCall5_No
        End Get
        Set(ByVal Value As String)
            m_CoCall5_No = Value
        End Set
    End Property

    Private m_CoCall6_Title As Integer

    Public Overridable Property CoCall6_Title() As Integer
        Get
            Return m_CoCall6_Title
        End Get
        Set(ByVal Value As Integer)
            m_CoCall6_Title = Value
        End Set
    End Property

    Private m_CoCall6_No As String

    Public Overridable Property CoCall6_No() As String
        Get
            Return m_CoCall6_No
        End Get
        Set(ByVal Value As String)
            m_CoCall6_No = Value
        End Set
    End Property

    Private m_CoCall7_Title As Integer

    Public Overridable Property CoCall7_Title() As Integer
        Get
            Return m_CoCall7_Title
        End Get
        Set(ByVal Value As Integer)
            m_CoCall7_Title = Value
        End Set
    End Property

    Private m_CoCall7_No As String

    Public Overridable Property CoCall7_No() As String
        Get
            Return m_CoCall7_No
        End Get
        Set(ByVal Value As String)
            m_CoCall7_No = Value
        End Set
    End Property

    Private m_CoCall8_Title As Integer

    Public Overridable Property CoCall8_Title() As Integer
        Get
            Return m_CoCall8_Title
        End Get
        Set(ByVal Value As Integer)
            m_CoCall8_Title = Value
        End Set
    End Property

    Private m_CoCall8_No As String

    Public Overridable Property CoCall8_No() As String
        Get
            Return m_CoCall8_No
        End Get
        Set(ByVal Value As String)
            m_CoCall8_No = Value
        End Set
    End Property

    Private m_CoCall9_Title As Integer

    Public Overridable Property CoCall9_Title() As Integer
        Get
            Return m_CoCall9_Title
        End Get
        Set(ByVal Value As Integer)
            m_CoCall9_Title = Value
        End Set
    End Property

    Private m_CoCall9_No As String

    Public Overridable Property CoCall9_No() As String
        Get
            Return m_CoCall9_No
        End Get
        Set(ByVal Value As String)
            m_CoCall9_No = Value
        End Set
    End Property

    ''' <summary>
    ''' This flag is written and read only as part of the ContactTable row.
    ''' </summary>
    Private m_CoPrivateChk As Boolean

    Public Overridable Property CoPrivateChk() As Boolean
        Get
            Return m_CoPrivateChk
        End Get
        Set(ByVal Value As Boolean)
            m_CoPrivateChk = Value
        End Set
    End Property

    ''' <summary>
    ''' Only a flag in ContactTable; the image bytes live in PhotoTable. SavePBoxToDB and
    ''' DeletePhoto never touch this field, so callers have to keep it in step with the photo row
    ''' themselves.
    ''' </summary>
    Private m_CoPicture As Boolean

    Public Overridable Property CoPicture() As Boolean
        Get
            Return m_CoPicture
        End Get
        Set(ByVal Value As Boolean)
            m_CoPicture = Value
        End Set
    End Property

#End Region

#Region "Public Sub"

    ' 추가
    Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)

        ' Passing False keeps the CoNo already in the object, such as one set through the CoNo
        ' property. With the default True, the number is replaced before anything is written, so
        ' the caller can read CoNo afterwards to learn the key just used.
        If AddNewNo = True Then ' 새로운 No 를 Refresh 할것인가???
            ' GetNewNo is asked with the key CONTACT, and its result becomes the primary key of
            ' the inserted row.
            m_CoNo = cMyMethod.GetData.GetNewNo("CONTACT")
        End If

        '[SQL 문을 만들고
        Dim strSQL As String
        ' The statement text lists the column names in table order, and the parameters below are
        ' added in that same order. Any column added to or moved in this list must be matched in
        ' the Add calls.
        strSQL = " INSERT  INTO  ContactTable  VALUES " & _
                " (" & _
                "CoNo, CoCreateDate, CoCat, CoMemo, CoMemoRTF, CoName1, CoName2, CoTitle, CoPosition, CoCompany, " & _
                    "CoShownName, CoAddHome, CoAddCompany, CoAddOther, CoSday1_Chk, CoSday1_Title, CoSday1_Date, " & _
                    "CoSday1_Lun, CoSday1_Cal, CoSday2_Chk, CoSday2_Title, CoSday2_Date, CoSday2_Lun, CoSday2_Cal, " & _
                    "CoSday3_Chk, CoSday3_Title, CoSday3_Date, CoSday3_Lun, CoSday3_Cal, CoSday4_Chk, CoSday4_Title, " & _
                    "CoSday4_Date, CoSday4_Lun, CoSday4_Cal, CoCall1_Title, CoCall1_No, CoCall2_Title, CoCall2_No, " & _
                    "CoCall3_Title, CoCall3_No, CoCall4_Title, CoCall4_No, CoCall5_Title, CoCall5_No, CoCall6_Title, " & _
                    "CoCall6_No, CoCall7_Title, CoCall7_No, CoCall8_Title, CoCall8_No, CoCall9_Title, CoCall9_No, CoPicture, CoPrivateChk" & _
                ")"

        ' Replaces the shared sqlCmd. This method calls neither OpenDB nor CloseDB, so it relies
        ' on dbCon being usable when it is called.
        sqlCmd = New OleDbCommand(strSQL, dbCon)
        With sqlCmd.Parameters
            ' Size arguments cap each text parameter: 100 for names, company and numbers, 255 for
            ' the shown name and addresses, 50 for the Sday titles and 8 for date strings. The two
            ' memos carry no size.
            .Add("CoNo", OleDbType.Integer).Value = m_CoNo
            .Add("CoCreateDate", OleDbType.VarWChar, 8).Value = m_CoCreateDate
            .Add("CoCat", OleDbType.Integer).Value = m_CoCat
            .Add("CoMemo", OleDbType.VarWChar).Value = m_CoMemo
            .Add("CoMemoRTF", OleDbType.VarWChar).Value = m_CoMemoRTF
            .Add("CoName1", OleDbType.VarWChar, 100).Value = m_CoName1
            .Add("CoName2", OleDbType.VarWChar, 100).Value = m_CoName2
            .Add("CoTitle", OleDbType.VarWChar, 100).Value = m_CoTitle
            .Add("CoPosition", OleDbType.VarWChar, 100).Value = m_CoPosition
            .Add("CoCompany", OleDbType.VarWChar, 100).Value = m_CoCompany
            .Add("CoShownName", OleDbType.VarWChar, 255).Value = m_CoShownName
            .Add("CoAddHome", OleDbType.VarWChar, 255).Value = m_CoAddHome
            .Add("CoAddCompany", OleDbType.VarWChar, 255).Value = m_CoAddCompany
            .Add("CoAddOther", OleDbType.VarWChar, 255).Value = m_CoAddOther
            .Add("CoSday1_Chk", OleDbType.Boolean).Value = m_CoSday1_Chk
            .Add("CoSday1_Title", OleDbType.VarWChar, 50).Value = m_CoSday1_Title
            .Add("CoSday1_Date", OleDbType.VarWChar, 8).Value = m_CoSday1_Date
            .Add("CoSday1_Lun", OleDbType.Boolean).Value = m_CoSday1_Lun
            .Add("CoSday1_Cal", OleDbType.Boolean).Value = m_CoSday1_Cal
            .Add("CoSday2_Chk", OleDbType.Boolean).Value = m_CoSday2_Chk
            .Add("CoSday2_Title", OleDbType.VarWChar, 50).Value = m_CoSday2_Title
            .Add("CoSday2_Date", OleDbType.VarWChar, 8).Value = m_CoSday2_Date
            .Add("CoSday2_Lun", OleDbType.Boolean).Value = m_CoSday2_Lun
            .Add("CoSday2_Cal", OleDbType.Boolean).Value = m_CoSday2_Cal
            .Add("CoSday3_Chk", OleDbType.Boolean).Value = m_CoSday3_Chk
            .Add("CoSday3_Title", OleDbType.VarWChar, 50).Value = m_CoSday3_Title
            .Add("CoSday3_Date", OleDbType.VarWChar, 8).Value = m_CoSday3_Date
            .Add("CoSday3_Lun", OleDbType.Boolean).Value = m_CoSday3_Lun
            .Add("CoSday3_Cal", OleDbType.Boolean).Value = m_CoSday3_Cal
            .Add("CoSday4_Chk", OleDbType.Boolean).Value = m_CoSday4_Chk
            .Add("CoSday4_Title", OleDbType.VarWChar, 50).Value = m_CoSday4_Title
            .Add("CoSday4_Date", OleDbType.VarWChar, 8).Value = m_CoSday4_Date
            .Add("CoSday4_Lun", OleDbType.Boolean).Value = m_CoSday4_Lun
            .Add("CoSday4_Cal", OleDbType.Boolean).Value = m_CoSday4_Cal
            .Add("CoCall1_Title", OleDbType.Integer).Value = m_CoCall1_Title
            .Add("CoCall1_No", OleDbType.VarWChar, 100).Value = m_CoCall1_No
            .Add("CoCall2_Title", OleDbType.Integer).Value = m_CoCall2_Title
            .Add("CoCall2_No", OleDbType.VarWChar, 100).Value = m_CoCall2_No
            .Add("CoCall3_Title", OleDbType.Integer).Value = m_CoCall3_Title
            .Add("CoCall3_No", OleDbType.VarWChar, 100).Value = m_CoCall3_No
            .Add("CoCall4_Title", OleDbType.Integer).Value = m_CoCall4_Title
            .Add("CoCall4_No", OleDbType.VarWChar, 100).Value = m_CoCall4_No
            .Add("CoCall5_Title", OleDbType.Integer).Value = m_CoCall5_Title
            .Add("CoCall5_No", OleDbType.VarWChar, 100).Value = m_CoCall5_No
            .Add("CoCall6_Title", OleDbType.Integer).Value = m_CoCall6_Title
            .Add("CoCall6_No", OleDbType.VarWChar, 100).Value = m_CoCall6_No
            .Add("CoCall7_Title", OleDbType.Integer).Value = m_CoCall7_Title
            .Add("CoCall7_No", OleDbType.VarWChar, 100).Value = m_CoCall7_No
            .Add("CoCall8_Title", OleDbType.Integer).Value = m_CoCall8_Title
            .Add("CoCall8_No", OleDbType.VarWChar, 100).Value = m_CoCall8_No
            .Add("CoCall9_Title", OleDbType.Integer).Value = m_CoCall9_Title
            .Add("CoCall9_No", OleDbType.VarWChar, 100).Value = m_CoCall9_No
            .Add("CoPicture", OleDbType.Boolean).Value = m_CoPicture
            .Add("CoPrivateChk", OleDbType.Boolean).Value = m_CoPrivateChk
        End With

        ' No error handling here, so any provider failure propagates to the caller. The
        ' affected-row count is discarded.
        sqlCmd.ExecuteNonQuery()

    End Sub

    ' 수정
    Public Sub UpdateData()

        ' Rewrites every column except CoNo for the row whose CoNo equals m_CoNo. If no row
        ' matches, the statement changes nothing and ExecuteNonQuery raises no error.
        Dim strSQL As String
        ' OLE DB binds each ? by position, not by name, so the Add calls below must follow this
        ' SET list exactly. CoNo is appended as text in the WHERE clause instead of being a
        ' parameter.
        strSQL = "UPDATE ContactTable Set" & _
                " CoCreateDate = ?, CoCat = ?, CoMemo = ?, CoMemoRTF = ?, CoName1 = ?, CoName2 = ?, CoTitle = ?, CoPosition = ?, CoCompany = ?," & _
                " CoShownName = ?, CoAddHome = ?, CoAddCompany = ?, CoAddOther = ?, CoSday1_Chk = ?, CoSday1_Title = ?, CoSday1_Date = ?," & _
                " CoSday1_Lun = ?, CoSday1_Cal = ?, CoSday2_Chk = ?, CoSday2_Title = ?, CoSday2_Date = ?, CoSday2_Lun = ?, CoSday2_Cal = ?," & _
                " CoSday3_Chk = ?, CoSday3_Title = ?, CoSday3_Date = ?, CoSday3_Lun = ?, CoSday3_Cal = ?, CoSday4_Chk = ?, CoSday4_Title = ?," & _
                " CoSday4_Date = ?, CoSday4_Lun = ?, CoSday4_Cal = ?, CoCall1_Title = ?, CoCall1_No = ?, CoCall2_Title = ?, CoCall2_No = ?," & _
                " CoCall3_Title = ?, CoCall3_No = ?, CoCall4_Title = ?, CoCall4_No = ?, CoCall5_Title = ?, CoCall5_No = ?, CoCall6_Title = ?," & _
                " CoCall6_No = ?, CoCall7_Title = ?, CoCall7_No = ?, CoCall8_Title = ?, CoCall8_No = ?, CoCall9_Title = ?, CoCall9_No = ?," & _
                " CoPicture = ?, CoPrivateChk = ?" & _
                " Where CoNo =" & m_CoNo

        ' As in AddData, the connection is neither opened nor closed here, so dbCon must already
        ' be usable.
        sqlCmd = New OleDbCommand(strSQL, dbCon)
        With sqlCmd.Parameters
            ' Types and sizes match AddData, minus CoNo. For example, CoSday1_Date is the 16th ?
            ' in the SET list and also the 16th parameter added here.
            .Add("CoCreateDate", OleDbType.VarWChar, 8).Value = m_CoCreateDate
            .Add("CoCat", OleDbType.Integer).Value = m_CoCat
            .Add("CoMemo", OleDbType.VarWChar).Value = m_CoMemo
            .Add("CoMemoRTF", OleDbType.VarWChar).Value = m_CoMemoRTF
            .Add("CoName1", OleDbType.VarWChar, 100).Value = m_CoName1
            .Add("CoName2", OleDbType.VarWChar, 100).Value = m_CoName2
            .Add("CoTitle", OleDbType.VarWChar, 100).Value = m_CoTitle
            .Add("CoPosition", OleDbType.VarWChar, 100).Value = m_CoPosition
            .Add("CoCompany", OleDbType.VarWChar, 100).Value = m_CoCompany
            .Add("CoShownName", OleDbType.VarWChar, 255).Value = m_CoShownName
            .Add("CoAddHome", OleDbType.VarWChar, 255).Value = m_CoAddHome
            .Add("CoAddCompany", OleDbType.VarWChar, 255).Value = m_CoAddCompany
            .Add("CoAddOther", OleDbType.VarWChar, 255).Value = m_CoAddOther
            .Add("CoSday1_Chk", OleDbType.Boolean).Value = m_CoSday1_Chk
            .Add("CoSday1_Title", OleDbType.VarWChar, 50).Value = m_CoSday1_Title
            .Add("CoSday1_Date", OleDbType.VarWChar, 8).Value = m_CoSday1_Date
            .Add("CoSday1_Lun", OleDbType.Boolean).Value = m_CoSday1_Lun
            .Add("CoSday1_Cal", OleDbType.Boolean).Value = m_CoSday1_Cal
            .Add("CoSday2_Chk", OleDbType.Boolean).Value = m_CoSday2_Chk
            .Add("CoSday2_Title", OleDbType.VarWChar, 50).Value = m_CoSday2_Title
            .Add("CoSday2_Date", OleDbType.VarWChar, 8).Value = m_CoSday2_Date
            .Add("CoSday2_Lun", OleDbType.Boolean).Value = m_CoSday2_Lun
            .Add("CoSday2_Cal", OleDbType.Boolean).Value = m_CoSday2_Cal
            .Add("CoSday3_Chk", OleDbType.Boolean).Value = m_CoSday3_Chk
            .Add("CoSday3_Title", OleDbType.VarWChar, 50).Value = m_CoSday3_Title
            .Add("CoSday3_Date", OleDbType.VarWChar, 8).Value = m_CoSday3_Date
            .Add("CoSday3_Lun", OleDbType.Boolean).Value = m_CoSday3_Lun
            .Add("CoSday3_Cal", OleDbType.Boolean).Value = m_CoSday3_Cal
            .Add("CoSday4_Chk", OleDbType.Boolean).Value = m_CoSday4_Chk
            .Add("CoSday4_Title", OleDbType.VarWChar, 50).Value = m_CoSday4_Title
            .Add("CoSday4_Date", OleDbType.VarWChar, 8).Value = m_CoSday4_Date
            .Add("CoSday4_Lun", OleDbType.Boolean).Value = m_CoSday4_Lun
            .Add("CoSday4_Cal", OleDbType.Boolean).Value = m_CoSday4_Cal
            .Add("CoCall1_Title", OleDbType.Integer).Value = m_CoCall1_Title
            .Add("CoCall1_No", OleDbType.VarWChar, 100).Value = m_CoCall1_No
            .Add("CoCall2_Title", OleDbType.Integer).Value = m_CoCall2_Title
            .Add("CoCall2_No", OleDbType.VarWChar, 100).Value = m_CoCall2_No
            .Add("CoCall3_Title", OleDbType.Integer).Value = m_CoCall3_Title
            .Add("CoCall3_No", OleDbType.VarWChar, 100).Value = m_CoCall3_No
            .Add("CoCall4_Title", OleDbType.Integer).Value = m_CoCall4_Title
            .Add("CoCall4_No", OleDbType.VarWChar, 100).Value = m_CoCall4_No
            .Add("CoCall5_Title", OleDbType.Integer).Value = m_CoCall5_Title
            .Add("CoCall5_No", OleDbType.VarWChar, 100).Value = m_CoCall5_No
            .Add("CoCall6_Title", OleDbType.Integer).Value = m_CoCall6_Title
            .Add("CoCall6_No", OleDbType.VarWChar, 100).Value = m_CoCall6_No
            .Add("CoCall7_Title", OleDbType.Integer).Value = m_CoCall7_Title
            .Add("CoCall7_No", OleDbType.VarWChar, 100).Value = m_CoCall7_No
            .Add("CoCall8_Title", OleDbType.Integer).Value = m_CoCall8_Title
            .Add("CoCall8_No", OleDbType.VarWChar, 100).Value = m_CoCall8_No
            .Add("CoCall9_Title", OleDbType.Integer).Value = m_CoCall9_Title
            .Add("CoCall9_No", OleDbType.VarWChar, 100).Value = m_CoCall9_No
            ' CoPicture comes before CoPrivateChk both here and in the SET list, the reverse of
            ' the field declaration order. What matters is that the two lists stay in step.
            .Add("CoPicture", OleDbType.Boolean).Value = m_CoPicture
            .Add("CoPrivateChk", OleDbType.Boolean).Value = m_CoPrivateChk
        End With

        sqlCmd.ExecuteNonQuery()

    End Sub

    ' 삭제
    Public Sub DeleteDataByNo(ByVal DelNo As Integer)

        ' Removes the contact number from every link list in ActionTable and ProjectTable, then
        ' deletes the ContactTable row and its photo. OpenDB runs at the start and CloseDB at the
        ' end, and DeletePhoto runs its own pair in between.
        Dim strSQL As String

        ' Action 에서 Contact 지우기
        Dim TempCont1 As String = "$" + DelNo.ToString + "$" & vbCrLf
        ' The search token wraps the number in dollar signs and ends in CR LF, so for DelNo 12 it
        ' is "$12$" plus CR LF. The dollar signs keep it from matching inside "$112$" or "$120$",
        ' since neither contains "$12$".
        OpenDB()

        strSQL = "SELECT * "
        strSQL = strSQL & "FROM ActionTable"
        ' The token is spliced into the LIKE pattern as text, with % on both sides so it matches
        ' anywhere in the stored list.
        strSQL = strSQL & " WHERE NaContLink like '%" + TempCont1 + "%' "
        sqlCmd = New OleDbCommand(strSQL, dbCon)

        ' While this reader is open, each matching row is rewritten through a fresh command on the
        ' same dbCon.
        DR = sqlCmd.ExecuteReader

        Dim TmpStr2 As String
        While DR.Read
            ' Replace removes every occurrence of the token. For example, "$5$" CR LF "$12$" CR LF
            ' with DelNo 12 becomes "$5$" CR LF.
            TmpStr2 = Replace(CStr(DR.Item("NaContLink")), TempCont1, "")
            ' An emptied list is stored as the word None rather than an empty string, so a row
            ' that linked only this contact ends up holding None.
            If TmpStr2 = "" Then
                TmpStr2 = "None"
            End If
            ' NaNo is read from the current reader row and concatenated into the WHERE clause,
            ' while the new list is bound as the single ? parameter.
            strSQL = "update ActionTable Set NaContLink = ? Where NaNo =" & DR.Item("NaNo")
            sqlCmd = New OleDbCommand(strSQL, dbCon)
            sqlCmd.Parameters.Add("NaContLink", OleDbType.VarWChar).Value = TmpStr2
            sqlCmd.ExecuteNonQuery()
        End While
        ' The reader is closed before the next ExecuteReader reassigns DR for ProjectTable.
        DR.Close()
        ' Action에서 Contact 지우는 부분 끝

        ' Project에서 Contact 지우기
        strSQL = "SELECT * "
        ' Repeats the same removal for PrContLink in ProjectTable, with rows identified by PrNo
        ' and an emptied list likewise stored as None.
        strSQL = strSQL & "FROM ProjectTable"
        strSQL = strSQL & " WHERE PrContLink like '%" + TempCont1 + "%' "
        sqlCmd = New OleDbCommand(strSQL, dbCon)

        DR = sqlCmd.ExecuteReader

        While DR.Read
            TmpStr2 = Replace(CStr(DR.Item("PrContLink")), TempCont1, "")
            If TmpStr2 = "" Then
                TmpStr2 = "None"
            End If
            strSQL = "update ProjectTable Set PrContLink = ? Where PrNo =" & DR.Item("PrNo")
            sqlCmd = New OleDbCommand(strSQL, dbCon)
            sqlCmd.Parameters.Add("PrContLink", OleDbType.VarWChar).Value = TmpStr2
            sqlCmd.ExecuteNonQuery()
        End While
        DR.Close()
        DR = Nothing
        '프로젝트에서 지우는 부분 끝

        strSQL = "DELETE * FROM ContactTable WHERE CoNo = " & DelNo
        ' The contact row is deleted only after its links are stripped. If an earlier step throws,
        ' the row is still present.
        sqlCmd = New OleDbCommand(strSQL, dbCon)
        sqlCmd.ExecuteNonQuery()

        ' Photo rows are keyed by the contact number itself, PhNo equal to CoNo, so the same DelNo
        ' selects the photo.
        DeletePhoto(DelNo)

        CloseDB()

    End Sub

    ' data read
    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)

        ' Fills every field from the ContactTable row whose CoNo is MyNo, with the read placed
        ' between OpenDB and CloseDB.
        Dim strSQL As String

        ' Assigned before the lookup, so even when no row exists the object reports MyNo as its
        ' CoNo.
        m_CoNo = MyNo

        OpenDB()

        strSQL = "SELECT * FROM ContactTable "
        strSQL = strSQL & "WHERE CoNo = " & m_CoNo

        sqlCmd = New OleDbCommand(strSQL, dbCon)

        DR = sqlCmd.ExecuteReader

        ' Only the first matching row is read. When there is none, every other field keeps the
        ' value it held before, and only an error message is shown.
        If DR.Read = True Then
            ' Each value is assigned through implicit conversion from the reader's Object, and
            ' CoCreateDate is copied in its raw string form. A DBNull in any column makes its
            ' conversion throw, leaving the later fields unfilled.
            m_CoCreateDate = DR.Item("CoCreateDate")
            m_CoMemo = DR.Item("CoMemo")
            m_CoMemoRTF = DR.Item("CoMemoRTF")
            m_CoCat = DR.Item("CoCat")
            m_CoName1 = DR.Item("CoName1")
            m_CoName2 = DR.Item("CoName2")
            m_CoTitle = DR.Item("CoTitle")
            m_CoPosition = DR.Item("CoPosition")
            m_CoCompany = DR.Item("CoCompany")
            m_CoShownName = DR.Item("CoShownName")
            m_CoAddHome = DR.Item("CoAddHome")
            m_CoAddCompany = DR.Item("CoAddCompany")
            m_CoAddOther = DR.Item("CoAddOther")
            m_CoSday1_Chk = DR.Item("CoSday1_Chk")
            m_CoSday1_Title = DR.Item("CoSday1_Title")
            m_CoSday1_Date = DR.Item("CoSday1_Date")
            m_CoSday1_Lun = DR.Item("CoSday1_Lun")
            m_CoSday1_Cal = DR.Item("CoSday1_Cal")
            m_CoSday2_Chk = DR.Item("CoSday2_Chk")
            m_CoSday2_Title = DR.Item("CoSday2_Title")
            m_CoSday2_Date = DR.Item("CoSday2_Date")
            m_CoSday2_Lun = DR.Item("CoSday2_Lun")
            m_CoSday2_Cal = DR.Item("CoSday2_Cal")
            m_CoSday3_Chk = DR.Item("CoSday3_Chk")
            m_CoSday3_Title = DR.Item("CoSday3_Title")
            m_CoSday3_Date = DR.Item("CoSday3_Date")
            m_CoSday3_Lun = DR.Item("CoSday3_Lun")
            m_CoSday3_Cal = DR.Item("CoSday3_Cal")
            m_CoSday4_Chk = DR.Item("CoSday4_Chk")
            m_CoSday4_Title = DR.Item("CoSday4_Title")
            m_CoSday4_Date = DR.Item("CoSday4_Date")
            m_CoSday4_Lun = DR.Item("CoSday4_Lun")
            m_CoSday4_Cal = DR.Item("CoSday4_Cal")
            m_CoCall1_Title = DR.Item("CoCall1_Title")
            m_CoCall1_No = DR.Item("CoCall1_No")
            m_CoCall2_Title = DR.Item("CoCall2_Title")
            m_CoCall2_No = DR.Item("CoCall2_No")
            m_CoCall3_Title = DR.Item("CoCall3_Title")
            m_CoCall3_No = DR.Item("CoCall3_No")
            m_CoCall4_Title = DR.Item("CoCall4_Title")
            m_CoCall4_No = DR.Item("CoCall4_No")
            m_CoCall5_Title = DR.Item("CoCall5_Title")
            m_CoCall5_No = DR.Item("CoCall5_No")
            m_CoCall6_Title = DR.Item("CoCall6_Title")
            m_CoCall6_No = DR.Item("CoCall6_No")
            m_CoCall7_Title = DR.Item("CoCall7_Title")
            m_CoCall7_No = DR.Item("CoCall7_No")
            m_CoCall8_Title = DR.Item("CoCall8_Title")
            m_CoCall8_No = DR.Item("CoCall8_No")
            m_CoCall9_Title = DR.Item("CoCall9_Title")
            m_CoCall9_No = DR.Item("CoCall9_No")
            m_CoPicture = DR.Item("CoPicture")
            m_CoPrivateChk = DR.Item("CoPrivateChk")
        Else    ' 데이터가 없는 경우 에러 
            MsgError(strLng_Message(46)) ' 연락처 데이터가 존재하지 않습니다. db 파일이 손상되었을 수있습니다.
        End If

        DR.Close()
        DR = Nothing

        CloseDB()

    End Sub

    ' Working
    Public Sub SavePBoxToDB(ByVal pbBox As PictureBox, ByVal MyNo As Integer)

        ' 해당 사진이 이미 존재하고 있는지 확인
        Dim strSQL As String
        ' Chooses between updating and inserting by counting PhotoTable rows for MyNo. This count
        ' runs before the OpenDB call further down, so it depends on dbCon's state at entry.
        strSQL = "SELECT COUNT(*) "
        strSQL = strSQL & "FROM PhotoTable WHERE PhNo = " & MyNo

        sqlCmd = New OleDbCommand(strSQL, dbCon)
        Dim ExistPhoto As Integer = sqlCmd.ExecuteScalar

        ' Only a count of exactly 1 leads to UPDATE. A count of 0, or any count other than 1,
        ' leads to INSERT.
        If ExistPhoto = 1 Then ' 이미 존재하면
            ' The single @img placeholder is bound positionally like a ?, so its name only labels
            ' the parameter added below.
            strSQL = "UPDATE PhotoTable Set PhData = @img Where PhNo =" & MyNo
        Else ' 존재하지 않으면
            strSQL = "INSERT INTO PhotoTable (PhNo, PhData) VALUES (" & MyNo & ", @img)"
        End If
        sqlCmd = New OleDbCommand(strSQL, dbCon)

        ' The image is re-encoded as JPEG whatever its original format, so each save is lossy.
        ' pbBox.Image must not be Nothing at this point.
        Dim ms As New MemoryStream
        pbBox.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)


        'Create array of bytes equal to size of stream
        Dim buff(ms.Length - 1) As Byte

        'move to beginning of stream and retrieve bytes
        ms.Position = 0
        ' For example, a 2048-byte stream gives buff(2047), which holds exactly 2048 bytes, so
        ' after the rewind this one Read fills the whole array.
        ms.Read(buff, 0, ms.Length)

        'add BLOB parameter with the array as its value
        sqlCmd.Parameters.Add("@img", OleDbType.VarBinary, buff.Length).Value = buff

        ' OpenDB and CloseDB wrap only the write; the count query above ran outside them.
        OpenDB()
        sqlCmd.ExecuteNonQuery()
        CloseDB()

    End Sub

    ' Working
    Public Sub LoadPBoxFromDB(ByVal pbBox As PictureBox, ByVal MyNo As Integer)

        ' Reads the PhData bytes for MyNo and, when a row exists, replaces pbBox.Image. With no
        ' row, the picture box keeps its current image.
        Dim strSQL As String
        strSQL = "SELECT  PhNo, PhData FROM PhotoTable Where PhNo = " & MyNo
        sqlCmd = New OleDbCommand(strSQL, dbCon)
        OpenDB()
        DR = sqlCmd.ExecuteReader
        If DR.Read() Then
            ' Calling GetBytes with Nothing as the buffer returns the field's total length, so a
            ' 3000-byte photo yields buff(2999). Column 1 is PhData because the SELECT lists PhNo
            ' first.
            Dim buff(DR.GetBytes(1, 0, Nothing, 0, Integer.MaxValue) - 1) As Byte

            ' Length uses ambiguous sized datatype for large object field
            'Parms: ordinal, data index, output array, output array index, bytes to read

            DR.GetBytes(1, 0, buff, 0, buff.Length) 'NOTE: first record only!!!
            ' Length specifies read size as number of bytes in array

            Dim ms As New MemoryStream(buff)
            ' The MemoryStream is left open because Image.FromStream needs its source stream for
            ' as long as the Image is in use.
            pbBox.Image = Image.FromStream(ms)
        End If
        DR.Close()
        DR = Nothing
        CloseDB()

    End Sub

    ''' <summary>
    ''' Deletes the PhotoTable row for MyNo only when the count is exactly 1. For any other count,
    ''' strSQL still holds the count query, so the ExecuteNonQuery below reruns it and no row is
    ''' removed.
    ''' </summary>
    Public Sub DeletePhoto(ByVal MyNo As Integer)

        Dim strSQL As String
        strSQL = "SELECT COUNT(*) "
        strSQL = strSQL & "FROM PhotoTable WHERE PhNo = " & MyNo
        sqlCmd = New OleDbCommand(strSQL, dbCon)

        ' Like SavePBoxToDB, this count runs before this method's OpenDB call.
        Dim ExistPhoto As Integer = sqlCmd.ExecuteScalar

        If ExistPhoto = 1 Then
            strSQL = "DELETE * FROM PhotoTable WHERE PhNo = " & MyNo
        End If
        ' When called from DeleteDataByNo, this OpenDB and CloseDB pair is nested inside that
        ' method's own pair.
        OpenDB()

        sqlCmd = New OleDbCommand(strSQL, dbCon)
        sqlCmd.ExecuteNonQuery()

        CloseDB()

    End Sub


#End Region


End Class

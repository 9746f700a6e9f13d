' Holds one contact row in private fields that mirror the columns of ContactTable, exposes them as
' properties, and moves them to and from the database through the shared dbCon connection and
' sqlCmd command. Set_m_DataByNo fills the fields from a row, callers change them through the
' properties, and AddData or UpdateData writes them back, binding one parameter per column in a
' fixed order. DeleteDataByNo removes a contact along with its "$n$" tokens in the link columns of
' ActionTable and ProjectTable and its photo. The photo is kept apart in PhotoTable as JPEG bytes
' under the same number and is moved through a PictureBox. Set_m_DataByNo, DeleteDataByNo,
' LoadPBoxFromDB and the photo writes call OpenDB and CloseDB themselves, but AddData, UpdateData
' and the COUNT queries run before any OpenDB, so they need dbCon already open.
Option Explicit On
Imports System.Data.OleDb
Imports System.IO

Public Class cContact
  ''' <summary>
  ''' Each private field maps one to one onto a ContactTable column of the same name without the m_
  ''' prefix, and AddData, UpdateData and Set_m_DataByNo all list them, so a new column has to be
  ''' added in all three places.
  ''' </summary>
  Private m_CoNo As Integer
  ''' <summary>
  ''' Kept in the string form used by the database column, which is bound with a size of 8, rather
  ''' than as a Date; only the CoCreateDate property converts it.
  ''' </summary>
  Private m_CoCreateDate As String
  Private m_CoMemo As String
  Private m_CoMemoRTF As String
  Private m_CoCat As Integer
  Private m_CoName1 As String
  Private m_CoName2 As String
  Private m_CoTitle As String
  Private m_CoPosition As String
  Private m_CoCompany As String
  Private m_CoShownName As String
  Private m_CoAddHome As String
  Private m_CoAddCompany As String
  Private m_CoAddOther As String
  ''' <summary>
  ''' Four identical groups (CoSday1 to CoSday4) of a flag, a title, a date string and two more
  ''' flags; the date strings stay raw text and are bound with size 8, like the create date.
  ''' </summary>
  Private m_CoSday1_Chk As Boolean
  Private m_CoSday1_Title As String
  Private m_CoSday1_Date As String
  Private m_CoSday1_Lun As Boolean
  Private m_CoSday1_Cal As Boolean
  Private m_CoSday2_Chk As Boolean
  Private m_CoSday2_Title As String
  Private m_CoSday2_Date As String
  Private m_CoSday2_Lun As Boolean
  Private m_CoSday2_Cal As Boolean
  Private m_CoSday3_Chk As Boolean
  Private m_CoSday3_Title As String
  Private m_CoSday3_Date As String
  Private m_CoSday3_Lun As Boolean
  Private m_CoSday3_Cal As Boolean
  Private m_CoSday4_Chk As Boolean
  Private m_CoSday4_Title As String
  Private m_CoSday4_Date As String
  Private m_CoSday4_Lun As Boolean
  Private m_CoSday4_Cal As Boolean
  ''' <summary>
  ''' Nine pairs (CoCall1 to CoCall9) of an Integer title code and a string number, each number
  ''' bound with a size of 100.
  ''' </summary>
  Private m_CoCall1_Title As Integer
  Private m_CoCall1_No As String
  Private m_CoCall2_Title As Integer
  Private m_CoCall2_No As String
  Private m_CoCall3_Title As Integer
  Private m_CoCall3_No As String
  Private m_CoCall4_Title As Integer
  Private m_CoCall4_No As String
  Private m_CoCall5_Title As Integer
  Private m_CoCall5_No As String
  Private m_CoCall6_Title As Integer
  Private m_CoCall6_No As String
  Private m_CoCall7_Title As Integer
  Private m_CoCall7_No As String
  Private m_CoCall8_Title As Integer
  Private m_CoCall8_No As String
  Private m_CoCall9_Title As Integer
  Private m_CoCall9_No As String
  ''' <summary>
  ''' Both flags are written last in AddData and UpdateData, with CoPicture ahead of CoPrivateChk,
  ''' which differs from their order here.
  ''' </summary>
  Private m_CoPrivateChk As Boolean
  ''' <summary>
  ''' Only a flag stored with the contact row; the image bytes themselves live in PhotoTable under
  ''' the contact number.
  ''' </summary>
  Private m_CoPicture As Boolean

  ''' <summary>
  ''' Apart from CoCreateDate, every property reads and writes its field directly with no checks, so
  ''' nothing reaches the database until AddData or UpdateData runs.
  ''' </summary>
  Public Overridable Property CoNo As Integer
  Get
    Return m_CoNo
  End Get
  Set(value As Integer)
    m_CoNo = value
  End Set
  End Property
  ''' <summary>
  ''' The only converting property: the getter parses the stored string through DBstrToDate and the
  ''' setter formats through DateToDBStr, so the field always holds the database form.
  ''' </summary>
  Public Overridable Property CoCreateDate As Date
  Get
    Return DBstrToDate(m_CoCreateDate)
  End Get
  Set(value As Date)
    m_CoCreateDate = DateToDBStr(value)
  End Set
  End Property
  Public Overridable Property CoCat As Integer
  Get
    Return m_CoCat
  End Get
  Set(value As Integer)
    m_CoCat = value
  End Set
  End Property
  Public Overridable Property CoMemo As String
  Get
    Return m_CoMemo
  End Get
  Set(value As String)
    m_CoMemo = value
  End Set
  End Property
  Public Overridable Property CoMemoRTF As String
  Get
    Return m_CoMemoRTF
  End Get
  Set(value As String)
    m_CoMemoRTF = value
  End Set
  End Property
  Public Overridable Property CoName1 As String
  Get
    Return m_CoName1
  End Get
  Set(value As String)
    m_CoName1 = value
  End Set
  End Property
  Public Overridable Property CoName2 As String
  Get
    Return m_CoName2
  End Get
  Set(value As String)
    m_CoName2 = value
  End Set
  End Property
  Public Overridable Property CoTitle As String
  Get
    Return m_CoTitle
  End Get
  Set(value As String)
    m_CoTitle = value
  End Set
  End Property
  Public Overridable Property CoPosition As String
  Get
    Return m_CoPosition
  End Get
  Set(value As String)
    m_CoPosition = value
  End Set
  End Property
  Public Overridable Property CoCompany As String
  Get
    Return m_CoCompany
  End Get
  Set(value As String)
    m_CoCompany = value
  End Set
  End Property
  Public Overridable Property CoShownName As String
  Get
    Return m_CoShownName
  End Get
  Set(value As String)
    m_CoShownName = value
  End Set
  End Property
  Public Overridable Property CoAddHome As String
  Get
    Return m_CoAddHome
  End Get
  Set(value As String)
    m_CoAddHome = value
  End Set
  End Property
  Public Overridable Property CoAddCompany As String
  Get
    Return m_CoAddCompany
  End Get
  Set(value As String)
    m_CoAddCompany = value
  End Set
  End Property
  Public Overridable Property CoAddOther As String
  Get
    Return m_CoAddOther
  End Get
  Set(value As String)
    m_CoAddOther = value
  End Set
  End Property
  Public Overridable Property CoSday1_Chk As Boolean
  Get
    Return m_CoSday1_Chk
  End Get
  Set(value As Boolean)
    m_CoSday1_Chk = value
  End Set
  End Property
  Public Overridable Property CoSday1_Title As String
  Get
    Return m_CoSday1_Title
  End Get
  Set(value As String)
    m_CoSday1_Title = value
  End Set
  End Property
  Public Overridable Property CoSday1_Date As String
  Get
    Return m_CoSday1_Date
  End Get
  Set(value As String)
    m_CoSday1_Date = value
  End Set
  End Property
  Public Overridable Property CoSday1_Lun As Boolean
  Get
    Return m_CoSday1_Lun
  End Get
  Set(value As Boolean)
    m_CoSday1_Lun = value
  End Set
  End Property
  Public Overridable Property CoSday1_Cal As Boolean
  Get
    Return m_CoSday1_Cal
  End Get
  Set(value As Boolean)
    m_CoSday1_Cal = value
  End Set
  End Property
  Public Overridable Property CoSday2_Chk As Boolean
  Get
    Return m_CoSday2_Chk
  End Get
  Set(value As Boolean)
    m_CoSday2_Chk = value
  End Set
  End Property
  Public Overridable Property CoSday2_Title As String
  Get
    Return m_CoSday2_Title
  End Get
  Set(value As String)
    m_CoSday2_Title = value
  End Set
  End Property
  Public Overridable Property CoSday2_Date As String
  Get
    Return m_CoSday2_Date
  End Get
  Set(value As String)
    m_CoSday2_Date = value
  End Set
  End Property
  Public Overridable Property CoSday2_Lun As Boolean
  Get
    Return m_CoSday2_Lun
  End Get
  Set(value As Boolean)
    m_CoSday2_Lun = value
  End Set
  End Property
  Public Overridable Property CoSday2_Cal As Boolean
  Get
    Return m_CoSday2_Cal
  End Get
  Set(value As Boolean)
    m_CoSday2_Cal = value
  End Set
  End Property
  Public Overridable Property CoSday3_Chk As Boolean
  Get
    Return m_CoSday3_Chk
  End Get
  Set(value As Boolean)
    m_CoSday3_Chk = value
  End Set
  End Property
  Public Overridable Property CoSday3_Title As String
  Get
    Return m_CoSday3_Title
  End Get
  Set(value As String)
    m_CoSday3_Title = value
  End Set
  End Property
  Public Overridable Property CoSday3_Date As String
  Get
    Return m_CoSday3_Date
  End Get
  Set(value As String)
    m_CoSday3_Date = value
  End Set
  End Property
  Public Overridable Property CoSday3_Lun As Boolean
  Get
    Return m_CoSday3_Lun
  End Get
  Set(value As Boolean)
    m_CoSday3_Lun = value
  End Set
  End Property
  Public Overridable Property CoSday3_Cal As Boolean
  Get
    Return m_CoSday3_Cal
  End Get
  Set(value As Boolean)
    m_CoSday3_Cal = value
  End Set
  End Property
  Public Overridable Property CoSday4_Chk As Boolean
  Get
    Return m_CoSday4_Chk
  End Get
  Set(value As Boolean)
    m_CoSday4_Chk = value
  End Set
  End Property
  Public Overridable Property CoSday4_Title As String
  Get
    Return m_CoSday4_Title
  End Get
  Set(value As String)
    m_CoSday4_Title = value
  End Set
  End Property
  Public Overridable Property CoSday4_Date As String
  Get
    Return m_CoSday4_Date
  End Get
  Set(value As String)
    m_CoSday4_Date = value
  End Set
  End Property
  Public Overridable Property CoSday4_Lun As Boolean
  Get
    Return m_CoSday4_Lun
  End Get
  Set(value As Boolean)
    m_CoSday4_Lun = value
  End Set
  End Property
  Public Overridable Property CoSday4_Cal As Boolean
  Get
    Return m_CoSday4_Cal
  End Get
  Set(value As Boolean)
    m_CoSday4_Cal = value
  End Set
  End Property
  Public Overridable Property CoCall1_Title As Integer
  Get
    Return m_CoCall1_Title
  End Get
  Set(value As Integer)
    m_CoCall1_Title = value
  End Set
  End Property
  Public Overridable Property CoCall1_No As String
  Get
    Return m_CoCall1_No
  End Get
  Set(value As String)
    m_CoCall1_No = value
  End Set
  End Property
  Public Overridable Property CoCall2_Title As Integer
  Get
    Return m_CoCall2_Title
  End Get
  Set(value As Integer)
    m_CoCall2_Title = value
  End Set
  End Property
  Public Overridable Property CoCall2_No As String
  Get
    Return m_CoCall2_No
  End Get
  Set(value As String)
    m_CoCall2_No = value
  End Set
  End Property
  Public Overridable Property CoCall3_Title As Integer
  Get
    Return m_CoCall3_Title
  End Get
  Set(value As Integer)
    m_CoCall3_Title = value
  End Set
  End Property
  Public Overridable Property CoCall3_No As String
  Get
    Return m_CoCall3_No
  End Get
  Set(value As String)
    m_CoCall3_No = value
  End Set
  End Property
  Public Overridable Property CoCall4_Title As Integer
  Get
    Return m_CoCall4_Title
  End Get
  Set(value As Integer)
    m_CoCall4_Title = value
  End Set
  End Property
  Public Overridable Property CoCall4_No As String
  Get
    Return m_CoCall4_No
  End Get
  Set(value As String)
    m_CoCall4_No = value
  End Set
  End Property
  Public Overridable Property CoCall5_Title As Integer
  Get
    Return m_CoCall5_Title
  End Get
  Set(value As Integer)
    m_CoCall5_Title = value
  End Set
  End Property
  Public Overridable Property CoCall5_No As String
  Get
    Return m_CoCall5_No
  End Get
  Set(value As String)
    m_CoCall5_No = value
  End Set
  End Property
  Public Overridable Property CoCall6_Title As Integer
  Get
    Return m_CoCall6_Title
  End Get
  Set(value As Integer)
    m_CoCall6_Title = value
  End Set
  End Property
  Public Overridable Property CoCall6_No As String
  Get
    Return m_CoCall6_No
  End Get
  Set(value As String)
    m_CoCall6_No = value
  End Set
  End Property
  Public Overridable Property CoCall7_Title As Integer
  Get
    Return m_CoCall7_Title
  End Get
  Set(value As Integer)
    m_CoCall7_Title = value
  End Set
  End Property
  Public Overridable Property CoCall7_No As String
  Get
    Return m_CoCall7_No
  End Get
  Set(value As String)
    m_CoCall7_No = value
  End Set
  End Property
  Public Overridable Property CoCall8_Title As Integer
  Get
    Return m_CoCall8_Title
  End Get
  Set(value As Integer)
    m_CoCall8_Title = value
  End Set
  End Property
  Public Overridable Property CoCall8_No As String
  Get
    Return m_CoCall8_No
  End Get
  Set(value As String)
    m_CoCall8_No = value
  End Set
  End Property
  Public Overridable Property CoCall9_Title As Integer
  Get
    Return m_CoCall9_Title
  End Get
  Set(value As Integer)
    m_CoCall9_Title = value
  End Set
  End Property
  Public Overridable Property CoCall9_No As String
  Get
    Return m_CoCall9_No
  End Get
  Set(value As String)
    m_CoCall9_No = value
  End Set
  End Property
  Public Overridable Property CoPrivateChk As Boolean
  Get
    Return m_CoPrivateChk
  End Get
  Set(value As Boolean)
    m_CoPrivateChk = value
  End Set
  End Property
  Public Overridable Property CoPicture As Boolean
  Get
    Return m_CoPicture
  End Get
  Set(value As Boolean)
    m_CoPicture = value
  End Set
  End Property
  ''' <summary>
  ''' Inserts the current field values as a new ContactTable row; pass False to keep an m_CoNo
  ''' already set, for example when rewriting a contact under its existing number.
  ''' </summary>
  Public Sub AddData(Optional AddNewNo As Boolean = True)
    ' The new number is stored in m_CoNo before the insert, so after the call the object carries
    ' the key of the row it just created.
    If AddNewNo Then m_CoNo = GetNewNo("CONTACT")
    Dim mySql As String
    ' The parameters below follow the names in this statement one for one in the same order, so a
    ' column added here must be added to the parameter list at the same position.
    mySql = " INSERT  INTO  ContactTable  VALUES " _
    & " (CoNo, CoCreateDate, CoCat, CoMemo, CoMemoRTF, CoName1, CoName2, CoTitle, CoPosition, CoCompany, " _
    & "CoShownName, CoAddHome, CoAddCompany, CoAddOther, CoSday1_Chk, CoSday1_Title, " _
    & "CoSday1_Date, CoSday1_Lun, CoSday1_Cal, CoSday2_Chk, CoSday2_Title, CoSday2_Date, " _
    & "CoSday2_Lun, CoSday2_Cal, CoSday3_Chk, CoSday3_Title, CoSday3_Date, CoSday3_Lun, " _
    & "CoSday3_Cal, CoSday4_Chk, CoSday4_Title, CoSday4_Date, CoSday4_Lun, CoSday4_Cal, " _
    & "CoCall1_Title, CoCall1_No, CoCall2_Title, CoCall2_No, CoCall3_Title, CoCall3_No, " _
    & "CoCall4_Title, CoCall4_No, CoCall5_Title, CoCall5_No, CoCall6_Title, CoCall6_No, " _
    & "CoCall7_Title, CoCall7_No, CoCall8_Title, CoCall8_No, CoCall9_Title, CoCall9_No, CoPicture, CoPrivateChk)"
    ' Never calls OpenDB, so dbCon must already be open when this runs; the command replaces
    ' whatever the shared sqlCmd held before.
    sqlCmd = New OleDbCommand(mySql, dbCon)
    sqlCmd.Parameters.Add("CoNo", OleDbType.Integer).Value = m_CoNo
    ' Size 8 matches the database form of the date that CoCreateDate's setter writes into the
    ' field.
    sqlCmd.Parameters.Add("CoCreateDate", OleDbType.VarWChar, 8).Value = m_CoCreateDate
    sqlCmd.Parameters.Add("CoCat", OleDbType.Integer).Value = m_CoCat
    ' The two memo parameters carry no size, so the full text is sent however long it is.
    sqlCmd.Parameters.Add("CoMemo", OleDbType.VarWChar).Value = m_CoMemo
    sqlCmd.Parameters.Add("CoMemoRTF", OleDbType.VarWChar).Value = m_CoMemoRTF
    sqlCmd.Parameters.Add("CoName1", OleDbType.VarWChar, 100).Value = m_CoName1
    sqlCmd.Parameters.Add("CoName2", OleDbType.VarWChar, 100).Value = m_CoName2
    sqlCmd.Parameters.Add("CoTitle", OleDbType.VarWChar, 100).Value = m_CoTitle
    sqlCmd.Parameters.Add("CoPosition", OleDbType.VarWChar, 100).Value = m_CoPosition
    sqlCmd.Parameters.Add("CoCompany", OleDbType.VarWChar, 100).Value = m_CoCompany
    sqlCmd.Parameters.Add("CoShownName", OleDbType.VarWChar, 255).Value = m_CoShownName
    sqlCmd.Parameters.Add("CoAddHome", OleDbType.VarWChar, 255).Value = m_CoAddHome
    sqlCmd.Parameters.Add("CoAddCompany", OleDbType.VarWChar, 255).Value = m_CoAddCompany
    sqlCmd.Parameters.Add("CoAddOther", OleDbType.VarWChar, 255).Value = m_CoAddOther
    sqlCmd.Parameters.Add("CoSday1_Chk", OleDbType.Boolean).Value = m_CoSday1_Chk
    sqlCmd.Parameters.Add("CoSday1_Title", OleDbType.VarWChar, 50).Value = m_CoSday1_Title
    sqlCmd.Parameters.Add("CoSday1_Date", OleDbType.VarWChar, 8).Value = m_CoSday1_Date
    sqlCmd.Parameters.Add("CoSday1_Lun", OleDbType.Boolean).Value = m_CoSday1_Lun
    sqlCmd.Parameters.Add("CoSday1_Cal", OleDbType.Boolean).Value = m_CoSday1_Cal
    sqlCmd.Parameters.Add("CoSday2_Chk", OleDbType.Boolean).Value = m_CoSday2_Chk
    sqlCmd.Parameters.Add("CoSday2_Title", OleDbType.VarWChar, 50).Value = m_CoSday2_Title
    sqlCmd.Parameters.Add("CoSday2_Date", OleDbType.VarWChar, 8).Value = m_CoSday2_Date
    sqlCmd.Parameters.Add("CoSday2_Lun", OleDbType.Boolean).Value = m_CoSday2_Lun
    sqlCmd.Parameters.Add("CoSday2_Cal", OleDbType.Boolean).Value = m_CoSday2_Cal
    sqlCmd.Parameters.Add("CoSday3_Chk", OleDbType.Boolean).Value = m_CoSday3_Chk
    sqlCmd.Parameters.Add("CoSday3_Title", OleDbType.VarWChar, 50).Value = m_CoSday3_Title
    sqlCmd.Parameters.Add("CoSday3_Date", OleDbType.VarWChar, 8).Value = m_CoSday3_Date
    sqlCmd.Parameters.Add("CoSday3_Lun", OleDbType.Boolean).Value = m_CoSday3_Lun
    sqlCmd.Parameters.Add("CoSday3_Cal", OleDbType.Boolean).Value = m_CoSday3_Cal
    sqlCmd.Parameters.Add("CoSday4_Chk", OleDbType.Boolean).Value = m_CoSday4_Chk
    sqlCmd.Parameters.Add("CoSday4_Title", OleDbType.VarWChar, 50).Value = m_CoSday4_Title
    sqlCmd.Parameters.Add("CoSday4_Date", OleDbType.VarWChar, 8).Value = m_CoSday4_Date
    sqlCmd.Parameters.Add("CoSday4_Lun", OleDbType.Boolean).Value = m_CoSday4_Lun
    sqlCmd.Parameters.Add("CoSday4_Cal", OleDbType.Boolean).Value = m_CoSday4_Cal
    sqlCmd.Parameters.Add("CoCall1_Title", OleDbType.Integer).Value = m_CoCall1_Title
    sqlCmd.Parameters.Add("CoCall1_No", OleDbType.VarWChar, 100).Value = m_CoCall1_No
    sqlCmd.Parameters.Add("CoCall2_Title", OleDbType.Integer).Value = m_CoCall2_Title
    sqlCmd.Parameters.Add("CoCall2_No", OleDbType.VarWChar, 100).Value = m_CoCall2_No
    sqlCmd.Parameters.Add("CoCall3_Title", OleDbType.Integer).Value = m_CoCall3_Title
    sqlCmd.Parameters.Add("CoCall3_No", OleDbType.VarWChar, 100).Value = m_CoCall3_No
    sqlCmd.Parameters.Add("CoCall4_Title", OleDbType.Integer).Value = m_CoCall4_Title
    sqlCmd.Parameters.Add("CoCall4_No", OleDbType.VarWChar, 100).Value = m_CoCall4_No
    sqlCmd.Parameters.Add("CoCall5_Title", OleDbType.Integer).Value = m_CoCall5_Title
    sqlCmd.Parameters.Add("CoCall5_No", OleDbType.VarWChar, 100).Value = m_CoCall5_No
    sqlCmd.Parameters.Add("CoCall6_Title", OleDbType.Integer).Value = m_CoCall6_Title
    sqlCmd.Parameters.Add("CoCall6_No", OleDbType.VarWChar, 100).Value = m_CoCall6_No
    sqlCmd.Parameters.Add("CoCall7_Title", OleDbType.Integer).Value = m_CoCall7_Title
    sqlCmd.Parameters.Add("CoCall7_No", OleDbType.VarWChar, 100).Value = m_CoCall7_No
    sqlCmd.Parameters.Add("CoCall8_Title", OleDbType.Integer).Value = m_CoCall8_Title
    sqlCmd.Parameters.Add("CoCall8_No", OleDbType.VarWChar, 100).Value = m_CoCall8_No
    sqlCmd.Parameters.Add("CoCall9_Title", OleDbType.Integer).Value = m_CoCall9_Title
    sqlCmd.Parameters.Add("CoCall9_No", OleDbType.VarWChar, 100).Value = m_CoCall9_No
    sqlCmd.Parameters.Add("CoPicture", OleDbType.Boolean).Value = m_CoPicture
    sqlCmd.Parameters.Add("CoPrivateChk", OleDbType.Boolean).Value = m_CoPrivateChk
    ' A duplicate CoNo or a failed insert surfaces as an exception here; nothing is caught, so the
    ' fields keep the values, including a freshly taken number.
    sqlCmd.ExecuteNonQuery()
  End Sub
''' <summary>
''' Rewrites every column of the row whose CoNo equals m_CoNo with the current field values; if no
''' such row exists the statement matches nothing and no error is raised.
''' </summary>
Public Sub UpdateData()
    ' OleDb binds "?" markers by position, not by parameter name, so the order of the parameters
    ' added below must match the order of the markers in this SET list exactly.
    Dim mySql As String = "UPDATE ContactTable Set CoCreateDate = ?, CoCat = ?, CoMemo = ?, " _
    & "CoMemoRTF = ?, CoName1 = ?, CoName2 = ?, CoTitle = ?, CoPosition = ?, CoCompany = ?, " _
    & "CoShownName = ?, CoAddHome = ?, CoAddCompany = ?, CoAddOther = ?, CoSday1_Chk = ?, " _
    & "CoSday1_Title = ?, CoSday1_Date = ?, CoSday1_Lun = ?, CoSday1_Cal = ?, CoSday2_Chk = ?, " _
    & "CoSday2_Title = ?, CoSday2_Date = ?, CoSday2_Lun = ?, CoSday2_Cal = ?, CoSday3_Chk = ?, " _
    & "CoSday3_Title = ?, CoSday3_Date = ?, CoSday3_Lun = ?, CoSday3_Cal = ?, CoSday4_Chk = ?, " _
    & "CoSday4_Title = ?, CoSday4_Date = ?, CoSday4_Lun = ?, CoSday4_Cal = ?, CoCall1_Title = ?, " _
    & "CoCall1_No = ?, CoCall2_Title = ?, CoCall2_No = ?, CoCall3_Title = ?, CoCall3_No = ?, " _
    & "CoCall4_Title = ?, CoCall4_No = ?, CoCall5_Title = ?, CoCall5_No = ?, CoCall6_Title = ?, " _
    & "CoCall6_No = ?, CoCall7_Title = ?, CoCall7_No = ?, CoCall8_Title = ?, " _
    & "CoCall8_No = ?, CoCall9_Title = ?, CoCall9_No = ?, CoPicture = ?, CoPrivateChk = ? " _
    & "Where CoNo =" & m_CoNo
    ' Like AddData this expects dbCon to be open already and reuses the shared sqlCmd.
    sqlCmd = New OleDbCommand(mySql, dbCon)
    ' CoNo has no parameter because it is written straight into the WHERE clause above, so the
    ' list starts with CoCreateDate.
    sqlCmd.Parameters.Add("CoCreateDate", OleDbType.VarWChar, 8).Value = m_CoCreateDate
    sqlCmd.Parameters.Add("CoCat", OleDbType.Integer).Value = m_CoCat
    sqlCmd.Parameters.Add("CoMemo", OleDbType.VarWChar).Value = m_CoMemo
    sqlCmd.Parameters.Add("CoMemoRTF", OleDbType.VarWChar).Value = m_CoMemoRTF
    sqlCmd.Parameters.Add("CoName1", OleDbType.VarWChar, 100).Value = m_CoName1
    sqlCmd.Parameters.Add("CoName2", OleDbType.VarWChar, 100).Value = m_CoName2
    sqlCmd.Parameters.Add("CoTitle", OleDbType.VarWChar, 100).Value = m_CoTitle
    sqlCmd.Parameters.Add("CoPosition", OleDbType.VarWChar, 100).Value = m_CoPosition
    sqlCmd.Parameters.Add("CoCompany", OleDbType.VarWChar, 100).Value = m_CoCompany
    sqlCmd.Parameters.Add("CoShownName", OleDbType.VarWChar, 255).Value = m_CoShownName
    sqlCmd.Parameters.Add("CoAddHome", OleDbType.VarWChar, 255).Value = m_CoAddHome
    sqlCmd.Parameters.Add("CoAddCompany", OleDbType.VarWChar, 255).Value = m_CoAddCompany
    sqlCmd.Parameters.Add("CoAddOther", OleDbType.VarWChar, 255).Value = m_CoAddOther
    sqlCmd.Parameters.Add("CoSday1_Chk", OleDbType.Boolean).Value = m_CoSday1_Chk
    sqlCmd.Parameters.Add("CoSday1_Title", OleDbType.VarWChar, 50).Value = m_CoSday1_Title
    sqlCmd.Parameters.Add("CoSday1_Date", OleDbType.VarWChar, 8).Value = m_CoSday1_Date
    sqlCmd.Parameters.Add("CoSday1_Lun", OleDbType.Boolean).Value = m_CoSday1_Lun
    sqlCmd.Parameters.Add("CoSday1_Cal", OleDbType.Boolean).Value = m_CoSday1_Cal
    sqlCmd.Parameters.Add("CoSday2_Chk", OleDbType.Boolean).Value = m_CoSday2_Chk
    sqlCmd.Parameters.Add("CoSday2_Title", OleDbType.VarWChar, 50).Value = m_CoSday2_Title
    sqlCmd.Parameters.Add("CoSday2_Date", OleDbType.VarWChar, 8).Value = m_CoSday2_Date
    sqlCmd.Parameters.Add("CoSday2_Lun", OleDbType.Boolean).Value = m_CoSday2_Lun
    sqlCmd.Parameters.Add("CoSday2_Cal", OleDbType.Boolean).Value = m_CoSday2_Cal
    sqlCmd.Parameters.Add("CoSday3_Chk", OleDbType.Boolean).Value = m_CoSday3_Chk
    sqlCmd.Parameters.Add("CoSday3_Title", OleDbType.VarWChar, 50).Value = m_CoSday3_Title
    sqlCmd.Parameters.Add("CoSday3_Date", OleDbType.VarWChar, 8).Value = m_CoSday3_Date
    sqlCmd.Parameters.Add("CoSday3_Lun", OleDbType.Boolean).Value = m_CoSday3_Lun
    sqlCmd.Parameters.Add("CoSday3_Cal", OleDbType.Boolean).Value = m_CoSday3_Cal
    sqlCmd.Parameters.Add("CoSday4_Chk", OleDbType.Boolean).Value = m_CoSday4_Chk
    sqlCmd.Parameters.Add("CoSday4_Title", OleDbType.VarWChar, 50).Value = m_CoSday4_Title
    sqlCmd.Parameters.Add("CoSday4_Date", OleDbType.VarWChar, 8).Value = m_CoSday4_Date
    sqlCmd.Parameters.Add("CoSday4_Lun", OleDbType.Boolean).Value = m_CoSday4_Lun
    sqlCmd.Parameters.Add("CoSday4_Cal", OleDbType.Boolean).Value = m_CoSday4_Cal
    sqlCmd.Parameters.Add("CoCall1_Title", OleDbType.Integer).Value = m_CoCall1_Title
    sqlCmd.Parameters.Add("CoCall1_No", OleDbType.VarWChar, 100).Value = m_CoCall1_No
    sqlCmd.Parameters.Add("CoCall2_Title", OleDbType.Integer).Value = m_CoCall2_Title
    sqlCmd.Parameters.Add("CoCall2_No", OleDbType.VarWChar, 100).Value = m_CoCall2_No
    sqlCmd.Parameters.Add("CoCall3_Title", OleDbType.Integer).Value = m_CoCall3_Title
    sqlCmd.Parameters.Add("CoCall3_No", OleDbType.VarWChar, 100).Value = m_CoCall3_No
    sqlCmd.Parameters.Add("CoCall4_Title", OleDbType.Integer).Value = m_CoCall4_Title
    sqlCmd.Parameters.Add("CoCall4_No", OleDbType.VarWChar, 100).Value = m_CoCall4_No
    sqlCmd.Parameters.Add("CoCall5_Title", OleDbType.Integer).Value = m_CoCall5_Title
    sqlCmd.Parameters.Add("CoCall5_No", OleDbType.VarWChar, 100).Value = m_CoCall5_No
    sqlCmd.Parameters.Add("CoCall6_Title", OleDbType.Integer).Value = m_CoCall6_Title
    sqlCmd.Parameters.Add("CoCall6_No", OleDbType.VarWChar, 100).Value = m_CoCall6_No
    sqlCmd.Parameters.Add("CoCall7_Title", OleDbType.Integer).Value = m_CoCall7_Title
    sqlCmd.Parameters.Add("CoCall7_No", OleDbType.VarWChar, 100).Value = m_CoCall7_No
    sqlCmd.Parameters.Add("CoCall8_Title", OleDbType.Integer).Value = m_CoCall8_Title
    sqlCmd.Parameters.Add("CoCall8_No", OleDbType.VarWChar, 100).Value = m_CoCall8_No
    sqlCmd.Parameters.Add("CoCall9_Title", OleDbType.Integer).Value = m_CoCall9_Title
    sqlCmd.Parameters.Add("CoCall9_No", OleDbType.VarWChar, 100).Value = m_CoCall9_No
    sqlCmd.Parameters.Add("CoPicture", OleDbType.Boolean).Value = m_CoPicture
    sqlCmd.Parameters.Add("CoPrivateChk", OleDbType.Boolean).Value = m_CoPrivateChk
    ' The number of changed rows returned here is ignored, so a missing contact goes unnoticed.
    sqlCmd.ExecuteNonQuery()
End Sub
  ''' <summary>
  ''' Removes contact DelNo from every link list in ActionTable and ProjectTable, then deletes its
  ''' ContactTable row and its photo, in that order.
  ''' </summary>
  Public Sub DeleteDataByNo(DelNo As Integer)
    ' Each contact in a link column is stored as "$" + number + "$" + CRLF; e.g. DelNo 12 gives
    ' "$12$" plus CRLF, and the "$" on both sides keeps it from matching inside "$112$" or
    ' "$120$".
    Dim mySqlTxt As String = "$" & CStr(DelNo) & "$" & vbCrLf
    Dim NewLink As String
    'Action Table
    OpenDB()
    ' Picks every action whose NaContLink contains the token anywhere, using the LIKE wildcards on
    ' both sides.
    Dim mySql As String = "SELECT * "
    mySql = mySql & "FROM ActionTable"
    mySql = mySql & " WHERE NaContLink like '%" & mySqlTxt & "%' "
    sqlCmd = New OleDbCommand(mySql, dbCon)
    DR = sqlCmd.ExecuteReader
    While DR.Read()
      ' Count -1 removes every occurrence with a case-sensitive match; e.g. "$3$" CRLF "$12$" CRLF
      ' with DelNo 12 leaves "$3$" CRLF.
      NewLink = Replace(  Expression:=CStr(DR("NaContLink")), Find:=mySqlTxt,         _
                          Replacement:="",    Start:=1,   Count:=-1, Compare:=CompareMethod.Binary )
      ' A link list emptied by the removal is stored as "None" rather than an empty string.
      If NewLink = "" Then NewLink = "None"

      ' Each update runs on a new command while DR is still reading, and the row is addressed by
      ' its own NaNo, so only rows found by the SELECT change.
      Dim mySql2 As String = "update ActionTable Set NaContLink = ? Where NaNo =" & DR("NaNo")
      sqlCmd = New OleDbCommand(mySql2, dbCon)
      sqlCmd.Parameters.Add("NaContLink", OleDbType.VarWChar).Value = NewLink
      sqlCmd.ExecuteNonQuery()
     End While
    ' The reader must be closed before the next query reuses DR for ProjectTable.
    DR.Close()
    'Project Table
    mySql = "SELECT * "
    mySql = mySql & "FROM ProjectTable"
    ' Same token and same steps as for ActionTable, applied to PrContLink and keyed by PrNo.
    mySql = mySql & " WHERE PrContLink like '%" & mySqlTxt & "%' "
    sqlCmd = New OleDbCommand(mySql, dbCon)
    DR = sqlCmd.ExecuteReader
    While DR.Read()
      NewLink = Replace(  Expression:=CStr(DR("PrContLink")), Find:=mySqlTxt,         _
                          Replacement:="",    Start:=1,   Count:=-1, Compare:=CompareMethod.Binary )
      If NewLink = "" Then NewLink = "None"

      Dim mySql2 As String = "update ProjectTable Set PrContLink = ? Where PrNo =" & DR("PrNo")
      sqlCmd = New OleDbCommand(mySql2, dbCon)
      sqlCmd.Parameters.Add("PrContLink", OleDbType.VarWChar).Value = NewLink
      sqlCmd.ExecuteNonQuery()
    End While
    ' Closed before the contact row is deleted.
    DR.Close()

    'Delete Record From Contact
    mySql = "DELETE * FROM ContactTable WHERE CoNo = " & DelNo
    ' The contact row is removed only after both link tables are cleaned, and the photo is removed
    ' after it by DeletePhoto using the same number as PhNo.
    sqlCmd = New OleDbCommand(mySql, dbCon)
    sqlCmd.ExecuteNonQuery()

    'Delete Photo
    DeletePhoto(DelNo)
    CloseDB()
  End Sub

  ''' <summary>
  ''' Loads the ContactTable row numbered MyNo into the fields; with no such row the fields keep
  ''' their previous values but m_CoNo still becomes MyNo.
  ''' </summary>
  Public Sub Set_m_DataByNo(MyNo As Integer)
    ' Set before the query because the WHERE clause is built from m_CoNo.
    m_CoNo = MyNo
    OpenDB()
    Dim mySql As String = "SELECT * FROM ContactTable "
    mySql = mySql & "WHERE CoNo = " & m_CoNo
    sqlCmd = New OleDbCommand(mySql, dbCon)
    DR = sqlCmd.ExecuteReader
    ' Only the first matching row is read, so this relies on CoNo being unique.
    If DR.Read() Then
      ' CStr, CInt and CBool throw on a DBNull column, so every column read here must hold a value
      ' or the load stops part way with some fields already overwritten.
      m_CoCreateDate = CStr(DR("CoCreateDate"))
      m_CoMemo = CStr(DR("CoMemo"))
      m_CoMemoRTF = CStr(DR("CoMemoRTF"))
      m_CoCat = CInt(DR("CoCat"))
      m_CoName1 = CStr(DR("CoName1"))
      m_CoName2 = CStr(DR("CoName2"))
      m_CoTitle = CStr(DR("CoTitle"))
      m_CoPosition = CStr(DR("CoPosition"))
      m_CoCompany = CStr(DR("CoCompany"))
      m_CoShownName = CStr(DR("CoShownName"))
      m_CoAddHome = CStr(DR("CoAddHome"))
      m_CoAddCompany = CStr(DR("CoAddCompany"))
      m_CoAddOther = CStr(DR("CoAddOther"))
      m_CoSday1_Chk = CBool(DR("CoSday1_Chk"))
      m_CoSday1_Title = CStr(DR("CoSday1_Title"))
      m_CoSday1_Date = CStr(DR("CoSday1_Date"))
      m_CoSday1_Lun = CBool(DR("CoSday1_Lun"))
      m_CoSday1_Cal = CBool(DR("CoSday1_Cal"))
      m_CoSday2_Chk = CBool(DR("CoSday2_Chk"))
      m_CoSday2_Title = CStr(DR("CoSday2_Title"))
      m_CoSday2_Date = CStr(DR("CoSday2_Date"))
      m_CoSday2_Lun = CBool(DR("CoSday2_Lun"))
      m_CoSday2_Cal = CBool(DR("CoSday2_Cal"))
      m_CoSday3_Chk = CBool(DR("CoSday3_Chk"))
      m_CoSday3_Title = CStr(DR("CoSday3_Title"))
      m_CoSday3_Date = CStr(DR("CoSday3_Date"))
      m_CoSday3_Lun = CBool(DR("CoSday3_Lun"))
      m_CoSday3_Cal = CBool(DR("CoSday3_Cal"))
      m_CoSday4_Chk = CBool(DR("CoSday4_Chk"))
      m_CoSday4_Title = CStr(DR("CoSday4_Title"))
      m_CoSday4_Date = CStr(DR("CoSday4_Date"))
      m_CoSday4_Lun = CBool(DR("CoSday4_Lun"))
      m_CoSday4_Cal = CBool(DR("CoSday4_Cal"))
      m_CoCall1_Title = CInt(DR("CoCall1_Title"))
      m_CoCall1_No = CStr(DR("CoCall1_No"))
      m_CoCall2_Title = CInt(DR("CoCall2_Title"))
      m_CoCall2_No = CStr(DR("CoCall2_No"))
      m_CoCall3_Title = CInt(DR("CoCall3_Title"))
      m_CoCall3_No = CStr(DR("CoCall3_No"))
      m_CoCall4_Title = CInt(DR("CoCall4_Title"))
      m_CoCall4_No = CStr(DR("CoCall4_No"))
      m_CoCall5_Title = CInt(DR("CoCall5_Title"))
      m_CoCall5_No = CStr(DR("CoCall5_No"))
      m_CoCall6_Title = CInt(DR("CoCall6_Title"))
      m_CoCall6_No = CStr(DR("CoCall6_No"))
      m_CoCall7_Title = CInt(DR("CoCall7_Title"))
      m_CoCall7_No = CStr(DR("CoCall7_No"))
      m_CoCall8_Title = CInt(DR("CoCall8_Title"))
      m_CoCall8_No = CStr(DR("CoCall8_No"))
      m_CoCall9_Title = CInt(DR("CoCall9_Title"))
      m_CoCall9_No = CStr(DR("CoCall9_No"))
      m_CoPicture = CBool(DR("CoPicture"))
      m_CoPrivateChk = CBool(DR("CoPrivateChk"))

    End If
    ' The reader is closed and released before CloseDB so the connection is not closed under an
    ' open reader.
    DR.Close()
    DR = Nothing
    CloseDB()
  End Sub
  ''' <summary>
  ''' Stores the image shown in pbBox as JPEG bytes in PhotoTable under PhNo MyNo, updating an
  ''' existing row or inserting a new one; pbBox.Image must be set.
  ''' </summary>
  Public Sub SavePBoxToDB(pbBox As PictureBox, MyNo As Integer)
    Dim mySql As String

    ' This count runs before OpenDB below, so dbCon must already be open when the method is
    ' called.
    mySql = "SELECT COUNT(*) "
    mySql = mySql & "FROM PhotoTable WHERE PhNo = " & MyNo
    sqlCmd = New OleDbCommand(mySql, dbCon)

    ' Only a count of exactly 1 takes the update path; 0, or any other count, leads to an insert.
    If CInt(sqlCmd.ExecuteScalar) = 1 Then
      mySql = "UPDATE PhotoTable Set PhData = @img Where PhNo =" & MyNo
    Else
      mySql = "INSERT INTO PhotoTable (PhNo, PhData) VALUES (" & MyNo & ", @img)"
    End If

    sqlCmd = New OleDbCommand(mySql, dbCon)
    Dim stream As New System.IO.MemoryStream()
    ' The picture is re-encoded as JPEG on every save, whatever format it was loaded from.
    pbBox.Image.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)
    ' VB array bounds are upper indexes, so a 5000-byte stream gives bytes(4999), which holds
    ' exactly 5000 bytes.
    Dim bytes(CInt(stream.Length - 1)) As Byte
    ' Saving leaves the position at the end of the stream, so it is rewound before reading back.
    stream.Position = 0
    stream.Read(bytes, 0, CInt(stream.Length)) ' read from stream to byte array
    ' The name "@img" does not matter to OleDb, which binds by position; this single parameter
    ' fills the one marker in either statement.
    sqlCmd.Parameters.Add("@img", OleDbType.VarBinary, bytes.Length).Value = bytes
    OpenDB()
    sqlCmd.ExecuteNonQuery()
    CloseDB()
  End Sub
  ''' <summary>
  ''' Shows the PhotoTable image for PhNo MyNo in pbBox; when no row exists the picture box keeps
  ''' whatever it showed before.
  ''' </summary>
  Public Sub LoadPBoxFromDB(pbBox As PictureBox, MyNo As Integer)
    Dim mySql As String
    Dim ImgBytes() As Byte
    Dim ImgStream As MemoryStream
    ' PhData is the second column selected, which is why the reads below use ordinal 1.
    mySql = "SELECT  PhNo, PhData " _
    & "FROM PhotoTable Where PhNo = " & MyNo
    sqlCmd = New OleDbCommand(mySql, dbCon)
    OpenDB()
    DR = sqlCmd.ExecuteReader()
      If DR.Read Then
        ' GetBytes with a Nothing buffer returns the field's total length instead of copying, so
        ' e.g. 5000 bytes gives ReDim ImgBytes(4999); an empty field gives an empty array that
        ' Image.FromStream then rejects with an exception.
        ReDim ImgBytes(CInt(DR.GetBytes(1, 0L, Nothing, 0, Integer.MaxValue) - 1))
        ' A second call copies the whole field into the array sized by the first.
        DR.GetBytes(1, 0L, ImgBytes, 0, ImgBytes.Length)
        ' The stream is not disposed because Image.FromStream needs its stream to stay open for as
        ' long as the image is in use.
        ImgStream = New MemoryStream(ImgBytes)
          pbBox.Image = Image.FromStream(ImgStream)
      End If
    DR.Close()
    CloseDB()
  End Sub
  ''' <summary>
  ''' Deletes the PhotoTable row for PhNo MyNo when exactly one exists.
  ''' </summary>
  Public Sub DeletePhoto(MyNo As Integer)
    Dim mySql As String
    ' Like SavePBoxToDB, the count runs before OpenDB, so the connection must already be open;
    ' DeleteDataByNo calls this while its own connection is open.
    mySql = "SELECT COUNT(*) "
    mySql = mySql & "FROM PhotoTable WHERE PhNo = " & MyNo
    sqlCmd = New OleDbCommand(mySql, dbCon)

    ' For any other count mySql still holds the COUNT query, so the ExecuteNonQuery below just
    ' runs that query again and deletes nothing.
    If CInt(sqlCmd.ExecuteScalar) = 1 Then mySql = "DELETE * FROM PhotoTable WHERE PhNo = " & MyNo

    OpenDB()
    sqlCmd = New OleDbCommand(mySql, dbCon)
    sqlCmd.ExecuteNonQuery()
    CloseDB()
  End Sub
End Class

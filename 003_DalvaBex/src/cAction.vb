''' <summary>
''' Holds one row of ActionTable in memory and moves it to and from the database through OleDb. Each
''' private field mirrors a column. The date columns stay as database strings and become DateTime
''' only inside the properties, through cMyMethod.Change, with an empty string meaning "no date".
''' AddData and UpdateData write every field of the current object through the shared dbCon without
''' opening it, so the connection must already be open when they are called. DeleteDataByNo,
''' DeleteWFDataByNo and Set_m_DataByNo open and close it themselves with OpenDB and CloseDB. All
''' methods reuse the shared sqlCmd and DR variables, so each call replaces the command or reader
''' left by the one before.
''' </summary>
Public Class cAction

#Region " Variable "
    '*** รหัส ***
    Private m_NaNo As Integer
    '*** ชื่อสิ่งที่ต้องทำ ***
    Private m_NaTitle As String
    '*** ความสำคัญ ***
    Private m_NaPriority As Integer
    '*** โน๊ต ***
    Private m_NaMemo As String
    ''' <summary>
    ''' Saved and loaded as its own column beside m_NaMemo. Nothing in this class derives one from
    ''' the other, so changing one leaves the other as it was.
    ''' </summary>
    Private m_NaMemoRTF As String
    '*** โครงการ ***
    Private m_NaPrjLinkNo As Integer
    '*** หมวดหมู่ ***
    Private m_NaCat As Integer
    '*** บริบท ***
    Private m_NaContext As Integer
    '*** ทำเรียบร้อยแล้ว ***
    Private m_NaCompleteChk As Boolean
    '*** วันที่สร้าง ***
    Private m_NaCreateDate As String
    '*** ระบุหรือไม่ระบุวันที่ ***
    Private m_NaDatedChk As Boolean
    '*** วันครบกำหนด ***
    Private m_NaDueDate As String
    '*** ตรวจเวลา ***
    Private m_NaTimedChk As Boolean
    '*** เวลาเริ่มต้น ***
    Private m_NaStartTime As String
    '*** เวลาสิ้นสุด ***
    Private m_NaEndTime As String
    '*** เปิดระบบเตือน ***
    Private m_NaAlarmChk As Boolean
    '*** วันที่เตือน ***
    Private m_NaAlarmDate As String
    '*** เวลาเตือน ***
    Private m_NaAlarmTime As String
    '*** เลือกเสียงเตือน ***
    Private m_NaAlarmSound As String
    '*** เชื่อมเนื้อหา ***
    Private m_NaContLink As String
    '*** ทำงานเดินไกล ***
    Private m_NaWFChk As Boolean
    '*** ชื่อ ***
    Private m_NaWFTitle As String
    '*** วันที่เดินไกล ***
    Private m_NaWFDate As String
    '*** เวลาตรวจเช็ค ***
    Private m_NaWFTimeChk As Boolean
    '*** เวลาเดินไกล ***
    Private m_NaWFTime As String
    '*** เช็คเดินไกล ***
    Private m_NaWFCompleteChk As Boolean
    '*** รายการซ้ำ ***
    Private m_NaRepChk As Boolean
    '*** สิ้นสุดการซ้ำ ***
    Private m_NaRepEndDate As String
    '*** เลือกการซ้ำ ***
    Private m_NaRepFNo As Integer
    '*** การซ้ำเมื่อเสร็จสิ้น ***
    Private m_NaRepType As Integer
    '*** แนบไฟล์ ***
    Private m_NaAttachLink As String
    '*** เช็คลิสต์ ***
    Private m_NaCheckList As String
    '*** ลำดับการแสดงผล
    Private m_NaOrder As Double
    '*** ความเป็นส่วนตัว ***
    Private m_NaPrivateChk As Boolean

#End Region

#Region " Property "

    Public Property NaNo() As Integer
        Get
            Return Me.m_NaNo
        End Get
        Set(ByVal Value As Integer)
            Me.m_NaNo = Value
        End Set
    End Property
    Public Property NaTitle() As String
        Get
            Return Me.m_NaTitle
        End Get
        Set(ByVal Value As String)
            Me.m_NaTitle = Value
        End Set
    End Property
    Public Property NaPriority() As Integer
        Get
            Return Me.m_NaPriority
        End Get
        Set(ByVal Value As Integer)
            Me.m_NaPriority = Value
        End Set
    End Property
    Public Property NaMemo() As String
        Get
            Return Me.m_NaMemo
        End Get
        Set(ByVal Value As String)
            Me.m_NaMemo = Value
        End Set
    End Property
    Public Property NaMemoRTF() As String
        Get
            Return Me.m_NaMemoRTF
        End Get
        Set(ByVal Value As String)
            Me.m_NaMemoRTF = Value
        End Set
    End Property

    Public Property NaPrjLinkNo() As Integer
        Get
            Return Me.m_NaPrjLinkNo
        End Get
        Set(ByVal Value As Integer)
            Me.m_NaPrjLinkNo = Value
        End Set
    End Property
    Public Property NaCat() As Integer
        Get
            Return Me.m_NaCat
        End Get
        Set(ByVal Value As Integer)
            Me.m_NaCat = Value
        End Set
    End Property
    Public Property NaContext() As Integer
        Get
            Return Me.m_NaContext
        End Get
        Set(ByVal Value As Integer)
            Me.m_NaContext = Value
        End Set
    End Property
    Public Property NaCompleteChk() As Boolean
        Get
            Return Me.m_NaCompleteChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NaCompleteChk = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter passes the stored string straight to DBstrToDate. Unlike the other date
    ''' properties it has no empty-string branch, so what an empty value returns is decided by that
    ''' converter.
    ''' </summary>
    Public Property NaCreateDate() As DateTime
        Get
            Return cMyMethod.Change.DBstrToDate(Me.m_NaCreateDate)
        End Get
        Set(ByVal Value As DateTime)
            ' In VB a time-only date literal carries the date 1 January of year 1, so #12:00:00
            ' AM# equals Nothing for DateTime. Only that exact value clears the column; a real day
            ' at midnight is not equal and is converted normally.
            If Value = #12:00:00 AM# Then
                Me.m_NaCreateDate = ""
            Else
                Me.m_NaCreateDate = cMyMethod.Change.DateToDBStr(Value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' This flag is stored separately from m_NaDueDate. Nothing here ties it to whether the date
    ''' string is empty.
    ''' </summary>
    Public Property NaDatedChk() As Boolean
        Get
            Return Me.m_NaDatedChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NaDatedChk = Value
        End Set
    End Property
    ''' <summary>
    ''' "" in the field reads back as #12:00:00 AM#, and setting that value writes "" again. An
    ''' unset date therefore round-trips as unset without ever reaching the converter.
    ''' </summary>
    Public Property NaDueDate() As DateTime
        Get
            If m_NaDueDate = "" Then
                Return #12:00:00 AM#
            Else
                Return cMyMethod.Change.DBstrToDate(Me.m_NaDueDate)
            End If
        End Get
        Set(ByVal Value As DateTime)
            ' Testing Value = Nothing is the same test as Value = #12:00:00 AM# in NaCreateDate,
            ' because both are the default DateTime.
            If Value = Nothing Then
                Me.m_NaDueDate = ""
            Else
                Me.m_NaDueDate = cMyMethod.Change.DateToDBStr(Value)
            End If
        End Set
    End Property
    Public Property NaTimedChk() As Boolean
        Get
            Return Me.m_NaTimedChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NaTimedChk = Value
        End Set
    End Property
    ''' <summary>
    ''' Times pass through as plain strings with no conversion. The INSERT and UPDATE send start and
    ''' end times with size 8, but NaAlarmTime and NaWFTime with size 5.
    ''' </summary>
    Public Property NaStartTime() As String
        Get
            Return Me.m_NaStartTime
        End Get
        Set(ByVal Value As String)
            Me.m_NaStartTime = Value
        End Set
    End Property
    Public Property NaEndTime() As String
        Get
            Return Me.m_NaEndTime
        End Get
        Set(ByVal Value As String)
            Me.m_NaEndTime = Value
        End Set
    End Property
    Public Property NaAlarmChk() As Boolean
        Get
            Return Me.m_NaAlarmChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NaAlarmChk = Value
        End Set
    End Property
    ''' <summary>
    ''' Same "" to #12:00:00 AM# mapping as NaDueDate. The stored string is what AddData and
    ''' UpdateData send as a size-8 parameter.
    ''' </summary>
    Public Property NaAlarmDate() As DateTime
        Get
            If m_NaAlarmDate = "" Then
                Return #12:00:00 AM#
            Else
                Return cMyMethod.Change.DBstrToDate(Me.m_NaAlarmDate)
            End If
        End Get
        Set(ByVal Value As DateTime)
            If Value = Nothing Then
                Me.m_NaAlarmDate = ""
            Else
                Me.m_NaAlarmDate = cMyMethod.Change.DateToDBStr(Value)
            End If
        End Set
    End Property
    Public Property NaAlarmTime() As String
        Get
            Return Me.m_NaAlarmTime
        End Get
        Set(ByVal Value As String)
            Me.m_NaAlarmTime = Value
        End Set
    End Property
    Public Property NaAlarmSound() As String
        Get
            Return Me.m_NaAlarmSound
        End Get
        Set(ByVal Value As String)
            Me.m_NaAlarmSound = Value
        End Set
    End Property
    Public Property NaContLink() As String
        Get
            Return Me.m_NaContLink
        End Get
        Set(ByVal Value As String)
            Me.m_NaContLink = Value
        End Set
    End Property
    Public Property NaWFChk() As Boolean
        Get
            Return Me.m_NaWFChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NaWFChk = Value
        End Set
    End Property
    Public Property NaWFTitle() As String
        Get
            Return Me.m_NaWFTitle
        End Get
        Set(ByVal Value As String)
            Me.m_NaWFTitle = Value
        End Set
    End Property
    ''' <summary>
    ''' Same empty-string convention as the other date properties. DeleteWFDataByNo writes '' into
    ''' this column, so after that call the getter returns #12:00:00 AM#.
    ''' </summary>
    Public Property NaWFDate() As DateTime
        Get
            If m_NaWFDate = "" Then
                Return #12:00:00 AM#
            Else
                Return cMyMethod.Change.DBstrToDate(Me.m_NaWFDate)
            End If
        End Get
        Set(ByVal Value As DateTime)
            If Value = Nothing Then
                Me.m_NaWFDate = ""
            Else
                Me.m_NaWFDate = cMyMethod.Change.DateToDBStr(Value)
            End If
        End Set
    End Property
    Public Property NaWFTimeChk() As Boolean
        Get
            Return Me.m_NaWFTimeChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NaWFTimeChk = Value
        End Set
    End Property
    Public Property NaWFTime() As String
        Get
            Return Me.m_NaWFTime
        End Get
        Set(ByVal Value As String)
            Me.m_NaWFTime = Value
        End Set
    End Property
    Public Property NaWFCompleteChk() As Boolean
        Get
            Return Me.m_NaWFCompleteChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NaWFCompleteChk = Value
        End Set
    End Property

    Public Property NaRepChk() As Boolean
        Get
            Return Me.m_NaRepChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NaRepChk = Value
        End Set
    End Property
    ''' <summary>
    ''' Same mapping as NaDueDate: an empty stored string reads as #12:00:00 AM#, and setting that
    ''' value clears the string.
    ''' </summary>
    Public Property NaRepEndDate() As DateTime
        Get
            If m_NaRepEndDate = "" Then
                Return #12:00:00 AM#
            Else
                Return cMyMethod.Change.DBstrToDate(Me.m_NaRepEndDate)
            End If
        End Get
        Set(ByVal Value As DateTime)
            If Value = Nothing Then
                Me.m_NaRepEndDate = ""
            Else
                Me.m_NaRepEndDate = cMyMethod.Change.DateToDBStr(Value)
            End If
        End Set
    End Property
    Public Property NaRepFNo() As Integer
        Get
            Return Me.m_NaRepFNo
        End Get
        Set(ByVal Value As Integer)
            Me.m_NaRepFNo = Value
        End Set
    End Property
    Public Property NaRepType() As Integer
        Get
            Return Me.m_NaRepType
        End Get
        Set(ByVal Value As Integer)
            Me.m_NaRepType = Value
        End Set
    End Property
    Public Property NaAttachLink() As String
        Get
            Return Me.m_NaAttachLink
        End Get
        Set(ByVal Value As String)
            Me.m_NaAttachLink = Value
        End Set
    End Property

    Public Property NaCheckList() As String
        Get
            Return Me.m_NaCheckList
        End Get
        Set(ByVal Value As String)
            Me.m_NaCheckList = Value
        End Set
    End Property


    ''' <summary>
    ''' AddData seeds this with the new NaNo whenever it generates a number. After that, this class
    ''' only stores and reloads whatever value it is given.
    ''' </summary>
    Public Property NaOrder() As Double
        Get
            Return Me.m_NaOrder
        End Get
        Set(ByVal Value As Double)
            Me.m_NaOrder = Value
        End Set
    End Property

    Public Property NaPrivateChk() As Boolean
        Get
            Return Me.m_NaPrivateChk
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NaPrivateChk = Value
        End Set
    End Property

#End Region

#Region " Procedure "


    ''' <summary>
    ''' Inserts the current object as a new row. With AddNewNo False, m_NaNo and m_NaOrder are
    ''' written exactly as they stand, so the caller must set them first. The method never opens
    ''' dbCon.
    ''' </summary>
    Public Sub AddData(Optional ByVal AddNewNo As Boolean = True)
        '--- สำหรับสำรองฐานข้อมูล ---
        If AddNewNo = True Then
            ' For example, if GetNewNo("ACTION") returns 57, the row is inserted with NaNo 57 and
            ' NaOrder 57.0.
            Me.m_NaNo = cMyMethod.GetData.GetNewNo("ACTION")
            Me.m_NaOrder = Me.m_NaNo
        End If

        '*** เพิ่มข้อมูล ***
        Dim Sql As String
        Sql = " INSERT "
        Sql &= " INTO  ActionTable "
        Sql &= " VALUES  "
        ' With no column list before VALUES, the values fill the table's columns in table order.
        ' OleDb binds parameters by position, not by the names given to Parameters.Add, so the Add
        ' calls below must stay in table column order.
        Sql &= "(NaNo, NaTitle, NaPriority, NaMemo, NaMemoRTF, NaPrjLinkNo, NaCat, NaContext, NaCompleteChk, "
        Sql &= "NaCreateDate, NaDatedChk, NaDueDate, NaTimedChk, NaStartTime, NaEndTime, NaAlarmChk, NaAlarmDate, "
        Sql &= "NaAlarmTime, NaAlarmSound, NaContLink, NaWFChk, NaWFTitle, NaWFDate, NaWFTimeChk, NaWFTime, "
        Sql &= "NaWFCompleteChk, NaRepChk, NaRepEndDate, NaRepFNo, NaRepType, NaAttachLink, "
        Sql &= "NaCheckList, NaOrder, NaPrivateChk)"

        ' Replaces the shared sqlCmd; any command left by an earlier call is dropped.
        sqlCmd = New OleDb.OleDbCommand(Sql, dbCon)
        ' Inserting, removing or reordering one of these calls shifts every later value into the
        ' next column. That shows up as a type mismatch or as text landing in the wrong field.
        sqlCmd.Parameters.Add("NaNo", OleDb.OleDbType.Integer).Value = Me.m_NaNo
        sqlCmd.Parameters.Add("NaTitle", OleDb.OleDbType.VarWChar, 200).Value = Me.m_NaTitle
        sqlCmd.Parameters.Add("NaPriority", OleDb.OleDbType.Integer).Value = Me.m_NaPriority
        sqlCmd.Parameters.Add("NaMemo", OleDb.OleDbType.VarWChar).Value = Me.m_NaMemo
        sqlCmd.Parameters.Add("NaMemoRTF", OleDb.OleDbType.VarWChar).Value = Me.m_NaMemoRTF
        sqlCmd.Parameters.Add("NaPrjLinkNo", OleDb.OleDbType.Integer).Value = Me.m_NaPrjLinkNo
        sqlCmd.Parameters.Add("NaCat", OleDb.OleDbType.Integer).Value = Me.m_NaCat
        sqlCmd.Parameters.Add("NaContext", OleDb.OleDbType.Integer).Value = Me.m_NaContext
        sqlCmd.Parameters.Add("NaCompleteChk", OleDb.OleDbType.Boolean).Value = Me.m_NaCompleteChk
        ' Date columns carry the string made by DateToDBStr, or "" for no date, with a declared
        ' size of 8.
        sqlCmd.Parameters.Add("NaCreateDate", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaCreateDate
        sqlCmd.Parameters.Add("NaDatedChk", OleDb.OleDbType.Boolean).Value = Me.m_NaDatedChk
        sqlCmd.Parameters.Add("NaDueDate", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaDueDate
        sqlCmd.Parameters.Add("NaTimedChk", OleDb.OleDbType.Boolean).Value = Me.m_NaTimedChk
        sqlCmd.Parameters.Add("NaStartTime", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaStartTime
        sqlCmd.Parameters.Add("NaEndTime", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaEndTime
        sqlCmd.Parameters.Add("NaAlarmChk", OleDb.OleDbType.Boolean).Value = Me.m_NaAlarmChk
        sqlCmd.Parameters.Add("NaAlarmDate", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaAlarmDate
        ' Sizes given here are the declared maxima sent to the provider: 200 for titles, 30 for
        ' the sound, 8 for dates and start/end times, 5 for NaAlarmTime and NaWFTime. Memo, link,
        ' attachment and checklist parameters carry no size.
        sqlCmd.Parameters.Add("NaAlarmTime", OleDb.OleDbType.VarWChar, 5).Value = Me.m_NaAlarmTime
        sqlCmd.Parameters.Add("NaAlarmSound", OleDb.OleDbType.VarWChar, 30).Value = Me.m_NaAlarmSound
        sqlCmd.Parameters.Add("NaContLink", OleDb.OleDbType.VarWChar).Value = Me.m_NaContLink
        sqlCmd.Parameters.Add("NaWFChk", OleDb.OleDbType.Boolean).Value = Me.m_NaWFChk
        sqlCmd.Parameters.Add("NaWFTitle", OleDb.OleDbType.VarWChar, 200).Value = Me.m_NaWFTitle
        sqlCmd.Parameters.Add("NaWFDate", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaWFDate
        sqlCmd.Parameters.Add("NaWFTimeChk", OleDb.OleDbType.Boolean).Value = Me.m_NaWFTimeChk
        sqlCmd.Parameters.Add("NaWFTime", OleDb.OleDbType.VarWChar, 5).Value = Me.m_NaWFTime
        sqlCmd.Parameters.Add("NaWFCompleteChk", OleDb.OleDbType.Boolean).Value = Me.m_NaWFCompleteChk
        sqlCmd.Parameters.Add("NaRepChk", OleDb.OleDbType.Boolean).Value = Me.m_NaRepChk
        sqlCmd.Parameters.Add("NaRepEndDate", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaRepEndDate
        sqlCmd.Parameters.Add("NaRepFNo", OleDb.OleDbType.Integer).Value = Me.m_NaRepFNo
        sqlCmd.Parameters.Add("NaRepType", OleDb.OleDbType.Integer).Value = Me.m_NaRepType
        sqlCmd.Parameters.Add("NaAttachLink", OleDb.OleDbType.VarWChar).Value = Me.m_NaAttachLink
        sqlCmd.Parameters.Add("NaCheckList", OleDb.OleDbType.VarWChar).Value = Me.m_NaCheckList

        ' NaOrder and NaPrivateChk come last, matching their place at the end of the column list
        ' above.
        sqlCmd.Parameters.Add("NaOrder", OleDb.OleDbType.Double).Value = Me.m_NaOrder
        sqlCmd.Parameters.Add("NaPrivateChk", OleDb.OleDbType.Boolean).Value = Me.m_NaPrivateChk

        ' Nothing here catches provider errors; any failure propagates to the caller as an
        ' exception.
        sqlCmd.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Rewrites every column except NaNo for the row whose NaNo equals m_NaNo. Like AddData, it
    ''' relies on dbCon already being open. If no row has that number, the statement changes nothing
    ''' and raises no error.
    ''' </summary>
    Public Sub UpdateData()
        Dim Sql As String
        ' The ? markers are positional, so the Add calls below must follow the exact order of this
        ' SET list. The key is concatenated into the text; for example, m_NaNo = 12 ends the
        ' statement with "WHERE NaNo =12".
        Sql = "UPDATE ActionTable Set " & _
              "NaTitle = ?, NaPriority = ?, NaMemo = ?, NaMemoRTF = ?, " & _
              "NaPrjLinkNo = ?, NaCat = ?, NaContext = ?, NaCompleteChk = ?, " & _
              "NaCreateDate =?, NaDatedChk = ?, NaDueDate =?, NaTimedChk = ?, " & _
              "NaStartTime = ?, NaEndTime = ?, NaAlarmChk = ?, NaAlarmDate = ?, " & _
              "NaAlarmTime = ?, NaAlarmSound = ?, NaContLink = ?, " & _
              "NaWFChk = ?, NaWFTitle = ?, NaWFDate = ?, NaWFTimeChk = ?, " & _
              "NaWFTime =?, NaWFCompleteChk = ?, NaRepChk = ?, NaRepEndDate = ?, " & _
              "NaRepFNo = ?, NaRepType = ?, NaAttachLink = ?, " & _
              "NaCheckList = ?, NaOrder = ?, NaPrivateChk = ? " & _
              "WHERE NaNo =" & Me.m_NaNo

        ' Same parameters as AddData minus NaNo, because the number sits in the WHERE text rather
        ' than being bound.
        sqlCmd = New OleDb.OleDbCommand(Sql, dbCon)
        sqlCmd.Parameters.Add("NaTitle", OleDb.OleDbType.VarWChar, 200).Value = Me.m_NaTitle
        sqlCmd.Parameters.Add("NaPriority", OleDb.OleDbType.Integer).Value = Me.m_NaPriority
        sqlCmd.Parameters.Add("NaMemo", OleDb.OleDbType.VarWChar).Value = Me.m_NaMemo
        sqlCmd.Parameters.Add("NaMemoRTF", OleDb.OleDbType.VarWChar).Value = Me.m_NaMemoRTF
        sqlCmd.Parameters.Add("NaPrjLinkNo", OleDb.OleDbType.Integer).Value = Me.m_NaPrjLinkNo
        sqlCmd.Parameters.Add("NaCat", OleDb.OleDbType.Integer).Value = Me.m_NaCat
        sqlCmd.Parameters.Add("NaContext", OleDb.OleDbType.Integer).Value = Me.m_NaContext
        sqlCmd.Parameters.Add("NaCompleteChk", OleDb.OleDbType.Boolean).Value = Me.m_NaCompleteChk
        sqlCmd.Parameters.Add("NaCreateDate", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaCreateDate
        sqlCmd.Parameters.Add("NaDatedChk", OleDb.OleDbType.Boolean).Value = Me.m_NaDatedChk
        sqlCmd.Parameters.Add("NaDueDate", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaDueDate
        sqlCmd.Parameters.Add("NaTimedChk", OleDb.OleDbType.Boolean).Value = Me.m_NaTimedChk
        sqlCmd.Parameters.Add("NaStartTime", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaStartTime
        sqlCmd.Parameters.Add("NaEndTime", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaEndTime
        sqlCmd.Parameters.Add("NaAlarmChk", OleDb.OleDbType.Boolean).Value = Me.m_NaAlarmChk
        sqlCmd.Parameters.Add("NaAlarmDate", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaAlarmDate
        sqlCmd.Parameters.Add("NaAlarmTime", OleDb.OleDbType.VarWChar, 5).Value = Me.m_NaAlarmTime
        sqlCmd.Parameters.Add("NaAlarmSound", OleDb.OleDbType.VarWChar, 30).Value = Me.m_NaAlarmSound
        sqlCmd.Parameters.Add("NaContLink", OleDb.OleDbType.VarWChar).Value = Me.m_NaContLink
        sqlCmd.Parameters.Add("NaWFChk", OleDb.OleDbType.Boolean).Value = Me.m_NaWFChk
        sqlCmd.Parameters.Add("NaWFTitle", OleDb.OleDbType.VarWChar, 200).Value = Me.m_NaWFTitle
        sqlCmd.Parameters.Add("NaWFDate", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaWFDate
        sqlCmd.Parameters.Add("NaWFTimeChk", OleDb.OleDbType.Boolean).Value = Me.m_NaWFTimeChk
        sqlCmd.Parameters.Add("NaWFTime", OleDb.OleDbType.VarWChar, 5).Value = Me.m_NaWFTime
        sqlCmd.Parameters.Add("NaWFCompleteChk", OleDb.OleDbType.Boolean).Value = Me.m_NaWFCompleteChk
        sqlCmd.Parameters.Add("NaRepChk", OleDb.OleDbType.Boolean).Value = Me.m_NaRepChk
        sqlCmd.Parameters.Add("NaRepEndDate", OleDb.OleDbType.VarWChar, 8).Value = Me.m_NaRepEndDate
        sqlCmd.Parameters.Add("NaRepFNo", OleDb.OleDbType.Integer).Value = Me.m_NaRepFNo
        sqlCmd.Parameters.Add("NaRepType", OleDb.OleDbType.Integer).Value = Me.m_NaRepType
        sqlCmd.Parameters.Add("NaAttachLink", OleDb.OleDbType.VarWChar).Value = Me.m_NaAttachLink
        sqlCmd.Parameters.Add("NaCheckList", OleDb.OleDbType.VarWChar).Value = Me.m_NaCheckList
        sqlCmd.Parameters.Add("NaOrder", OleDb.OleDbType.Double).Value = Me.m_NaOrder
        sqlCmd.Parameters.Add("NaPrivateChk", OleDb.OleDbType.Boolean).Value = Me.m_NaPrivateChk

        ' The affected-row count is discarded, so callers cannot tell an updated row from a
        ' missing one.
        sqlCmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Removes the whole row, opening the connection around the one statement and closing it
    ''' afterwards. A number with no matching row deletes nothing and raises no error.
    ''' </summary>
    Public Sub DeleteDataByNo(ByVal DelNo As Integer)
        Dim Sql As String
        ' "DELETE * FROM" is the Access/Jet form of DELETE. DelNo is an Integer, so the
        ' concatenated text is only digits with a possible minus sign.
        Sql = "DELETE * FROM ActionTable WHERE NaNo = " & DelNo
        Call OpenDB() 'เปิดฐานข้อมูล
        sqlCmd = New OleDb.OleDbCommand(Sql, dbCon)
        sqlCmd.ExecuteNonQuery()
        Call CloseDB()
    End Sub

    ''' <summary>
    ''' Keeps the row but resets its WF columns. The three WF flags become False, and the title,
    ''' date and time become empty strings, the same "" the date properties read as "no date".
    ''' </summary>
    Public Sub DeleteWFDataByNo(ByVal DelNo As Integer)
        Dim nulla As String = ""
        Dim Sql As String

        ' VB turns False into the text "False" when concatenating, and Jet SQL accepts that as a
        ' Boolean literal. The empty strings become ''. For DelNo = 7 the statement ends
        ' "NaWFCompleteChk = False WHERE NaNo =7".
        Sql = "UPDATE ActionTable SET " & _
            "NaWFChk = " & False & _
            ", NaWFTitle = '" & nulla & "'" & _
            ", NaWFDate = '" & nulla & "'" & _
            ", NaWFTimeChk = " & False & _
            ", NaWFTime = '" & nulla & "'" & _
           ", NaWFCompleteChk = " & False & _
            " WHERE NaNo =" & DelNo

        ' The connection is opened only after the text is built, so it stays open just for the
        ' single ExecuteNonQuery.
        Call OpenDB()

        sqlCmd = New OleDb.OleDbCommand(Sql, dbCon)
        sqlCmd.ExecuteNonQuery()
        Call CloseDB()
    End Sub

    ''' <summary>
    ''' Loads one row into this object by number. m_NaNo is set before the query, so it holds MyNo
    ''' even when no row is found. In that case every other field keeps whatever it held before.
    ''' </summary>
    Public Sub Set_m_DataByNo(ByVal MyNo As Integer)
        m_NaNo = MyNo
        Call OpenDB() 'เปิดฐานข้อมูล
        Dim Sql As String
        Sql = "SELECT * FROM ActionTable "
        Sql &= "WHERE NaNo = " & m_NaNo
        sqlCmd = New OleDb.OleDbCommand(Sql, dbCon)
        ' Reads through the shared DR reader. Only the first matching row is read.
        DR = sqlCmd.ExecuteReader
        If DR.Read Then
            ' Each column is assigned straight to a typed field. A DBNull in any column raises
            ' InvalidCastException at that assignment, which ends the method before DR.Close and
            ' CloseDB run.
            m_NaTitle = DR("NaTitle")
            m_NaPriority = DR("NaPriority")
            m_NaMemo = DR("NaMemo")
            m_NaMemoRTF = DR("NaMemoRTF")
            m_NaPrjLinkNo = DR("NaPrjLinkNo")
            m_NaCat = DR("NaCat")
            m_NaContext = DR("NaContext")
            m_NaCompleteChk = DR("NaCompleteChk")
            ' Date columns are copied as their stored strings; conversion to DateTime happens only
            ' when the matching property is read.
            m_NaCreateDate = DR("NaCreateDate")
            m_NaDatedChk = DR("NaDatedChk")
            m_NaDueDate = DR("NaDueDate")
            m_NaTimedChk = DR("NaTimedChk")
            m_NaStartTime = DR("NaStartTime")
            m_NaEndTime = DR("NaEndTime")
            m_NaAlarmChk = DR("NaAlarmChk")
            m_NaAlarmDate = DR("NaAlarmDate")
            m_NaAlarmTime = DR("NaAlarmTime")
            m_NaAlarmSound = DR("NaAlarmSound")
            m_NaContLink = DR("NaContLink")
            m_NaWFChk = DR("NaWFChk")
            m_NaWFTitle = DR("NaWFTitle")
            m_NaWFDate = DR("NaWFDate")
            m_NaWFTimeChk = DR("NaWFTimeChk")
            m_NaWFTime = DR("NaWFTime")
            m_NaWFCompleteChk = DR("NaWFCompleteChk")
            m_NaRepChk = DR("NaRepChk")
            m_NaRepEndDate = DR("NaRepEndDate")
            m_NaRepFNo = DR("NaRepFNo")
            m_NaRepType = DR("NaRepType")
            m_NaAttachLink = DR("NaAttachLink")
            m_NaCheckList = DR("NaCheckList")
            m_NaOrder = DR("NaOrder")
            m_NaPrivateChk = DR("NaPrivateChk")
        Else
            ' The message text comes from strLng_Message(46). The method then returns normally, so
            ' the caller gets no signal of the miss other than the message.
            MsgError(strLng_Message(46))
        End If
        ' The reader is closed before CloseDB, so the connection is not shut under an open reader.
        ' DR is cleared so no later code reads from this finished reader.
        DR.Close()
        DR = Nothing
        Call CloseDB() 'ปิดฐานข้อมูล
    End Sub

#End Region
End Class

''' <summary>
''' Lets the user either open an existing .gmd data file or create a new one from a template, then
''' saves the chosen location to the preference file. MyStep drives btnOK_Click. In step 1 it shows
''' a file dialog. When opening, it hands the file to SetExistingDatabase for checks. When creating,
''' it swaps pnl1 for pnlSetPass and moves to step 2, where the password fields are checked before
''' SetNewDatabase builds the file. The three Selected fields carry the chosen file from step 1 to
''' whichever routine finishes the work. Both routines end by setting DialogResult to OK and
''' closing.
''' </summary>
Public Class frmDBSetting
    Public Event RetunResult(ByVal sender As Object, ByVal NewDB As Boolean)
    ''' <summary>
    ''' 1 means file selection and 2 means password entry; it only becomes 2 after a file is chosen
    ''' with rdoCreate checked.
    ''' </summary>
    Dim MyStep As Integer
    Dim SelectedDBPath As String
    Dim SelectedDBName As String
    Dim SelectedDBNamePath As String
    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        MyStep = 1
        InitializeComponent()


        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.Text = strLng_General(0)
        Me.lblTitle.Text = "DalvaBex II 2.14 Beta"

        '첫화면부터 셋팅
        Me.pnlSetPass.Bounds = Me.pnl1.Bounds

        ' pnlSetPass has just been given pnl1's bounds, so the two panels swap in the same spot;
        ' pnl1 starts visible to match MyStep = 1.
        Me.pnl1.Visible = True
        Me.pnlSetPass.Visible = False

        Me.rdoCreate.Checked = True
        Me.btnOK.Enabled = True

        ' Replaces the caption set from strLng_General(0) a few lines earlier.
        Me.Text = "DalvaBex II"
        Me.Label1.Text = strLng_Message(1)
        Me.Label3.Text = p_DB_FileFullName
        Me.btnOK.Text = strLng_Btn(3)
        Me.rdoCreate.Text = strLng_General(42)
        Me.rdoOpen.Text = strLng_General(43)
        Me.lblNew.Text = strLng_General(50)
        Me.lblConfirm.Text = strLng_General(51)
        Me.lblHint.Text = strLng_General(52)
        Me.lblSetPass.Text = strLng_General(47)
        Me.lblDesc.Text = strLng_Message(16)

    End Sub

    Private Sub frmDBSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Runs on every click, in both steps, so the dialog's InitialDirectory always points at a
        ' folder that exists.
        If My.Computer.FileSystem.DirectoryExists(p_MyDocPath & "\LMData") = False Then
            My.Computer.FileSystem.CreateDirectory(p_MyDocPath & "\LMData")
        End If

        Select Case MyStep
            Case 1
                Dim m_DBFile As New OpenFileDialog()
                With m_DBFile
                    .Filter = "DalvaBex Database (*.gmd) | *.gmd"
                    .FilterIndex = 1
                    .InitialDirectory = p_MyDocPath & "\LMData"

                    If rdoCreate.Checked Then
                        ' When creating, CheckFileExists is turned off so a new file name can be
                        ' typed; when opening, the dialog's default that requires an existing file
                        ' is kept.
                        .CheckFileExists = False
                        .Title = strLng_General(42)
                    Else
                        .Title = strLng_General(45)
                    End If

                End With

                Try
                    If m_DBFile.ShowDialog() = DialogResult.OK Then
                        Me.SelectedDBNamePath = m_DBFile.FileName
                        Me.SelectedDBName = System.IO.Path.GetFileName(m_DBFile.FileName)
                        Me.SelectedDBPath = System.IO.Path.GetDirectoryName(m_DBFile.FileName)
                    Else
                        ' Cancelling leaves MyStep at 1, so the form stays on the first panel
                        ' unchanged.
                        Exit Sub
                    End If
                Catch ex As Exception
                    MsgError("Can't Load the Database")
                    Exit Sub
                End Try

                '신규 DB Create 여부
                If rdoCreate.Checked Then
                    '파일 존재 비교
                    If My.Computer.FileSystem.FileExists(Me.SelectedDBNamePath) Then
                        ' A declined overwrite prompt keeps the form in step 1; accepting matters
                        ' because SetNewDatabase copies over the file.
                        If MsgQuestion(strLng_Message(49) & vbNewLine & Me.SelectedDBNamePath) = False Then
                            Exit Sub
                        End If
                    End If
                    Me.pnl1.Visible = False
                    Me.pnlSetPass.Visible = True
                    ' The next OK click now runs the password checks in Case 2 instead of showing
                    ' the dialog again.
                    Me.MyStep = 2
                Else
                    '기존 DB Import인경우
                    Call SetExistingDatabase()
                End If
            Case 2
                '신규 DB Create인경우
                If txtNewPass.Text = "" Then
                    MsgNotice(strLng_Message(19).Replace("%s", strLng_General(50)))
                    txtNewPass.Focus()
                    Exit Sub
                End If
                If txtCfmPass.Text = "" Then
                    MsgNotice(strLng_Message(19).Replace("%s", strLng_General(51)))
                    txtCfmPass.Focus()
                    Exit Sub
                End If
                ' A mismatch clears only the confirmation box and shows the same message as an
                ' empty confirmation.
                If txtNewPass.Text <> txtCfmPass.Text Then
                    MsgNotice(strLng_Message(19).Replace("%s", strLng_General(51)))
                    txtCfmPass.Text = ""
                    txtCfmPass.Focus()
                    Exit Sub
                End If

                If txtHintPass.Text = "" Then
                    MsgNotice(strLng_Message(19).Replace("%s", strLng_General(52)))
                    txtHintPass.Focus()
                    Exit Sub
                End If
                Call SetNewDatabase()
        End Select
    End Sub

    '기존 DB 읽기..
    Private Sub SetExistingDatabase()
        '파일 존재하지않을 겨웅
        If My.Computer.FileSystem.FileExists(Me.SelectedDBNamePath) = False Then
            ' The path is checked again here because the file dialog alone does not guarantee it
            ' still exists.
            MessageBox.Show(strLng_Message(0) & vbNewLine & Me.SelectedDBNamePath, strLng_General(1), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        '1. Check DB Info
        Dim m_DBInfo As DBInfo = CheckDBInfo(Me.SelectedDBNamePath)

        '옛날파일
        If m_DBInfo.DBVer = "NOT_LMDATA" Then
            ' CheckDBInfo reports "NOT_LMDATA" for a file it does not recognise, so nothing
            ' further is read from it.
            MsgError(strLng_Message(41).Replace("%s", Me.SelectedDBNamePath))
            Exit Sub
        End If

        '2. Check Password
        If m_DBInfo.AskPassword Then
            ' If AskPassword is set and CheckPassword returns False, the dialog stays open and no
            ' paths are saved.
            If cMyMethod.GetData.CheckPassword(m_DBInfo.DBPassword, m_DBInfo.DBPassHint, strLng_Message(30), Me.SelectedDBNamePath) = False Then
                Exit Sub
            End If
        End If

        '3. Check Version
        If CDbl(m_DBInfo.DBVer.Trim) > CDbl(CURRENT_DB_VERSION) Then
            ' Versions are compared as numbers after trimming, so the file must match
            ' CURRENT_DB_VERSION exactly. A newer file gets this error and an older one gets the
            ' notice below, and neither is opened.
            MsgError("Cannot open the data file." & vbNewLine & Me.SelectedDBNamePath & vbNewLine & vbNewLine & "Please upgrade the DalvaBex.")
            Exit Sub
        ElseIf CDbl(m_DBInfo.DBVer.Trim) < CDbl(CURRENT_DB_VERSION) Then
            '3.2 이상버젼만 가능..
            MsgNotice(strLng_Message(54))
            Exit Sub
        End If

        '4. Save Path
        p_DB_FilePath = Me.SelectedDBPath
        ' The global paths are updated first, then the same directory and file name are written to
        ' the SYSTEM section of the preference file.
        p_DB_FileName = Me.SelectedDBName
        p_DB_FileFullName = Me.SelectedDBNamePath
        PutIniFileString("SYSTEM", "DBFilePath", Me.SelectedDBPath, p_PrefFile)
        PutIniFileString("SYSTEM", "DBFileName", Me.SelectedDBName, p_PrefFile)

        ' Setting DialogResult to OK tells the caller that a usable data file was chosen.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    '신규 DB Create
    Private Sub SetNewDatabase()
        Try
            ' The template is copied with overwrite enabled, which is why step 1 asks before
            ' replacing an existing file.
            My.Computer.FileSystem.CopyFile(Application.StartupPath & "\" & "tlmbas.emp", Me.SelectedDBNamePath, True)
        Catch ex As Exception
            MsgError(strLng_Message(1) & vbNewLine & Application.StartupPath & "\tlmbas.emp")
            Exit Sub
        End Try

        ' The globals point at the new copy before OpenDataFile is called and before the update
        ' below runs against dbCon.
        p_DB_FilePath = Me.SelectedDBPath
        p_DB_FileName = Me.SelectedDBName
        p_DB_FileFullName = Me.SelectedDBNamePath

        Call OpenDataFile()

        Dim m_FTPAdd As String = ""
        Dim m_FTPID As String = ""
        Dim m_FTPPass As String = ""

        ' OleDb parameters are positional, so the order of the Parameters.Add calls must follow
        ' the order of the ? marks.
        Dim m_UpdateSQL As String = "UPDATE DBInfoTable Set " & _
                                        "DBPassword = ?, DBPassHint  = ?, AskPassword = ?, " & _
                                        "HidePrivate = ?, EvrJnalPassChk = ?, FTPAdd = ?, " & _
                                        "FTPID = ?, FTPPass = ? " & _
                                    "Where DBNo = 1"
        sqlCmd = New OleDb.OleDbCommand(m_UpdateSQL, dbCon)
        ' The password and hint are stored with EncodePassword mode 4, but AskPassword is written
        ' as False, so SetExistingDatabase will not prompt for it on open.
        sqlCmd.Parameters.Add("DBPassword", OleDb.OleDbType.VarWChar).Value = cMyMethod.Change.EncodePassword(Me.txtNewPass.Text, 4)
        sqlCmd.Parameters.Add("DBPassHint", OleDb.OleDbType.VarWChar, 255).Value = Me.txtHintPass.Text.Trim
        sqlCmd.Parameters.Add("AskPassword", OleDb.OleDbType.Boolean).Value = False
        sqlCmd.Parameters.Add("HidePrivate", OleDb.OleDbType.Boolean).Value = False
        sqlCmd.Parameters.Add("EvrJnalPassChk", OleDb.OleDbType.Boolean).Value = False
        ' The FTP fields start empty; even the empty FTP password goes through EncodePassword.
        sqlCmd.Parameters.Add("FTPAdd", OleDb.OleDbType.VarWChar, 255).Value = m_FTPAdd
        sqlCmd.Parameters.Add("FTPID", OleDb.OleDbType.VarWChar, 100).Value = m_FTPID
        sqlCmd.Parameters.Add("FTPPass", OleDb.OleDbType.VarWChar).Value = cMyMethod.Change.EncodePassword(m_FTPPass, 4)
        sqlCmd.ExecuteNonQuery()

        '언어에 맞게 카테고리 내용 Alter
        Call cMyMethod.Setting.UpdateCategoryNameByLanguage()

        '메인카테고리 내용에 맞게 변경
        Call cMyMethod.Setting.SetCategoryByFirst()
        ' These category updates run while the new file is still open, before CloseDataFile.
        Call cMyMethod.Setting.SetSMCategoryByFirst()

        CloseDataFile()

        ' The preference file is only written after the copy and the update have both succeeded.
        PutIniFileString("SYSTEM", "DBFilePath", Me.SelectedDBPath, p_PrefFile)
        PutIniFileString("SYSTEM", "DBFileName", Me.SelectedDBName, p_PrefFile)

        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


End Class

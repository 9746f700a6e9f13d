' Creates a new database file at a location the user picks and switches the application to it. On
' load, a file dialog stores the chosen path in three fields. The OK handler checks the password
' inputs, closes the current data file and copies a template file from the startup folder to the
' chosen path. It then points the shared path globals at the copy, reopens it, writes the password
' settings, reloads categories and preferences, saves the path to the preferences file and
' refreshes the screens.
Imports System.Data.OleDb

Public Class frmCreateNewDB

    ''' <summary>
    ''' These three fields are set only when the load dialog returns OK, and the OK handler relies
    ''' on them.
    ''' </summary>
    Private SelectedDBPath As String
    Private SelectedDBName As String
    Private SelectedDBNamePath As String
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        lblNew.Text = strLng_General(50)
        lblConfirm.Text = strLng_General(51)
        lblHint.Text = strLng_General(52)

        Me.Text = strLng_General(47)

        btnOK.Text = strLng_Btn(3)
        btnCancel.Text = strLng_Btn(1)
        lblDesc.Text = strLng_Message(16)

    End Sub


    Private Sub frmCreateNewDB_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The folder is created first so it can serve as the dialog's initial directory.
        If My.Computer.FileSystem.DirectoryExists(p_MyDocPath & "\LMData") = False Then
            My.Computer.FileSystem.CreateDirectory(p_MyDocPath & "\LMData")
        End If

        Dim ofdOpen As New OpenFileDialog

        With ofdOpen
            .Filter = "DalvaBex Database (*.gmd) | *.gmd"
            .FilterIndex = 1
            ' Turning off the existence check lets the user type the name of a file that does not
            ' exist yet.
            .CheckFileExists = False
            .InitialDirectory = p_MyDocPath & "\LMData"
            .Title = strLng_General(42)
        End With

        Try
            If ofdOpen.ShowDialog() = DialogResult.OK Then
                SelectedDBNamePath = ofdOpen.FileName
                SelectedDBName = System.IO.Path.GetFileName(ofdOpen.FileName)
                SelectedDBPath = System.IO.Path.GetDirectoryName(ofdOpen.FileName)

            Else
                Me.Close()
            End If
        Catch ex As Exception
            MsgError("Can't Load the Database")
            Exit Sub
        End Try

        ' An existing file will be overwritten by the template copy, so the user must confirm;
        ' declining closes the form.
        If My.Computer.FileSystem.FileExists(SelectedDBNamePath) Then
            If Not MsgQuestion(strLng_Message(49) & vbCrLf & SelectedDBNamePath) Then Me.Close()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strQuery As String

        If txtNewPass.Text = "" Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_General(50))) : txtNewPass.Focus() : Exit Sub
        End If
        If txtCfmPass.Text = "" Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_General(51))) : txtCfmPass.Focus() : Exit Sub
        End If
        ' On a mismatch only the confirmation box is cleared, and the user retypes it.
        If txtNewPass.Text <> txtCfmPass.Text Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_General(51)))
            txtCfmPass.Text = ""
            txtCfmPass.Focus()
            Exit Sub
        End If
        If txtHintPass.Text = "" Then MsgNotice(strLng_Message(19).Replace("%s", strLng_General(52))) : txtHintPass.Focus() : Exit Sub

        ' The current data file is closed before the copy, which overwrites the target. If the
        ' copy fails, the globals still name the previous file, so it is reopened.
        CloseDataFile()
        Try
            My.Computer.FileSystem.CopyFile(Application.StartupPath() & "\tlmbas.emp", SelectedDBNamePath, True)
        Catch ex As Exception
            MsgError(strLng_Message(1) & vbCrLf & Application.StartupPath() & "\tlmbas.emp")
            OpenDataFile()
            Exit Sub
        End Try

        ' The globals change only after a successful copy, so the OpenDataFile call below opens
        ' the new file.
        p_DB_FilePath = SelectedDBPath
        p_DB_FileName = SelectedDBName
        p_DB_FileFullName = SelectedDBNamePath

        OpenDataFile()

        Dim strFTPAdd As String = ""

        ' OleDb parameters are positional, so the order of the Add calls below must match the
        ' order of the question marks.
        strQuery = "UPDATE DBInfoTable" & _
            " Set DBPassword = ?" & _
            ", DBPassHint  = ?" & _
            ", AskPassword = ?" & _
            ", HidePrivate = ?" & _
            ", EvrJnalPassChk = ?" & _
            ", FTPAdd = ?" & _
            ", FTPID = ?" & _
            ", FTPPass = ?" & _
            " Where DBNo = 1"
        sqlCmd = New OleDbCommand(strQuery, dbCon)
        sqlCmd.Parameters.Add("DBPassword", OleDbType.VarWChar).Value = cMyMethod.Change.EncodePassword(txtNewPass.Text, 4)
        sqlCmd.Parameters.Add("DBPassHint", OleDbType.VarWChar, 255).Value = txtHintPass.Text.Trim
        sqlCmd.Parameters.Add("AskPassword", OleDbType.Boolean).Value = False
        sqlCmd.Parameters.Add("HidePrivate", OleDbType.Boolean).Value = False
        sqlCmd.Parameters.Add("EvrJnalPassChk", OleDbType.Boolean).Value = False
        ' The FTP address and ID are set to an empty string, and the FTP password is that empty
        ' string passed through the same encoding.
        sqlCmd.Parameters.Add("FTPAdd", OleDbType.VarWChar, 255).Value = strFTPAdd
        sqlCmd.Parameters.Add("FTPID", OleDbType.VarWChar, 100).Value = strFTPAdd
        sqlCmd.Parameters.Add("FTPPass", OleDbType.VarWChar).Value = cMyMethod.Change.EncodePassword(strFTPAdd, 4)
        sqlCmd.ExecuteNonQuery()

        ' Categories and preferences are reloaded from the newly opened file.
        cMyMethod.Setting.UpdateCategoryNameByLanguage()
        cMyMethod.Setting.SetCategoryByFirst()
        cMyMethod.Setting.SetSMCategoryByFirst()
        cMyMethod.GetData.GetPreferenceFromDB()

        ' Saving the path and name to the preferences file points later lookups of the data file
        ' at the new database.
        PutIniFileString("SYSTEM", "DBFilePath", SelectedDBPath, p_PrefFile)
        PutIniFileString("SYSTEM", "DBFileName", SelectedDBName, p_PrefFile)

        UpdateList_EachScreen()

        ' An OK result tells the caller that the new database is now the open one.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

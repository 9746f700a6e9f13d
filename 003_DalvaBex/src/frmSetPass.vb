''' <summary>
''' Changes the open data file's password, hint and password settings. The old password must
''' match pf_MyDBInfo.DBPassword; the new values are stored in DBInfoTable row 1 the way
''' frmCreateNewDB stores them, and pf_MyDBInfo is updated to match.
''' </summary>
Public Class frmSetPass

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

        ' The current hint and settings are shown, so only what changes needs typing.
        txtHintPass.Text = pf_MyDBInfo.DBPassHint
        chkAskPassword.Checked = pf_MyDBInfo.AskPassword
        chkHidePrivate.Checked = pf_MyDBInfo.HidePrivate
        chkEvrJnalPassChk.Checked = pf_MyDBInfo.EvrJnalPassChk
    End Sub

    Friend Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A wrong old password clears that box so it must be typed again.
        If txtOldPass.Text <> pf_MyDBInfo.DBPassword Then
            MsgNotice(strLng_Message(19).Replace("%s", lblOld.Text))
            txtOldPass.Text = ""
            txtOldPass.Focus()
            Exit Sub
        End If
        ' The new password, its confirmation and the hint are checked as frmCreateNewDB checks
        ' them.
        If txtNewPass.Text = "" Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_General(50))) : txtNewPass.Focus() : Exit Sub
        End If
        If txtCfmPass.Text = "" Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_General(51))) : txtCfmPass.Focus() : Exit Sub
        End If
        If txtNewPass.Text <> txtCfmPass.Text Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_General(51)))
            txtCfmPass.Text = ""
            txtCfmPass.Focus()
            Exit Sub
        End If
        If txtHintPass.Text = "" Then MsgNotice(strLng_Message(19).Replace("%s", strLng_General(52))) : txtHintPass.Focus() : Exit Sub

        SavePassword()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the new password (encoded with check 4, which CheckDBInfo and GetPreferenceFromDB
    ''' decode), the hint and the three settings to DBInfoTable row 1, then updates pf_MyDBInfo.
    ''' The FTP columns are left as they are.
    ''' </summary>
    Private Sub SavePassword()
        Dim strQuery As String

        strQuery = "UPDATE DBInfoTable" & _
            " Set DBPassword = ?" & _
            ", DBPassHint  = ?" & _
            ", AskPassword = ?" & _
            ", HidePrivate = ?" & _
            ", EvrJnalPassChk = ?" & _
            " Where DBNo = 1"
        ' OleDb binds by position, so these Add calls follow the ? marks above.
        sqlCmd = New OleDbCommand(strQuery, dbCon)
        sqlCmd.Parameters.Add("DBPassword", OleDbType.VarWChar).Value = cMyMethod.Change.EncodePassword(txtNewPass.Text, 4)
        sqlCmd.Parameters.Add("DBPassHint", OleDbType.VarWChar, 255).Value = txtHintPass.Text.Trim
        sqlCmd.Parameters.Add("AskPassword", OleDbType.Boolean).Value = chkAskPassword.Checked
        sqlCmd.Parameters.Add("HidePrivate", OleDbType.Boolean).Value = chkHidePrivate.Checked
        sqlCmd.Parameters.Add("EvrJnalPassChk", OleDbType.Boolean).Value = chkEvrJnalPassChk.Checked
        sqlCmd.ExecuteNonQuery()

        ' DBInfo is a Structure, so the changed copy is assigned back.
        Dim mDBInfo As DBInfo = pf_MyDBInfo
        mDBInfo.DBPassword = txtNewPass.Text
        mDBInfo.DBPassHint = txtHintPass.Text.Trim
        mDBInfo.AskPassword = chkAskPassword.Checked
        mDBInfo.HidePrivate = chkHidePrivate.Checked
        mDBInfo.EvrJnalPassChk = chkEvrJnalPassChk.Checked
        pf_MyDBInfo = mDBInfo
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

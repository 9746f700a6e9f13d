''' <summary>
''' Shows the open data file's name and folder and what its DBInfoTable row holds, as loaded into
''' pf_MyDBInfo by GetPreferenceFromDB: version, password hint and the password and private
''' settings. Nothing is changed here; the settings are changed in frmSetPass.
''' </summary>
Public Class frmDBINFO

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblHint.Text = strLng_General(52)
        btnOK.Text = strLng_Btn(3)

        txtFileName.Text = p_DB_FileName
        txtFilePath.Text = p_DB_FilePath
        txtVersion.Text = pf_MyDBInfo.DBVer
        txtHint.Text = pf_MyDBInfo.DBPassHint
        chkAskPassword.Checked = pf_MyDBInfo.AskPassword
        chkHidePrivate.Checked = pf_MyDBInfo.HidePrivate
        chkEvrJnalPassChk.Checked = pf_MyDBInfo.EvrJnalPassChk
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class

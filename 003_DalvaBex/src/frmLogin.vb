''' <summary>
''' Asks for a data file's password for cMyMethod.GetData.CheckPassword, which takes
''' DialogResult.OK as a right password. OK closes the form only when the typed password equals
''' the right one; a wrong one is refused and the form stays open. Cancel refuses.
''' </summary>
Public Class frmLogin
    Private mRightPassword As String
    Private mRightPasswordHint As String

    Public Sub New(ByVal RightPassword As String, ByVal RightPasswordHint As String, ByVal EnterPassMsg As String, ByVal DBName As String)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mRightPassword = RightPassword
        mRightPasswordHint = RightPasswordHint

        Me.Text = PRGNAME
        lblMessage.Text = EnterPassMsg
        ' An empty name means the open data file; the callers pass it so.
        lblDBName.Text = DBName
        llblHint.Text = strLng_General(52)
        lblHintText.Text = ""
        lblWrong.Text = ""

        btnOK.Text = strLng_Btn(3)
        btnCancel.Text = strLng_Btn(1)
    End Sub

    Friend Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtPassword.Text = mRightPassword Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' A wrong password is cleared so it must be typed again. Replace() also takes a message
            ' that the language file left empty.
            lblWrong.Text = Replace(strLng_Message(19), "%s", lblPassword.Text)
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The hint is shown only when asked for.
    ''' </summary>
    Private Sub llblHint_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblHint.LinkClicked
        lblHintText.Text = mRightPasswordHint
    End Sub
End Class

''' <summary>
''' Adds or edits one item (title and memo) of a checklist template for frmPopTempChkList, which
''' takes the result through RetunItem and saves the template: mode 1 adds a new item, mode 2
''' changes the selected one, and Delete in mode 2 returns mode 3 to remove it. The memo is one
''' line, because a template is stored as title and memo lines.
''' </summary>
Public Class frmPopTempChkList_Item
    Private mMode As Integer

    Public Event RetunItem(ByVal mode As Integer, ByVal MyTitle As String, ByVal MyMemo As String)

    Public Sub New(ByVal Mode As Integer, ByVal ItemTitle As String, ByVal ItemMemo As String)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mMode = Mode

        Me.Text = strLng_Menu(20)
        lblTitle.Text = strLng_Action(1) & " :"
        lblMemo.Text = strLng_General(20) & " :"
        btnSave.Text = strLng_Btn(0)
        btnCancel.Text = strLng_Btn(1)
        btnDelete.Text = strLng_Btn(2)

        txtTitle.Text = ItemTitle
        txtMemo.Text = ItemMemo
        ' Only an existing item can be deleted.
        btnDelete.Enabled = (mMode = 2)
    End Sub

    Friend Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtTitle.Text.Trim = "" Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_Action(1)))
            txtTitle.Focus()
            Exit Sub
        End If

        RaiseEvent RetunItem(mMode, txtTitle.Text.Trim, txtMemo.Text)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        RaiseEvent RetunItem(3, txtTitle.Text, txtMemo.Text)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Nothing is returned on cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

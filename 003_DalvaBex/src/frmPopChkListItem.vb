''' <summary>
''' Edits one checklist item (its title and detail) for uc_CheckList, which passes the selected
''' item's two texts in and takes the edited ones back through RetunValue. The detail is one
''' line, because the checklist is stored as lines of state, title and detail.
''' </summary>
Public Class frmPopChkListItem

    Public Event RetunValue(ByVal sender As Object, ByVal Value1 As String, ByVal Value2 As String)

    Public Sub New(ByVal ItemTitle As String, ByVal ItemDetail As String)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = strLng_Action(29)
        lblTitle.Text = strLng_Action(1) & " :"
        lblMemo.Text = strLng_General(20) & " :"
        btnOK.Text = strLng_Btn(3)
        btnCancel.Text = strLng_Btn(1)

        txtTitle.Text = ItemTitle
        txtMemo.Text = ItemDetail
    End Sub

    Friend Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A blank title is refused, as uc_CheckList refuses a blank new item.
        If txtTitle.Text.Trim = "" Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_Action(1)))
            txtTitle.Focus()
            Exit Sub
        End If

        RaiseEvent RetunValue(Me, txtTitle.Text.Trim, txtMemo.Text)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Nothing is returned on cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

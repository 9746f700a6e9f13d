''' <summary>
''' Dialog that creates or edits one SDayTable record, which holds a title, a memo and a
''' show-on-calendar flag. The constructor sets localized captions and fills the fields according to
''' the mode. Save writes the row through the shared dbCon connection, raises RetunCat with the
''' record number so the caller can react, and closes the form. Cancel or Escape closes the form
''' with a Cancel result and writes nothing.
''' </summary>
Public Class frmPopSDay_Cat
    'outside Retun Call back
    Public Event RetunCat(ByVal Value As Integer)
    '1:new, other:edit
    Dim EN As Integer
    Dim ItemNo As Integer
    ''' <summary>
    ''' Mode 1 ignores the optional values and starts blank with the flag checked. Any other mode
    ''' loads them, so MyNo must be the existing row's number for the later update to match it.
    ''' </summary>
    Public Sub New(ByVal EditOrNew As Integer, Optional ByVal MyNo As Integer = 0, Optional ByVal MyTitle As String = "", Optional ByVal MyShow As Boolean = False, Optional ByVal MyMemo As String = "")

        InitializeComponent()

        Text = strLng_Menu(18)
        lblTitle.Text = strLng_Action(1) & " :"
        lblMemo.Text = strLng_General(20) & " :"
        chkShow.Text = strLng_Contact(13)

        EN = EditOrNew
        ItemNo = MyNo
        If EN = 1 Then
            txtTitle.Text = ""
            txtMemo.Text = ""
            chkShow.Checked = True
        Else
            txtTitle.Text = MyTitle
            txtMemo.Text = MyMemo
            chkShow.Checked = MyShow
        End If
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim strSQL As String
        ' A blank or whitespace-only title stops the save, and %s in the message becomes the title
        ' caption.
        If txtTitle.Text.Trim = "" Then
            MsgNotice(strLng_Message(19).Replace("%s", strLng_Action(1)))
            Exit Sub
        End If

        If EN = 1 Then
            ' A new number is fetched only on insert and replaces MyNo, so the event reports the
            ' new row.
            ItemNo = cMyMethod.GetData.GetNewNo("SDAYCAT")
            strSQL = " INSERT  INTO  SDayTable  VALUES  (SdNo, SdTitle, SdMemo, SdShowCal)"

            sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
            ' OleDb binds parameters by position, not name, so these Add calls must stay in column
            ' order.
            sqlCmd.Parameters.Add("SdNo", OleDb.OleDbType.Integer).Value = ItemNo
            sqlCmd.Parameters.Add("SdTitle", OleDb.OleDbType.VarWChar, 200).Value = txtTitle.Text.Trim
            sqlCmd.Parameters.Add("SdMemo", OleDb.OleDbType.VarWChar).Value = txtMemo.Text.Trim
            sqlCmd.Parameters.Add("SdShowCal", OleDb.OleDbType.[Boolean]).Value = chkShow.Checked
            sqlCmd.ExecuteNonQuery()


        Else
            strSQL = "UPDATE SDayTable Set SdTitle = ?, SdMemo  = ?, SdShowCal = ? Where SdNo =" & ItemNo

            sqlCmd = New OleDb.OleDbCommand(strSQL, dbCon)
            sqlCmd.Parameters.Add("SdTitle", OleDb.OleDbType.VarWChar, 200).Value = txtTitle.Text.Trim
            sqlCmd.Parameters.Add("SdMemo", OleDb.OleDbType.VarWChar).Value = txtMemo.Text.Trim
            sqlCmd.Parameters.Add("SdShowCal", OleDb.OleDbType.[Boolean]).Value = chkShow.Checked
            sqlCmd.ExecuteNonQuery()
        End If
        ' This is reached for both insert and update, only after ExecuteNonQuery returns without
        ' error.
        RaiseEvent RetunCat(ItemNo)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmPopSDay_Cat_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtTitle.Focus()
    End Sub

    Private Sub ESC_Key(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        '입력된 키가 ESC면.
        Select Case Asc(e.KeyChar)
            Case 27
                ' The key event args are passed along, but the cancel handler does not use them.
                btnCancel_Click(sender, e)
        End Select
    End Sub

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        ' Save is only ever enabled here, so clearing the title later does not disable it, and the
        ' blank check in btnSave_Click handles that case.
        If txtTitle.Text.Trim <> "" Then
            btnSave.Enabled = True
        End If
    End Sub


    Private Sub frmPopSDay_Cat_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class

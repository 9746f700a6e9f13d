''' <summary>
''' A dialog for keeping the lookup categories of the five category types: GE, AT, CO, NT and SM.
''' The constructor sets localized captions and checks the radio button for the given code, which
''' raises CheckedChanged; that handler bolds the chosen button and fills the list through
''' SetCatList. The list's Tag holds the current type code, which the add, rename and delete
''' handlers read. Add and rename reject duplicate names, write to LookUpTable through the shared
''' sqlCmd and dbCon, then reload the list and reselect the changed row by its LkNo. Closing by OK
''' or Escape flags every main view to reload its categories and refreshes the current screen.
''' </summary>
Public Class frmPopCategory
    ''' <summary>
    ''' One ToolTip shared by both item buttons; its text is set each time the mouse enters a
    ''' button.
    ''' </summary>
    Dim tip As New ToolTip

    Public Sub New(ByVal CatType As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = strLng_Menu(19)
        btnOK.Text = strLng_Btn(3)
        Label1.Text = strLng_Message(47)
        rdoGeneral.Text = strLng_Message(48)
        rdoContext.Text = strLng_Action(3)
        rdoContact.Text = strLng_General(9)
        rdoNote.Text = strLng_General(10)
        rdoSM.Text = strLng_General(12)

        ' Checking a button loads the list through rdo_CheckedChanged, so an unknown code checks
        ' nothing and leaves the list empty.
        Select Case CatType
            Case "GE"
                rdoGeneral.Checked = True
            Case "AT"
                rdoContext.Checked = True
            Case "CO"
                rdoContact.Checked = True
            Case "NT"
                rdoNote.Checked = True
            Case "SM"
                rdoSM.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Both the button being cleared and the button being set raise this event, so the handler
    ''' always rebuilds from whichever button is checked at that moment rather than from the sender.
    ''' </summary>
    Private Sub rdo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoGeneral.CheckedChanged, rdoContext.CheckedChanged, rdoContact.CheckedChanged, rdoNote.CheckedChanged, rdoSM.CheckedChanged
        If rdoGeneral.Checked Then
            ' The bold font is built from the form font, and the other buttons go back to the
            ' plain form font, so only the active type stands out.
            rdoGeneral.Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Bold)
            rdoContext.Font = Me.Font
            rdoContact.Font = Me.Font
            rdoNote.Font = Me.Font
            rdoSM.Font = Me.Font
            SetCatList("GE")

        ElseIf rdoContext.Checked Then
            rdoGeneral.Font = Me.Font
            rdoContext.Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Bold)
            rdoContact.Font = Me.Font
            rdoNote.Font = Me.Font
            rdoSM.Font = Me.Font
            SetCatList("AT")

        ElseIf rdoContact.Checked Then
            rdoGeneral.Font = Me.Font
            rdoContext.Font = Me.Font
            rdoContact.Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Bold)
            rdoNote.Font = Me.Font
            rdoSM.Font = Me.Font
            SetCatList("CO")

        ElseIf rdoNote.Checked Then
            rdoGeneral.Font = Me.Font
            rdoContext.Font = Me.Font
            rdoContact.Font = Me.Font
            rdoNote.Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Bold)
            rdoSM.Font = Me.Font
            SetCatList("NT")

        ElseIf rdoSM.Checked Then
            rdoGeneral.Font = Me.Font
            rdoContext.Font = Me.Font
            rdoContact.Font = Me.Font
            rdoNote.Font = Me.Font
            rdoSM.Font = New Font(Me.Font, Me.Font.Style Or FontStyle.Bold)
            SetCatList("SM")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list for one type code and stores that code in the list's Tag, which later add,
    ''' rename and delete calls read back.
    ''' </summary>
    Private Sub SetCatList(ByVal CatType As String)
        RListviewBase1.Items.Clear()
        RListviewBase1.Tag = CatType

        OpenDB()
        Dim sqlstr As String
        sqlstr = "SELECT * FROM LookUpTable "
        sqlstr &= "WHERE LkCatID = ? "
        sqlstr &= "ORDER BY LkCatName"
        sqlCmd = New OleDb.OleDbCommand(sqlstr, dbCon)
        ' OleDb binds parameters by position, so this value fills the single ? placeholder.
        sqlCmd.Parameters.Add("LkCatID", OleDb.OleDbType.VarWChar, 10).Value = CatType
        DR = sqlCmd.ExecuteReader
        Do While DR.Read
            ' Rows with LkNo 13 or lower are never listed and so can't be renamed or deleted here;
            ' for example, LkNo 14 is shown but 13 is not.
            If CInt(DR("LkNo")) > 13 Then
                Dim kItem As RicherComponents.Controls.RichListViewNS.RLVItem = RListviewBase1.Items.Add(DR("LkCatName"))
                kItem.Tag = DR("LkNo")
            End If
        Loop

        DR.Close()
        DR = Nothing
        CloseDB()
    End Sub

    Private Sub RListviewBase1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RListviewBase1.DoubleClick
        ' Renaming needs exactly one selected row.
        If RListviewBase1.SelectedItems.Count <> 1 Then
            Exit Sub
        End If

        Dim NewItemName As String
        NewItemName = InputBox(strLng_Message(28), strLng_Message(27), RListviewBase1.SelectedItems(0).Text)
        ' InputBox returns an empty string on Cancel, so Cancel exits here too, like a blank name.
        If NewItemName.Trim = "" Then Exit Sub

        Dim AllCategory As String
        AllCategory = cMyMethod.GetData.GetAllCatString(RListviewBase1.Tag.ToString)
        ' A name counts as a duplicate only when the trimmed text appears whole between the @$ and
        ' $@ markers, for example "@$Home$@". String.Contains is case-sensitive, so "home" is not
        ' taken as a duplicate of "Home".
        If AllCategory.Contains("@$" & NewItemName.Trim & "$@") Then
            MsgError(strLng_Message(21).Replace("%s", NewItemName.Trim))
            Exit Sub
        End If

        Dim ItemNo As Integer
        ItemNo = CInt(RListviewBase1.Items.SelectedItems(0).Tag)

        Dim SqlStr As String
        ' The two parameters are added in placeholder order: the name first, then the row number.
        SqlStr = "UPDATE LookUpTable Set LkCatName  = ? Where LkNo = ?"
        sqlCmd = New OleDb.OleDbCommand(SqlStr, dbCon)
        sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar, 100).Value = NewItemName.Trim()
        sqlCmd.Parameters.Add("LkNo", OleDb.OleDbType.Integer).Value = ItemNo
        sqlCmd.ExecuteNonQuery()
        ' The list is sorted by name, so the renamed row may move; it is found again by its LkNo
        ' and scrolled into view.
        SetCatList(RListviewBase1.Tag.ToString)

        For Each item As RicherComponents.Controls.RichListViewNS.RLVItem In RListviewBase1.Items
            If CInt(item.Tag) = ItemNo Then
                RListviewBase1.EnsureVisible(item)
                item.Selected = True
                Exit For
            End If
        Next

    End Sub


    ''' <summary>
    ''' Every view is flagged, not only the visible one, so each view reloads its categories when it
    ''' is next used.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        MainForm.ctrDay.ChangeCat = True
        MainForm.ctrAction.ChangeCat = True
        MainForm.ctrContact.ChangeCat = True
        MainForm.ctrMonth.ChangeCat = True
        MainForm.ctrNote.ChangeCat = True
        MainForm.ctrProject.ChangeCat = True
        MainForm.ctrSMaybe.ChangeCat = True
        MainForm.ctrWeek.ChangeCat = True

        Select Case IngDisplay
            Case MyDisplay.DayS, MyDisplay.WeekS, MyDisplay.MonthS, MyDisplay.Action, MyDisplay.Project, MyDisplay.Contact, MyDisplay.Note, MyDisplay.SMaybe
                UpdateList_EachScreen()
        End Select

        ' Closing this way returns Cancel even when OK is pressed.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnItemAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAdd.Click
        Dim NewItemName As String
        NewItemName = InputBox(strLng_Message(28), strLng_Message(26), "")
        If NewItemName.Trim = "" Then Exit Sub

        Dim AllCategory As String
        AllCategory = cMyMethod.GetData.GetAllCatString(RListviewBase1.Tag.ToString)
        If AllCategory.Contains("@$" & NewItemName.Trim & "$@") Then
            MsgError(strLng_Message(21).Replace("%s", NewItemName.Trim))
            Exit Sub
        End If

        Dim ItemNo As Integer
        ' GetNewNo supplies the LkNo for the new row, which is also used below to find the row
        ' after the reload.
        ItemNo = cMyMethod.GetData.GetNewNo("LOOKUP")

        Dim SqlStr As String
        SqlStr = " INSERT  INTO  LookUpTable" & _
                    "  VALUES  (LkNo, LkCatID, LkCatName)"
        sqlCmd = New OleDb.OleDbCommand(SqlStr, dbCon)
        ' Parameters are added in the order LkNo, LkCatID, LkCatName, matching the positions of
        ' the three values in the INSERT.
        sqlCmd.Parameters.Add("LkNo", OleDb.OleDbType.Integer).Value = ItemNo
        sqlCmd.Parameters.Add("LkCatID", OleDb.OleDbType.VarWChar, 10).Value = RListviewBase1.Tag.ToString()
        sqlCmd.Parameters.Add("LkCatName", OleDb.OleDbType.VarWChar, 100).Value = NewItemName.Trim()
        sqlCmd.ExecuteNonQuery()

        SetCatList(RListviewBase1.Tag.ToString)
        ' The new row is selected and scrolled into view once the sorted list is rebuilt.
        For Each item As RicherComponents.Controls.RichListViewNS.RLVItem In RListviewBase1.Items
            If CInt(item.Tag) = ItemNo Then
                RListviewBase1.EnsureVisible(item)
                item.Selected = True
                Exit For
            End If
        Next

    End Sub

    Private Sub btnItemDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDel.Click
        If RListviewBase1.SelectedItems.Count = 0 Then Exit Sub

        ' The delete dialog receives the type code, the name and the LkNo; the row is dropped from
        ' the list only when that dialog returns OK, with no reload.
        Dim pop As New frmPopCategory_Delete(RListviewBase1.Tag.ToString, RListviewBase1.SelectedItems(0).Text, CType(RListviewBase1.SelectedItems(0).Tag, Integer))
        If pop.ShowDialog() = DialogResult.OK Then
            RListviewBase1.RemoveSelectedItem()
        End If
    End Sub

    Private Sub ESC_Key(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Escape goes through the same path as OK, so the views are flagged and refreshed either
        ' way.
        If Asc(e.KeyChar) = Keys.Escape Then Call btnOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The tooltip text is chosen by the button's Name and set again on each mouse enter.
    ''' </summary>
    Private Sub ShowButtonToolTip(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAdd.MouseEnter, btnItemDel.MouseEnter
        Dim Btn As Button = CType(sender, Button)
        Select Case Btn.Name
            Case "btnItemAdd"
                tip.SetToolTip(btnItemAdd, strLng_Menu(30))
            Case "btnItemDel"
                tip.SetToolTip(btnItemDel, strLng_Menu(32))
        End Select

    End Sub
End Class

' Manages checklist templates stored in ChkTempTable. The left list shows each template by title.
' Selecting one loads it into the shared mChkTemp object and fills the right list with its items.
' A template keeps its items in one CtList string of alternating title and memo lines ending with
' "<END>". Every item add, edit, reorder or delete rebuilds that string from the right list and
' saves it through mChkTemp, so saves land on whichever template AfterSelect last loaded.
' Templates can also be written to and read from .lck files, which are Jet databases holding one
' ChkListTable row and numbered ChkListItemTable rows.
Imports System.Data.OleDb
Imports RicherComponents.Controls.RichListViewNS
Imports RicherComponents.Controls.RLVCommon

Public Class frmPopTempChkList

    ''' <summary>
    ''' One tooltip instance is shared by all buttons; ShowButtonToolTip sets the text each time the
    ''' pointer enters a button.
    ''' </summary>
    Private tip As ToolTip = New ToolTip()

    Private Sub frmPopTempChkList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Text = strLng_Menu(20)

        rlvChkListItem.ImageList = frmIcons.imgForList

        rlvChkList.Columns(0).Text = strLng_General(32)
        LinkLabel1.Text = strLng_Message(44)
        btnOK.Text = strLng_Btn(3)
        rlvChkListItem.Columns(0).Text = strLng_Action(1)
        ' The second column's header shows the "Note" icon instead of text, and rows reuse the
        ' same key to mark items that have a memo.
        rlvChkListItem.Columns(1).ImageIndex = rlvChkListItem.ImageList.Images.IndexOfKey("Note")
        rlvChkListItem.Columns(1).SortType = SortTypes.None
        rlvChkListItem.Columns(1).ImageAlignment = HorizontalAlignment.Center
        rlvChkListItem.Columns(0).Width = 200

        ' Selecting the first template raises rlvChkList.AfterSelect, which loads that template
        ' and fills the item list.
        SetTempList(True)

        If rlvChkList.Items.Count > 0 Then
            rlvChkList.Items(0).Selected = True
        End If
    End Sub

    Private Sub SetButtonEnabled()
        ' With no templates there is nothing to delete, export or add items to, so only template
        ' creation stays enabled and the item list is emptied.
        If rlvChkList.Items.Count = 0 Then
            btnAdd.Enabled = True
            btnDel.Enabled = False
            btnExport.Enabled = False
            btnItemAdd.Enabled = False
            btnItemDel.Enabled = False
            rlvChkListItem.Items.Clear()
        Else
            btnAdd.Enabled = True
            btnDel.Enabled = True
            btnExport.Enabled = True
            btnItemAdd.Enabled = True
            btnItemDel.Enabled = True
        End If
        ' This second check overrides the first for item delete and export. For example, if
        ' templates exist but the selected one has no items, both buttons end up disabled.
        If rlvChkListItem.Items.Count = 0 Then
            btnItemDel.Enabled = False
            btnExport.Enabled = False
        Else
            btnItemDel.Enabled = True
            btnExport.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads every template sorted by title. It then either selects the first row or reselects
    ''' the row whose number equals mChkTemp.CtNo, so the current template stays selected after an
    ''' add or import.
    ''' </summary>
    Private Sub SetTempList(ByVal SelectFirstRow As Boolean)

        Dim Item As RLVItem

        rlvChkList.Items.Clear()

        Call OpenDB()

        Dim MySQL = "SELECT * "
        MySQL &= "FROM ChkTempTable ORDER BY CtTitle"

        sqlCmd = New System.Data.OleDb.OleDbCommand(MySQL, dbCon)
        DR = sqlCmd.ExecuteReader()

        Do While DR.Read = True
            Item = rlvChkList.Items.Add(DR("CtTitle"))
            ' The Tag holds CtNo as text; it is later passed to Set_m_DataByNo and compared with
            ' CInt, so it must stay a numeric string.
            Item.Tag = DR("CtNo").ToString
        Loop

        Call CloseDB()

        If rlvChkList.Items.Count > 0 Then
            If SelectFirstRow = True Then
                rlvChkList.Items(0).Selected = True
            Else
                ' If no row matches mChkTemp.CtNo, nothing is selected, and the item list keeps
                ' its previous contents.
                For Each Item In rlvChkList.Items
                    If CInt(Item.Tag) = mChkTemp.CtNo Then
                        rlvChkList.EnsureVisible(Item)
                        Item.Selected = True
                        Exit For
                    End If
                Next
            End If
        End If

        Call SetButtonEnabled()

    End Sub

    Private Sub rlvChkList_AfterSelect(ByVal source As System.Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVItemSelectionEventArgs) Handles rlvChkList.AfterSelect

        Dim Item As RLVItem
        Dim strList() As String

        rlvChkListItem.Items.Clear()

        ' Loads the selected template into mChkTemp, and every later save uses that object. It
        ' assumes at least one selected row, which holds because the event fires after a
        ' selection.
        mChkTemp.Set_m_DataByNo(rlvChkList.SelectedItems(0).Tag)

        strList = Split(mChkTemp.CtList, vbCrLf)

        ' Pairs are read as title at i and memo at i+1. For two items, Split gives five parts (t1,
        ' m1, t2, m2, "<END>"), UBound is 4, and i takes the values 0 and 2, so the trailing
        ' "<END>" is never read as a title.
        For i As Integer = 0 To UBound(strList) - 1 Step 2
            Item = rlvChkListItem.Items.Add(strList(i))
            Item.SubItems.Add("")
            If strList(i + 1).Trim <> "" Then
                Item.SubItems(1).ImageIndex = rlvChkListItem.ImageList.Images.IndexOfKey("Note")
                Item.SubItems(1).ImageAlignment = HorizontalAlignment.Center
            End If
            ' Sub-item 2 keeps the memo text; txtDetail, the edit dialog and UpdateChkList all
            ' read it from here.
            Item.SubItems.Add(strList(i + 1))
        Next

        If rlvChkListItem.Items.Count > 0 Then
            rlvChkListItem.Items(0).Selected = True
        End If

        Call SetButtonEnabled()

    End Sub

    Private Sub rlvChkListItem_AfterSelect(ByVal source As System.Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVItemSelectionEventArgs) Handles rlvChkListItem.AfterSelect

        ' Shows the memo of the selected item in the detail box.
        txtDetail.Text = rlvChkListItem.SelectedItems(0).SubItems(2).Text

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim mTitle As String

        mTitle = InputBox(strLng_Message(14), strLng_Message(15), "")


        ' InputBox returns an empty string on Cancel, so cancelling and entering only blanks both
        ' stop here.
        If mTitle.Trim = "" Then Exit Sub

        mChkTemp.CtTitle = mTitle
        mChkTemp.CtList = ""
        mChkTemp.CtCat = 0
        ' A new template starts with an empty item string and category 0.
        mChkTemp.AddData()

        ' Passes False so the row matching mChkTemp.CtNo is selected instead of the first row.
        Call SetTempList(False)

    End Sub

    Private Sub rlvChkList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rlvChkList.DoubleClick

        Dim mTitle As String

        If rlvChkList.SelectedItems.Count = 0 Then Exit Sub

        mTitle = InputBox(strLng_Message(14), strLng_Message(15), rlvChkList.SelectedItems(0).Text)

        ' Renames only when the text is non-empty and changed. It updates mChkTemp, which holds
        ' the selected template because AfterSelect loaded it.
        If mTitle <> "" And mTitle <> rlvChkList.SelectedItems(0).Text Then

            mChkTemp.CtTitle = mTitle
            mChkTemp.UpdateData()
            rlvChkList.SelectedItems(0).SubItems(0).Text = mTitle

        End If

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        If rlvChkList.SelectedItems.Count = 0 Then Exit Sub

        ' Deletes by the number stored in the row's Tag, then removes the row from the view.
        mChkTemp.DeleteDataByNo(rlvChkList.SelectedItems(0).Tag)
        rlvChkList.RemoveSelectedItem()
        ' Selecting the first template left loads its items, so later edits are not saved to the
        ' deleted one.
        If rlvChkList.Items.Count > 0 Then rlvChkList.Items(0).Selected = True

        Call SetButtonEnabled()

    End Sub
    Private Sub btnItemAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAdd.Click

        ' Mode 1 opens the item dialog empty for a new item; the dialog reports back through the
        ' RetunItem event.
        Using frm As New frmPopTempChkList_Item(1, "", "")
            AddHandler frm.RetunItem, AddressOf Me.RetunItem
            frm.ShowDialog()
        End Using

    End Sub

    Private Sub rlvChkListItem_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rlvChkListItem.DoubleClick

        If rlvChkListItem.SelectedItems.Count = 0 Then Exit Sub

        ' Mode 2 opens the dialog with the selected item's title and memo for editing.
        Using frm As New frmPopTempChkList_Item(2, rlvChkListItem.SelectedItems(0).SubItems(0).Text, rlvChkListItem.SelectedItems(0).SubItems(2).Text)
            AddHandler frm.RetunItem, AddressOf Me.RetunItem
            frm.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Applies a dialog result to the item list. Mode 1 appends, mode 2 edits the selected row and
    ''' mode 3 removes it; in every case the whole list is then saved back to the template.
    ''' </summary>
    Sub RetunItem(ByVal mode As Integer, ByVal MyTitle As String, ByVal MyMemo As String)

        Dim Item As RLVItem

        Select Case mode
            Case 1
                ' Clearing the selection first means the new row is the only one selected once it
                ' is added.
                rlvChkListItem.SelectedItems.Clear()

                Item = rlvChkListItem.Items.Add(MyTitle)
                Item.SubItems.Add("")
                If MyMemo.Trim <> "" Then
                    Item.SubItems(1).ImageIndex = rlvChkListItem.ImageList.Images.IndexOfKey("Note")
                    Item.SubItems(1).ImageAlignment = HorizontalAlignment.Center
                Else
                    Item.SubItems(1).ImageIndex = rlvChkListItem.ImageList.Images.IndexOfKey("Blank")
                    Item.SubItems(1).ImageAlignment = HorizontalAlignment.Center
                End If
                Item.SubItems.Add(MyMemo)

                Item.Selected = True
                ' Scrolls to the last row, where Add placed the new item.
                rlvChkListItem.EnsureVisible(rlvChkListItem.Items.Count - 1)


            Case 2
                rlvChkListItem.SelectedItems(0).SubItems(0).Text = MyTitle
                If MyMemo.Trim <> "" Then
                    rlvChkListItem.SelectedItems(0).SubItems(1).ImageIndex = rlvChkListItem.ImageList.Images.IndexOfKey("Note")
                    rlvChkListItem.SelectedItems(0).SubItems(1).ImageAlignment = HorizontalAlignment.Center
                Else
                    rlvChkListItem.SelectedItems(0).SubItems(1).ImageIndex = rlvChkListItem.ImageList.Images.IndexOfKey("Blank")
                    rlvChkListItem.SelectedItems(0).SubItems(1).ImageAlignment = HorizontalAlignment.Center
                End If

                rlvChkListItem.SelectedItems(0).SubItems(2).Text = MyMemo

                ' Refreshes the detail box, since the edited row stays selected and its
                ' AfterSelect does not fire again.
                txtDetail.Text = MyMemo

            Case 3
                rlvChkListItem.RemoveSelectedItem()

        End Select

        ' The view is the source of truth, so the stored string is rebuilt from the rows after
        ' every change.
        Call UpdateChkList()

        ' Buttons are enabled directly here instead of through SetButtonEnabled.
        btnItemDel.Enabled = True
        btnExport.Enabled = True

    End Sub

    Private Sub btnItemDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDel.Click

        If rlvChkListItem.SelectedItems.Count > 0 Then
            rlvChkListItem.RemoveSelectedItem()
        End If

        Call UpdateChkList()

        Call SetButtonEnabled()

    End Sub

    ''' <summary>
    ''' Serializes the item rows in display order and saves them to the loaded template. For
    ''' example, rows ("Oil","") and ("Tires","low") give "Oil" CRLF CRLF "Tires" CRLF "low" CRLF
    ''' "&lt;END&gt;", the format AfterSelect parses.
    ''' </summary>
    Private Sub UpdateChkList()

        Dim Item As RLVItem
        Dim mList As String = ""

        For Each Item In rlvChkListItem.Items
            mList &= Item.SubItems(0).Text & vbCrLf
            mList &= Item.SubItems(2).Text & vbCrLf
        Next

        mList &= "<END>"
        mChkTemp.CtList = mList
        mChkTemp.UpdateData()

    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Closing ends the form; Escape is also routed here by ESC_Key.
        Me.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click

        Dim MyOpenFileDialog As New OpenFileDialog()
        Dim MyPath As String
        Dim MyConn As OleDb.OleDbConnection
        Dim MyCon As String
        Dim MyReader As OleDbDataReader
        Dim MyCmdReader As OleDb.OleDbCommand
        Dim MySQL As String
        Dim Ck_title As String
        Dim Ck_Lists As String

        With MyOpenFileDialog
            ' Only .lck files are offered; the same filter is used by export.
            .Filter = "DalvaBex Templete Checklist (*.lck) | *.lck"
            .FilterIndex = 1
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            .Title = strLng_Message(12).Replace("%s", strLng_General(32))
        End With

        Try
            If MyOpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                MyPath = MyOpenFileDialog.FileName
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgError("Can't Import the Templete Checklist")
            Exit Sub
        End Try


        ' Opens the chosen file as a Jet database with the same connection settings that export
        ' writes with.
        MyCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
        MyPath & _
        ";Persist Security Info=False;Jet OLEDB:Database Password=<TEMPLATE_DB_PASSWORD>"

        MyConn = New OleDb.OleDbConnection(MyCon)
        MyConn.Open()

        Ck_title = ""
        Ck_Lists = ""

        MySQL = "SELECT * "
        ' Only the template row numbered 1 is read, matching export, which always writes its title
        ' as CkNo 1.
        MySQL &= "FROM ChkListTable WHERE CkNo = 1"
        MyCmdReader = New OleDb.OleDbCommand(MySQL, MyConn)
        MyReader = MyCmdReader.ExecuteReader
        If MyReader.Read Then
            Ck_title = MyReader("CkTitle")
        End If
        MyReader.Close()
        MyReader = Nothing


        MySQL = "SELECT * "
        MySQL &= "FROM ChkListItemTable"
        MyCmdReader = New OleDb.OleDbCommand(MySQL, MyConn)
        MyReader = MyCmdReader.ExecuteReader

        Do While MyReader.Read = True
            ' Builds CtList in the same alternating title/memo format, ending with "<END>", that
            ' AfterSelect parses.
            Ck_Lists = Ck_Lists & MyReader("CiTitle") & vbCrLf & MyReader("CiMemo") & vbCrLf
        Loop
        Ck_Lists &= "<END>"

        MyReader.Close()
        MyReader = Nothing
        MyConn.Close()
        MyConn = Nothing

        mChkTemp.CtTitle = Ck_title
        mChkTemp.CtList = Ck_Lists
        mChkTemp.CtCat = 0
        ' An import always creates a new template and never overwrites an existing one.
        mChkTemp.AddData()

        Call SetTempList(False)

    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

        Dim MyPath As String
        Dim MySaveFileDialog As SaveFileDialog
        Dim res As DialogResult
        Dim MyConn As OleDb.OleDbConnection
        Dim MyCon As String
        Dim MyCmd As OleDb.OleDbCommand
        Dim MySQL As String
        Dim cnt As Integer
        Dim Item As RLVItem

        ' Export needs a selected template with at least one item.
        If rlvChkList.SelectedItems.Count = 0 Or rlvChkListItem.Items.Count = 0 Then Exit Sub

        MySaveFileDialog = New SaveFileDialog()

        With MySaveFileDialog
            .Filter = "DalvaBex Templete Checklist (*.lck) | *.lck"
            .FilterIndex = 1
            ' The selected template's title is offered as the default file name.
            .FileName = rlvChkList.SelectedItems(0).SubItems(0).Text
            .DefaultExt = "lck"
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            .OverwritePrompt = True

            .Title = strLng_Message(11).Replace("%s", strLng_General(32))

        End With

        res = MySaveFileDialog.ShowDialog

        If res = DialogResult.Cancel Then Exit Sub

        MyPath = MySaveFileDialog.FileName

        If MyPath.Length > 0 Then

            Try
                Try
                    ' The target file is created by copying the template database next to the
                    ' executable, overwriting any existing file; rows are then inserted into the
                    ' copy.
                    My.Computer.FileSystem.CopyFile(Application.StartupPath & "\tlmchk.emp", MyPath, True)
                Catch
                    MsgError(strLng_Message(1) + vbCrLf + Application.StartupPath & "\tlmchk.emp")
                    ' If the template database cannot be copied, the whole application exits after
                    ' the message.
                    Application.Exit()
                    Exit Sub
                End Try
            Catch ex As Exception
                MsgError("Can't export the Templete Checklist Data File")
                Exit Sub
            End Try

        End If


        MyCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
        MyPath & _
        ";Persist Security Info=False;Jet OLEDB:Database Password=<TEMPLATE_DB_PASSWORD>"

        MyConn = New OleDb.OleDbConnection(MyCon)
        MyConn.Open()

        ' OleDb binds parameters by position, so the order of Parameters.Add must match the VALUES
        ' list.
        MySQL = " INSERT  INTO  ChkListTable  VALUES  (CkNo, CkTitle)"
        MyCmd = New OleDb.OleDbCommand(MySQL, MyConn)
        MyCmd.Parameters.Add("CkNo", OleDb.OleDbType.Integer).Value = 1
        MyCmd.Parameters.Add("CkTitle", OleDb.OleDbType.VarWChar, 200).Value = rlvChkList.SelectedItems(0).SubItems(0).Text

        MyCmd.ExecuteNonQuery()


        ' Items are numbered from 1 in display order, so the list order is stored in CiNo.
        cnt = 0
        For Each Item In rlvChkListItem.Items
            cnt += 1

            MySQL = " INSERT  INTO  ChkListItemTable  VALUES  (CiNo, CiTitle, CiMemo)"
            MyCmd = New OleDb.OleDbCommand(MySQL, MyConn)
            MyCmd.Parameters.Add("CiNo", OleDb.OleDbType.Integer).Value = cnt
            MyCmd.Parameters.Add("CiTitle", OleDb.OleDbType.VarWChar, 200).Value = Item.SubItems(0).Text
            MyCmd.Parameters.Add("CiMemo", OleDb.OleDbType.VarWChar, 255).Value = Item.SubItems(2).Text
            MyCmd.ExecuteNonQuery()

        Next

        Call CloseDB()


        MyConn.Close()
        MyConn = Nothing

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Process.Start("http://templates.example/?mid=board_4")

    End Sub
    'DalvaBex가 사용하는 단축키 기능////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub ESC_Key(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 27 is Escape, which closes the form the same way as the OK button.
        If Asc(e.KeyChar) = 27 Then
            Call btnOK_Click(sender, e)
        End If
    End Sub

    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click

        If rlvChkListItem.Items.Count <= 1 Then Exit Sub

        If rlvChkListItem.SelectedItems.Count > 0 Then
            Dim SwapWith As RicherComponents.Controls.RichListViewNS.RLVItem = Nothing
            ' Moving up removes the row above and reinserts it after the selected row. With the
            ' selection at index 2, the row at 1 is removed, the selection shifts to 1, and the
            ' removed row goes back in at 2.
            Dim Index As Integer = rlvChkListItem.Items.IndexOf(rlvChkListItem.SelectedItems(0))
            If Index > 0 Then
                SwapWith = rlvChkListItem.Items(Index - 1)
                rlvChkListItem.Items.Remove(SwapWith)
                ' The new order is saved at once through UpdateChkList.
                rlvChkListItem.Items.Insert(Index, SwapWith)
                Call UpdateChkList()
            Else

            End If
        Else
        End If

    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click

        If rlvChkListItem.Items.Count <= 1 Then Exit Sub

        If rlvChkListItem.SelectedItems.Count > 0 Then
            Dim SwapWith As RicherComponents.Controls.RichListViewNS.RLVItem = Nothing
            Dim Index As Integer = rlvChkListItem.Items.IndexOf(rlvChkListItem.SelectedItems(0))
            If Index < rlvChkListItem.Items.Count - 1 Then
                SwapWith = rlvChkListItem.Items(Index + 1)
                rlvChkListItem.Items.Remove(SwapWith)
                ' The row below is removed and reinserted at the selected row's old index, which
                ' pushes the selected row down by one.
                rlvChkListItem.Items.Insert(Index, SwapWith)
                Call UpdateChkList()
            Else

            End If
        Else

        End If

    End Sub

    Private Sub rlvChkListItem_ItemClicked(ByVal source As System.Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVClickedEventArgs) Handles rlvChkListItem.ItemClicked
        ' The move buttons are enabled only when exactly one template is selected in the left
        ' list.
        If rlvChkList.SelectedItems.Count <> 1 Then
            pnMoveButton.Enabled = False
        Else
            pnMoveButton.Enabled = True
        End If
    End Sub
    Private Sub ShowButtonToolTip(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.MouseEnter, btnDel.MouseEnter, btnItemAdd.MouseEnter, btnItemDel.MouseEnter, btnExport.MouseEnter, btnImport.MouseEnter

        Dim btn As Button
        btn = CType(sender, Button)
        ' Buttons are matched by Name; the template and item add buttons share one text, as do the
        ' two delete buttons.
        Select Case btn.Name
            Case "btnAdd"
                tip.SetToolTip(btnAdd, strLng_Menu(30))
            Case "btnDel"
                tip.SetToolTip(btnDel, strLng_Menu(32))
            Case "btnItemAdd"
                tip.SetToolTip(btnItemAdd, strLng_Menu(30))
            Case "btnItemDel"
                tip.SetToolTip(btnItemDel, strLng_Menu(32))
            Case "btnExport"
                tip.SetToolTip(btnExport, strLng_Message(11).Replace("%s", strLng_General(32)))
            Case "btnImport"
                tip.SetToolTip(btnImport, strLng_Message(12).Replace("%s", strLng_General(32)))
        End Select

    End Sub

End Class

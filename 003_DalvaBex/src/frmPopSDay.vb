' Manages special-day categories and their dated items in the application database, shown in two
' linked list views. Selecting a category loads its items, and the add/edit child dialogs report
' back through RetunCat and RetunItem, which reload a list and reselect the affected row. Most
' queries go through the shared dbCon, sqlCmd and DR, bracketed by OpenDB and CloseDB. The shared
' CodingChk flag lets SetSDayCat set check boxes without writing them back. Import and export copy
' one category with its items between the database and a separate data file on its own connection,
' giving the rows new key numbers.
Imports System.Data.OleDb
Imports RicherComponents.Controls.RichListViewNS

Public Class frmPopSDay

#Region "Declare"

    ''' <summary>
    ''' Filled in Load from a comma-separated localized string and indexed by SiWeekName - 1, so a
    ''' stored SiWeekName of 1 maps to element 0.
    ''' </summary>
    Private WeekName() As String
    ''' <summary>
    ''' One tooltip shared by every toolbar button; its text is assigned on each MouseEnter in
    ''' ShowButtonToolTip.
    ''' </summary>
    Private tip As New ToolTip

#End Region

#Region "From Load"

    Private Sub frmPopSDay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Text = strLng_Menu(18)

        Me.Label1.Text = strLng_Message(42)
        Me.LinkLabel1.Text = strLng_Message(43)
        Me.btnOK.Text = strLng_Btn(3)

        Me.rlstbSdayItem.Columns(0).Text = strLng_Action(1)
        Me.rlstbSdayItem.Columns(1).Text = strLng_Action(10)

        ' This must run before SetSDayCat and the first selection below, because AfterSelect reads
        ' WeekName while building item descriptions.
        WeekName = Split(strLng_General(34), ",")

        ' The category column takes the list width minus a fixed 21. The item list gives 200 to
        ' its first column and the rest, less the same 21, to the second.
        Me.rlstbSdayCat.Columns.Item(0).Width = Me.rlstbSdayCat.Width - 21

        Me.rlstbSdayItem.Columns.Item(0).Width = 200
        Me.rlstbSdayItem.Columns.Item(1).Width = Me.rlstbSdayItem.Width - Me.rlstbSdayItem.Columns.Item(0).Width - 21

        Call SetSDayCat()

        ' Selecting the first category raises AfterSelect, which fills the item list for it.
        If Me.rlstbSdayCat.Items.Count > 0 Then
            Me.rlstbSdayCat.Items(0).Selected = True
        End If

    End Sub

#End Region

#Region "SetControl"

    ''' <summary>
    ''' There are two passes, and the second overrides the first for btnItemDel and btnExport based
    ''' on the item count. With one category holding zero items, Add, Del and ItemAdd are enabled,
    ''' but ItemDel and Export end up disabled.
    ''' </summary>
    Private Sub SetButtonEnabled()

        If Me.rlstbSdayCat.Items.Count = 0 Then

            Me.btnAdd.Enabled = True
            Me.btnDel.Enabled = False

            Me.btnExport.Enabled = False

            Me.btnItemAdd.Enabled = False
            Me.btnItemDel.Enabled = False

            ' Clearing items here makes the second pass below disable ItemDel and Export as well.
            Me.rlstbSdayItem.Items.Clear()

        Else

            Me.btnAdd.Enabled = True
            Me.btnDel.Enabled = True

            Me.btnExport.Enabled = True

            Me.btnItemAdd.Enabled = True
            Me.btnItemDel.Enabled = True

        End If


        If Me.rlstbSdayItem.Items.Count = 0 Then

            Me.btnItemDel.Enabled = False
            Me.btnExport.Enabled = False

        Else

            Me.btnItemDel.Enabled = True
            Me.btnExport.Enabled = True

        End If

    End Sub

#End Region

#Region "Main Subject Control"

    ''' <summary>
    ''' Rebuilds the category list sorted by title. Tag holds SdNo as text and sub-item 1 holds the
    ''' memo. AfterSelect shows that memo in txtDetail, and other handlers convert Tag back with
    ''' CInt.
    ''' </summary>
    Private Sub SetSDayCat()
        Dim MyItem As RLVItem

        rlstbSdayCat.Items.Clear()

        OpenDB()

        Dim strQuery As String = "SELECT * FROM SDayTable "
        strQuery += "ORDER BY SdTitle"

        sqlCmd = New OleDbCommand(strQuery, dbCon)
        DR = sqlCmd.ExecuteReader

        Do While DR.Read

            MyItem = rlstbSdayCat.Items.Add(DR("SdTitle"))
            MyItem.Tag = DR("SdNo").ToString
            ' CodingChk stays True only while Checked is assigned, so rlstbSdayCat_ItemCheck
            ' returns at once instead of issuing an UPDATE for a value just read from the table.
            CodingChk = True
            MyItem.Checked = DR("SdShowCal")
            CodingChk = False
            MyItem.SubItems.Add(DR("SdMemo"))

        Loop

        DR.Close()
        DR = Nothing

        Call CloseDB()

        Call SetButtonEnabled()

    End Sub

    ''' <summary>
    ''' RetunItem and btnDel_Click also call this with Nothing for both arguments, so it must read
    ''' only the current selection and never source or args.
    ''' </summary>
    Private Sub rlstbSdayCat_AfterSelect(ByVal source As System.Object, ByVal args As RLVItemSelectionEventArgs) Handles rlstbSdayCat.AfterSelect

        Dim MyItem As RLVItem

        Dim strSdate As String
        Dim strName, strQuery As String

        Dim strWeekNo() As String
        Dim syearDate As DateTime
        Dim Month, intDay As Integer

        ' With no selection both the item list and the detail text are emptied; no query runs.
        If Me.rlstbSdayCat.SelectedItems.Count = 0 Then
            Me.rlstbSdayItem.Items.Clear()
            Me.txtDetail.Text = ""
        Else

            Me.rlstbSdayItem.Items.Clear()

            Me.txtDetail.Text = Me.rlstbSdayCat.SelectedItems(0).SubItems(1).Text

            strWeekNo = Split(strLng_General(36), ",")

            OpenDB()

            ' Items are filtered by the selected category's SdNo, taken from its Tag. They are
            ' ordered by month, day, week number and weekday, which fixes the display order.
            strQuery = "SELECT * FROM SDayItemTable WHERE SiLinkNo = " & CInt(Me.rlstbSdayCat.SelectedItems(0).Tag) & " ORDER BY " & _
                        " SiMonth,SiDay, SiWeekNo, SiWeekName"

            sqlCmd = New OleDbCommand(strQuery, dbCon)
            DR = sqlCmd.ExecuteReader

            While DR.Read

                ' Date-based rows build a yyyyMMdd string with a fixed year and format it as month
                ' and day in the system format. For example, SiMonth 3 and SiDay 7 give
                ' "20090307". Lunar rows get a localized marker appended in parentheses.
                If DR("SiByDate") = True Then
                    strSdate = cMyMethod.Change.DBStrToDateStrBySystemFormat("2009" & Format(DR("SiMonth"), "00") & Format(DR("SiDay"), "00"), pf_nDateType.MMDD)
                    strName = strSdate

                    If DR("SiLunar") = True Then
                        strName = strSdate & " (" & strLng_Contact(12) & ")"
                    End If

                Else

                    ' Weekday-rule rows use the first day of the stored month to produce a
                    ' localized month name, then add an ordinal word from strWeekNo and a weekday
                    ' name from WeekName.
                    Month = CInt(DR("SiMonth"))
                    intDay = CInt(DR("SiDay"))
                    syearDate = New DateTime(2009, CInt(DR("SiMonth")), 1)


                    ' SiWeekNo values 1 to 4 pick strWeekNo(0) to strWeekNo(3), and any other
                    ' value picks strWeekNo(4). For example, month 5, week 2 and weekday 1 give
                    ' the month name, then strWeekNo(1), then WeekName(0).
                    Select Case DR("SiWeekNo")
                        Case 1
                            strName = syearDate.ToString("MMMM") & " " & strWeekNo(0) & " " & WeekName(DR("SiWeekName") - 1)

                        Case 2
                            strName = syearDate.ToString("MMMM") & " " & strWeekNo(1) & " " & WeekName(DR("SiWeekName") - 1)

                        Case 3
                            strName = syearDate.ToString("MMMM") & " " & strWeekNo(2) & " " & WeekName(DR("SiWeekName") - 1)

                        Case 4
                            strName = syearDate.ToString("MMMM") & " " & strWeekNo(3) & " " & WeekName(DR("SiWeekName") - 1)

                        Case Else
                            strName = syearDate.ToString("MMMM") & " " & strWeekNo(4) & " " & WeekName(DR("SiWeekName") - 1)

                    End Select

                End If


                ' The item Tag holds SiNo as text; RetunItem, the double-click editor and
                ' btnItemDel all read it back with CInt.
                MyItem = rlstbSdayItem.Items.Add(DR("SiTitle"))
                MyItem.Tag = DR("SiNo").ToString
                MyItem.SubItems.Add(strName)
                ' Rows flagged SiHday are drawn in red; the others keep the default colour.
                If DR("SiHday") = True Then MyItem.ForeColor = Color.Red

            End While

            DR.Close()
            DR = Nothing

            Call CloseDB()

            Call SetButtonEnabled()

        End If

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        ' Mode 1 opens the category dialog empty with id 0; when it saves, it raises RetunCat with
        ' the new SdNo.
        Using FrmPopSDayCat As New frmPopSDay_Cat(1, 0, "", False, "")
            AddHandler FrmPopSDayCat.RetunCat, AddressOf RetunCat
            FrmPopSDayCat.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Reloads all categories and selects the one whose Tag matches the given SdNo, which raises
    ''' AfterSelect to load its items. If no row matches, nothing is selected.
    ''' </summary>
    Public Sub RetunCat(ByVal MyItem As Integer)

        Call SetSDayCat()

        For Each mylst In Me.rlstbSdayCat.Items

            If CInt(mylst.Tag) = MyItem Then
                Me.rlstbSdayCat.EnsureVisible(mylst)
                mylst.Selected = True

                Exit For
            End If
        Next


    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        Dim strQuery As String

        If Me.rlstbSdayCat.SelectedItems.Count > 0 Then

            Call OpenDB()

            ' Each selected category is removed together with every item whose SiLinkNo points to
            ' it.
            For Each myItem In rlstbSdayCat.SelectedItems

                strQuery = "DELETE * FROM SDayTable WHERE SdNo = " & CInt(myItem.tag)
                sqlCmd = New OleDbCommand(strQuery, dbCon)
                sqlCmd.ExecuteNonQuery()

                strQuery = "DELETE * FROM SDayItemTable WHERE SiLinkNo = " & CInt(myItem.tag)
                sqlCmd = New OleDbCommand(strQuery, dbCon)
                sqlCmd.ExecuteNonQuery()

            Next

            Call CloseDB()

            ' After the rows leave the list, AfterSelect is called directly so the item list and
            ' detail text reflect the new selection state.
            Me.rlstbSdayCat.RemoveSelectedItem()
            Call rlstbSdayCat_AfterSelect(Nothing, Nothing)

        End If

        Call SetButtonEnabled()

    End Sub

    ''' <summary>
    ''' Returns early while SetSDayCat is loading. Otherwise it selects the toggled row and stores
    ''' its new check state in SdShowCal.
    ''' </summary>
    Private Sub rlstbSdayCat_ItemCheck(ByVal source As System.Object, ByVal args As RLVItemCheckEventArgs) Handles rlstbSdayCat.ItemCheck
        If CodingChk Then Exit Sub

        Dim strRunq As String = ""

        Me.rlstbSdayCat.ClearSelection()
        args.Item.Selected = True

        ' The check state is compared by its enum name. Concatenating True or False into the query
        ' inserts the text "True" or "False".
        If args.NewCheckValue.ToString = "Checked" Then
            strRunq = "UPDATE SDayTable Set SdShowCal = " & True & " Where SdNo =" & CInt(args.Item.Tag)
        ElseIf args.NewCheckValue.ToString = "Unchecked" Then
            strRunq = "UPDATE SDayTable Set SdShowCal = " & False & " Where SdNo =" & CInt(args.Item.Tag)
        End If

        sqlCmd = New OleDbCommand(strRunq, dbCon)
        sqlCmd.ExecuteNonQuery()

    End Sub

    Private Sub btnItemAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAdd.Click

        If Me.rlstbSdayCat.SelectedItems.Count = 0 Then Exit Sub

        ' Mode 1 opens the item dialog for a new item (id 0) under the selected category's title.
        Using FrmPopSDayItem As New frmPopSDay_Item(1, Me.rlstbSdayCat.SelectedItems(0).SubItems(0).Text, 0)
            AddHandler FrmPopSDayItem.RetunItem, AddressOf RetunItem
            FrmPopSDayItem.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' "NEW_DEIT" reloads the items of the current category and selects the item with the given
    ''' SiNo. "DELETE" removes whatever items are currently selected. Any other mode string is
    ''' ignored.
    ''' </summary>
    Public Sub RetunItem(ByVal mode As String, ByVal MyItem As Integer)

        Select Case mode

            Case Is = "NEW_DEIT"
                Call rlstbSdayCat_AfterSelect(Nothing, Nothing)

                For Each mylst In Me.rlstbSdayItem.Items

                    If CInt(mylst.Tag) = MyItem Then

                        Me.rlstbSdayItem.EnsureVisible(mylst)
                        mylst.Selected = True

                        Exit For

                    End If

                Next

            Case Is = "DELETE"
                Call btnItemDel_Click()

        End Select


    End Sub

    ''' <summary>
    ''' Has no parameters so RetunItem can call it directly. It deletes each selected item by SiNo,
    ''' then removes the rows from the list.
    ''' </summary>
    Private Sub btnItemDel_Click() Handles btnItemDel.Click

        Dim strRunq As String

        If Me.rlstbSdayItem.SelectedItems.Count > 0 Then

            Call OpenDB()

            For Each myItem In rlstbSdayItem.SelectedItems

                strRunq = "DELETE * FROM SDayItemTable WHERE SiNo = " & CInt(myItem.tag)
                sqlCmd = New OleDbCommand(strRunq, dbCon)
                sqlCmd.ExecuteNonQuery()

            Next

            Call CloseDB()

            Me.rlstbSdayItem.RemoveSelectedItem()

        End If

        ' Runs whether or not anything was deleted, so the buttons track the remaining item count.
        Call SetButtonEnabled()

    End Sub

    ''' <summary>
    ''' Closes the form and then asks the other open screens to refresh through
    ''' UpdateList_EachScreen, so changes made here appear there.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Call UpdateList_EachScreen()

    End Sub

#End Region

#Region "DoubleClick"
    Private Sub rlstbSdayCat_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rlstbSdayCat.DoubleClick

        If Me.rlstbSdayCat.SelectedItems.Count > 0 Then

            ' Mode 2 edits the selected category and passes its SdNo, title, check state and the
            ' memo shown in txtDetail. The dialog answers through RetunCat as with Add.
            Using FrmPopSDayCat As New frmPopSDay_Cat(2, CInt(Me.rlstbSdayCat.SelectedItems(0).Tag), Me.rlstbSdayCat.SelectedItems(0).Text, Me.rlstbSdayCat.SelectedItems(0).Checked, Me.txtDetail.Text)
                AddHandler FrmPopSDayCat.RetunCat, AddressOf RetunCat
                FrmPopSDayCat.ShowDialog()
            End Using

        End If

    End Sub

    Private Sub rlstbSdayItem_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rlstbSdayItem.DoubleClick

        If Me.rlstbSdayItem.SelectedItems.Count > 0 Then

            ' Mode 2 edits the selected item, identified by SiNo from its Tag, under the selected
            ' category's title.
            Using FrmPopSDayItem As New frmPopSDay_Item(2, rlstbSdayCat.SelectedItems(0).SubItems(0).Text, CInt(Me.rlstbSdayItem.SelectedItems(0).Tag))
                AddHandler FrmPopSDayItem.RetunItem, AddressOf RetunItem
                FrmPopSDayItem.ShowDialog()
            End Using

        End If

    End Sub
#End Region

#Region "Import"
    ''' <summary>
    ''' Imports the first category row of the chosen data file as a new category, plus every item
    ''' row in that file, with fresh key numbers.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog
        Dim strOpenFile As String

        With openFileDialog1
            .Filter = "DalvaBex Special Day Data File (*.lms) | *.lms"
            .FilterIndex = 1
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            .Title = strLng_Message(12).Replace("%s", strLng_Contact(7))
        End With

        Try
            If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                strOpenFile = openFileDialog1.FileName
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MsgError("Can't Import the Special Day Data File")
            Exit Sub
        End Try


        ' The chosen file is opened as a Jet database on a separate connection; the current
        ' database stays on dbCon.
        Dim CONNECTION_STRING As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strOpenFile & ";Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD"

        Dim dbAcImport = New OleDbConnection(CONNECTION_STRING)
        dbAcImport.Open()

        ' The existing category names come back as one string in which each name is wrapped as
        ' @$name$@. That wrapping is what makes the Contains test below match whole names.
        Dim strData As String = cMyMethod.GetData.GetAllCatString("SDAY")

        Dim sqlstr As String

        Dim sqlcmdimport As OleDbCommand
        Dim drImport As OleDbDataReader

        sqlstr = "SELECT * "
        sqlstr += "FROM SDayTable"
        sqlcmdimport = New OleDbCommand(sqlstr, dbAcImport)
        drImport = sqlcmdimport.ExecuteReader

        Dim MyNewCatNo, i As Integer
        Dim MyCatName, strFindName As String

        If drImport.Read Then

            strFindName = "@$" & drImport("SdTitle") & "$@"

            MyCatName = drImport("SdTitle")

            i = 0

            ' A numeric suffix is appended until the name is unused. If "Holidays" and "Holidays1"
            ' exist, the import is named "Holidays2".
            While strData.Contains(strFindName)

                i += 1

                MyCatName = drImport("SdTitle") & i.ToString

                strFindName = "@$" & MyCatName & "$@"

            End While

            MyNewCatNo = cMyMethod.GetData.GetNewNo("SDAYCAT")
            ' Jet treats the unrecognised names in VALUES as parameters filled in the order they
            ' are added, so the Add calls below must follow the table's column order.
            sqlstr = " INSERT  INTO  SDayTable  VALUES  (SdNo, SdTitle, SdMemo, SdShowCal)"

            sqlCmd = New OleDbCommand(sqlstr, dbCon)
            sqlCmd.Parameters.Add("SdNo", OleDbType.Integer).Value = MyNewCatNo
            sqlCmd.Parameters.Add("SdTitle", OleDbType.VarWChar, 200).Value = MyCatName
            sqlCmd.Parameters.Add("SdMemo", OleDbType.VarWChar).Value = drImport("SdMemo")
            ' Imported categories are always shown on the calendar, whatever the file held.
            sqlCmd.Parameters.Add("SdShowCal", OleDbType.Boolean).Value = True

            sqlCmd.ExecuteNonQuery()

        End If

        sqlstr = "SELECT * "
        sqlstr += "FROM SDayItemTable"
        sqlcmdimport = New OleDbCommand(sqlstr, dbAcImport)
        drImport = sqlcmdimport.ExecuteReader

        ' Item numbers start at one fresh value and are incremented locally for each row, so the
        ' imported items get consecutive SiNo values.
        Dim MyNewItemNo As Integer = cMyMethod.GetData.GetNewNo("SDAYITEM")


        While drImport.Read

            sqlstr = " INSERT  INTO  SDayItemTable  VALUES  (SiNo, SiLinkNo, SiTitle, SiByDate, SiMonth, SiDay, SiLunar, SiLunarType, SiWeekNo, SiWeekName, SiHday)"

            sqlCmd = New OleDbCommand(sqlstr, dbCon)
            sqlCmd.Parameters.Add("SiNo", OleDbType.Integer).Value = MyNewItemNo
            ' Every imported item is attached to the newly created category, whatever SiLinkNo it
            ' had in the file.
            sqlCmd.Parameters.Add("SiLinkNo", OleDbType.Integer).Value = MyNewCatNo
            sqlCmd.Parameters.Add("SiTitle", OleDbType.VarWChar, 200).Value = drImport("SiTitle")
            sqlCmd.Parameters.Add("SiByDate", OleDbType.Boolean).Value = drImport("SiByDate")
            sqlCmd.Parameters.Add("SiMonth", OleDbType.Integer).Value = drImport("SiMonth")
            sqlCmd.Parameters.Add("SiDay", OleDbType.Integer).Value = drImport("SiDay")
            sqlCmd.Parameters.Add("SiLunar", OleDbType.Boolean).Value = drImport("SiLunar")
            sqlCmd.Parameters.Add("SiLunarType", OleDbType.Integer).Value = drImport("SiLunarType")
            sqlCmd.Parameters.Add("SiWeekNo", OleDbType.Integer).Value = drImport("SiWeekNo")
            sqlCmd.Parameters.Add("SiWeekName", OleDbType.Integer).Value = drImport("SiWeekName")
            sqlCmd.Parameters.Add("SiHday", OleDbType.Boolean).Value = drImport("SiHday")

            sqlCmd.ExecuteNonQuery()

            MyNewItemNo += 1

        End While

        dbAcImport.Close()
        dbAcImport = Nothing

        ' Reloads the category list and selects the imported category by its new SdNo, which loads
        ' its items.
        Call SetSDayCat()

        For Each mylst In Me.rlstbSdayCat.Items

            If CInt(mylst.Tag) = MyNewCatNo Then
                Me.rlstbSdayCat.EnsureVisible(mylst)
                mylst.Selected = True

                Exit For
            End If
        Next

    End Sub
#End Region

#Region "Export"

    ''' <summary>
    ''' Writes the selected category and its items into a new data file made from a template in the
    ''' application folder.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

        If Me.rlstbSdayCat.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim strSaveFile As String

        Dim saveFileDialog1 As New System.Windows.Forms.SaveFileDialog
        With saveFileDialog1
            .Filter = "DalvaBex Special Day Data File (*.lms) | *.lms"
            .FilterIndex = 1
            .DefaultExt = "lms"
            .FileName = Me.rlstbSdayCat.SelectedItems(0).SubItems(0).Text
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            .OverwritePrompt = True
            .Title = strLng_Message(11).Replace("%s", strLng_Contact(7))
        End With

        If saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            strSaveFile = saveFileDialog1.FileName
        End If

        If strSaveFile.Length > 0 Then
            Try
                Try
                    ' Copies the template over any existing file at the target path. If the copy
                    ' fails, an error is shown and the whole application exits.
                    My.Computer.FileSystem.CopyFile(Application.StartupPath & "\tlmsdy.emp", strSaveFile, True)
                Catch
                    MsgError(strLng_Message(1) & Chr(13) & Chr(10) & Application.StartupPath & "\tlmsdy.emp")
                    Application.Exit()
                    Exit Sub
                End Try

            Catch ex As Exception
                MsgError("Can't export the Special Day Data File")
                Exit Sub
            End Try
        End If


        Dim CONNECTION_STRING As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strSaveFile & ";Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD"

        Dim dbAcExport = New OleDbConnection(CONNECTION_STRING)
        dbAcExport.Open()


        Dim sqlstr As String

        Dim sqlcmdExport As OleDbCommand

        sqlstr = "SELECT * "
        sqlstr += "FROM SDayTable WHERE SdNo = " & CInt(Me.rlstbSdayCat.SelectedItems(0).Tag)
        sqlCmd = New OleDbCommand(sqlstr, dbCon)
        DR = sqlCmd.ExecuteReader


        If DR.Read Then
            sqlstr = " INSERT  INTO  SDayTable  VALUES  (SdNo, SdTitle, SdMemo, SdShowCal)"

            sqlcmdExport = New OleDbCommand(sqlstr, dbAcExport)
            ' The exported category always gets SdNo 1, and its items get SiLinkNo 1 with SiNo 1,
            ' 2, 3 and so on. The file therefore carries its own numbering, which import replaces
            ' with fresh numbers.
            sqlcmdExport.Parameters.Add("SdNo", OleDbType.Integer).Value = 1
            sqlcmdExport.Parameters.Add("SdTitle", OleDbType.VarWChar, 200).Value = DR("SdTitle")
            sqlcmdExport.Parameters.Add("SdMemo", OleDbType.VarWChar).Value = DR("SdMemo")
            sqlcmdExport.Parameters.Add("SdShowCal", OleDbType.Boolean).Value = True

            sqlcmdExport.ExecuteNonQuery()

        End If

        sqlstr = "SELECT * "
        sqlstr += "FROM SDayItemTable WHERE SiLinkNo = " & CInt(Me.rlstbSdayCat.SelectedItems(0).Tag)

        sqlCmd = New OleDbCommand(sqlstr, dbCon)
        DR = sqlCmd.ExecuteReader

        Dim i As Integer

        ' The counter i starts at 0 and is raised before each insert, so the first exported item
        ' gets SiNo 1.
        While DR.Read

            i += 1

            sqlstr = " INSERT  INTO  SDayItemTable  VALUES  (SiNo, SiLinkNo, SiTitle, SiByDate, SiMonth, SiDay, SiLunar, SiLunarType, SiWeekNo, SiWeekName, SiHday)"

            sqlcmdExport = New OleDbCommand(sqlstr, dbAcExport)
            sqlcmdExport.Parameters.Add("SiNo", OleDbType.Integer).Value = i
            sqlcmdExport.Parameters.Add("SiLinkNo", OleDbType.Integer).Value = 1
            sqlcmdExport.Parameters.Add("SiTitle", OleDbType.VarWChar, 200).Value = DR("SiTitle")
            sqlcmdExport.Parameters.Add("SiByDate", OleDbType.Boolean).Value = DR("SiByDate")
            sqlcmdExport.Parameters.Add("SiMonth", OleDbType.Integer).Value = DR("SiMonth")
            sqlcmdExport.Parameters.Add("SiDay", OleDbType.Integer).Value = DR("SiDay")
            sqlcmdExport.Parameters.Add("SiLunar", OleDbType.Boolean).Value = DR("SiLunar")
            sqlcmdExport.Parameters.Add("SiLunarType", OleDbType.Integer).Value = DR("SiLunarType")
            sqlcmdExport.Parameters.Add("SiWeekNo", OleDbType.Integer).Value = DR("SiWeekNo")
            sqlcmdExport.Parameters.Add("SiWeekName", OleDbType.Integer).Value = DR("SiWeekName")
            sqlcmdExport.Parameters.Add("SiHday", OleDbType.Boolean).Value = DR("SiHday")

            sqlcmdExport.ExecuteNonQuery()


        End While

        Call CloseDB()

        dbAcExport.Close()
        dbAcExport = Nothing

    End Sub

#End Region

#Region "Link"
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://specialdays.example/?mid=board_5")
    End Sub

#End Region

#Region "Key Event"
    Private Sub ESC_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' The character code of the Escape key equals Keys.Escape (27), so Esc acts like the OK
        ' button.
        If Asc(e.KeyChar) = Keys.Escape Then btnOK_Click(sender, e)
    End Sub
#End Region

    ''' <summary>
    ''' Tooltip text is assigned on each hover by button name. The category and item add buttons
    ''' share one text, and so do the two delete buttons.
    ''' </summary>
    Private Sub ShowButtonToolTip(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.MouseEnter, btnAdd.MouseEnter, btnImport.MouseEnter, btnItemAdd.MouseEnter, btnDel.MouseEnter, btnItemDel.MouseEnter
        Dim b As Button = DirectCast(sender, Button)
        Select Case b.Name
            Case "btnAdd" : tip.SetToolTip(Me.btnAdd, strLng_Menu(30))
            Case "btnDel" : tip.SetToolTip(Me.btnDel, strLng_Menu(32))
            Case "btnItemAdd" : tip.SetToolTip(Me.btnItemAdd, strLng_Menu(30))
            Case "btnItemDel" : tip.SetToolTip(Me.btnItemDel, strLng_Menu(32))
            Case "btnExport" : tip.SetToolTip(Me.btnExport, strLng_Message(11).Replace("%s", strLng_Contact(7)))
            Case "btnImport" : tip.SetToolTip(Me.btnImport, strLng_Message(12).Replace("%s", strLng_Contact(7)))
        End Select
    End Sub

End Class

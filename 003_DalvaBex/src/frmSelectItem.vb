''' <summary>
''' Presents a searchable picker dialog that lists projects, contacts or checklist templates,
''' depending on the mode string passed to the constructor. It hands the chosen record keys back to
''' the caller through the RetunValue event. The mode decides both the control layout set in Load
''' and the query SetList runs. Every refresh goes back through SetList with the trimmed search
''' text: loading, the Find button, Enter in the search box, the include checkbox and a return from
''' the contact popup. OK, Enter in the list and double-click each raise RetunValue before setting
''' DialogResult, so the handler runs while the dialog is still open.
''' </summary>
Public Class frmSelectItem
    ''' <summary>
    ''' Mode key: only "PRJ", "CONT" and "CHLTEMP" are handled. Any other value leaves the controls
    ''' as designed and the list empty.
    ''' </summary>
    Public MyListItem As String

    ''' <summary>
    ''' Value is the selected row's key. In CONT mode it is a comma-terminated list, e.g. contacts 4
    ''' and 9 give "4,9,".
    ''' </summary>
    Event RetunValue(ByVal sender As Object, ByVal Value As String)

    Sub New(ByVal ListItem As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        MyListItem = ListItem
    End Sub

    ''' <summary>
    ''' Focusing on every activation lets the user type a filter at once, and the GotFocus handler
    ''' selects any existing text.
    ''' </summary>
    Private Sub frmSelectItem_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtFind.Focus()
    End Sub

    Private Sub frmSelectItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rlvList.ImageList = frmIcons.img16x16
        btnFind.Text = strLng_Btn(5)
        btnCancel.Text = strLng_Btn(1)
        btnOK.Text = strLng_Btn(3)
        btnAddContact.Text = strLng_Btn(6) & "..."
        chkIncProject.Text = strLng_Project(15)

        ' Each mode decides whether completed projects can be included, whether new contacts can
        ' be added, and whether several rows can be picked.
        Select Case MyListItem
            Case "PRJ"
                chkIncProject.Visible = True
                btnAddContact.Visible = False
                rlvList.MultiSelect = False
                Me.Text = strLng_Menu(33)
            Case "CONT"
                chkIncProject.Visible = False
                btnAddContact.Visible = True
                rlvList.MultiSelect = True
                Me.Text = strLng_Contact(18)
            Case "CHLTEMP"
                chkIncProject.Visible = False
                btnAddContact.Visible = False
                rlvList.MultiSelect = False
                Me.Text = strLng_General(73)
        End Select
        SetList(Trim(txtFind.Text))
    End Sub

    ''' <summary>
    ''' Clears and refills the list for the current mode, tagging each row with its record key. An
    ''' empty filter returns every row; otherwise the filter goes in as a command parameter rather
    ''' than into the SQL text.
    ''' </summary>
    Private Sub SetList(ByVal strFilter As String)
        rlvList.Items.Clear()
        Dim listItem As RicherComponents.Controls.RichListViewNS.RLVItem

        Dim str As String = ""
        Try
            Select Case MyListItem
                Case "PRJ"
                    If strFilter = "" Then
                        str = "SELECT * "
                        str &= "FROM ProjectTable"
                        str &= " ORDER BY PrTitle"
                        sqlCmd = New Data.OleDb.OleDbCommand(str, dbCon)
                    Else
                        str = "SELECT * "
                        str &= "FROM ProjectTable"
                        ' Title and memo are joined before matching, so a filter hits text in
                        ' either field or across the join: title "Alpha" with memo "Beta" matches
                        ' "haBe".
                        str &= " WHERE PrTitle & PrMemo like '%'+?+'%'"
                        str &= " ORDER BY PrTitle"
                        sqlCmd = New Data.OleDb.OleDbCommand(str, dbCon)
                        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFilter
                    End If
                    OpenDB()
                    DR = sqlCmd.ExecuteReader
                    Do While DR.Read
                        ' Completed projects are skipped while reading rather than in the query,
                        ' so the checkbox changes only what is added to the list.
                        If chkIncProject.Checked Then
                            listItem = rlvList.Items.Add(DR("PrTitle"))
                            listItem.SubItems(0).ImageIndex = rlvList.ImageList.Images.IndexOfKey("Project")
                            listItem.Tag = DR("PrNo")
                        Else
                            If DR("PrStatus") <> ProjectStatus.Complete Then
                                listItem = rlvList.Items.Add(DR("PrTitle"))
                                listItem.SubItems(0).ImageIndex = rlvList.ImageList.Images.IndexOfKey("Project")
                                listItem.Tag = DR("PrNo")
                            End If
                        End If
                    Loop
                Case "CONT"
                    ' Repeats the Load setting so the list is multi-select whenever it is filled
                    ' in this mode.
                    rlvList.MultiSelect = True
                    If strFilter = "" Then
                        str = "SELECT * "
                        str &= "FROM ContactTable"
                        str &= " ORDER BY CoShownName"
                        sqlCmd = New Data.OleDb.OleDbCommand(str, dbCon)
                    Else
                        str = "SELECT * "
                        str &= "FROM ContactTable"
                        ' Same joined-field match as for projects, across company, names, memo,
                        ' the three addresses and the nine number columns.
                        str &= " WHERE CoCompany & CoShownName & CoName1 & CoName2 & CoMemo & CoAddHome & CoAddCompany & CoAddOther"
                        str &= " & CoCall1_No & CoCall2_No & CoCall3_No & CoCall4_No & CoCall5_No & CoCall6_No & CoCall7_No & CoCall8_No & CoCall9_No like '%'+?+'%'"
                        str &= " ORDER BY CoShownName"
                        sqlCmd = New Data.OleDb.OleDbCommand(str, dbCon)
                        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFilter
                    End If
                    OpenDB()
                    DR = sqlCmd.ExecuteReader
                    Do While DR.Read
                        listItem = rlvList.Items.Add(DR("CoShownName"))
                        listItem.SubItems(0).ImageIndex = rlvList.ImageList.Images.IndexOfKey("Contact")
                        listItem.Tag = DR("CoNo")
                    Loop
                Case "CHLTEMP"
                    rlvList.MultiSelect = False
                    If strFilter = "" Then
                        str = "SELECT * "
                        str &= "FROM ChkTempTable ORDER BY CtTitle"
                        sqlCmd = New Data.OleDb.OleDbCommand(str, dbCon)
                    Else
                        str = "SELECT * "
                        str &= "FROM ChkTempTable"
                        str &= " WHERE CtTitle like '%'+?+'%'"
                        str &= " ORDER BY CtTitle"
                        sqlCmd = New Data.OleDb.OleDbCommand(str, dbCon)
                        sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFilter
                    End If
                    OpenDB()
                    DR = sqlCmd.ExecuteReader
                    Do While DR.Read
                        listItem = rlvList.Items.Add(DR("CtTitle"))
                        listItem.SubItems(0).ImageIndex = rlvList.ImageList.Images.IndexOfKey("Contact")
                        listItem.Tag = DR("CtNo")
                    Loop
            End Select
        Finally
            ' The Finally block closes the reader and calls CloseDB even when a query or read
            ' throws; the exception still propagates.
            If DR IsNot Nothing Then DR.Close()
            DR = Nothing
            CloseDB()
        End Try
        ' Preselecting the first row lets Enter or OK confirm without a click.
        If rlvList.Items.Count > 0 Then rlvList.Items(0).Selected = True
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        SetList(Trim(txtFind.Text))
    End Sub

    ''' <summary>
    ''' Selecting all text on click or focus means the next typed character replaces the old filter.
    ''' </summary>
    Private Sub txtFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.Click, txtFind.GotFocus
        txtFind.SelectionStart = 0
        txtFind.SelectionLength = Len(txtFind.Text)
    End Sub

    Private Sub txtFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFind.KeyPress
        ' Enter runs the search, then reselects the text so a new search can be typed straight
        ' away.
        If e.KeyChar = Chr(Keys.Return) Then
            btnFind_Click(sender, e)
            txtFind_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Without a selection nothing is raised and the dialog stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If rlvList.SelectedItems.Count > 0 Then
            If MyListItem = "CONT" Then
                Dim strItems As String = ""
                Dim itemC As RicherComponents.Controls.RichListViewNS.RLVItem
                For Each itemC In rlvList.SelectedItems
                    ' Every key is followed by a comma, including the last.
                    strItems &= itemC.Tag.ToString() & ","
                Next
                RaiseEvent RetunValue(Me, strItems)
            Else
                RaiseEvent RetunValue(Me, CType(rlvList.SelectedItems(0).Tag, String))
            End If
            ' Setting DialogResult closes the modal dialog after the RetunValue handlers have run.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnAddContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddContact.Click
        ' The popup reports back through RetunResult, and Using disposes it once ShowDialog
        ' returns.
        Using dlg As New frmPopContact(True)
            AddHandler dlg.RetunResult, AddressOf ReturnProcess
            dlg.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' After an add or edit, the list is reloaded with the current filter, and the row whose key
    ''' equals mContact.CoNo is scrolled into view and selected. If that row is filtered out, the
    ''' first row is selected instead; other process types do nothing.
    ''' </summary>
    Private Sub ReturnProcess(ByVal sender As Object, ByVal ItemTypeNo As String, ByVal ProcessType As String)
        Select Case ProcessType
            Case "ADD_EDIT"
                SetList(Trim(txtFind.Text))
                ' Clearing first stops the row SetList preselected from staying selected alongside
                ' the target in multi-select mode.
                rlvList.SelectedItems.Clear()
                For Each itemC As RicherComponents.Controls.RichListViewNS.RLVItem In rlvList.Items
                    If CType(itemC.Tag, Integer) = mContact.CoNo Then
                        rlvList.EnsureVisible(itemC)
                        itemC.Selected = True
                        rlvList.Focus()
                        Exit Sub
                    End If
                Next
                If rlvList.Items.Count > 0 Then rlvList.Items(0).Selected = True
                rlvList.Focus()
        End Select
    End Sub

    Private Sub rlvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rlvList.DoubleClick
        If rlvList.SelectedItems.Count = 0 Then Exit Sub
        ' Returns the first selected row's key as a single value.
        RaiseEvent RetunValue(Me, CType(rlvList.SelectedItems(0).Tag, String))
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape goes through the Cancel handler, so closing by key and by button behave alike.
    ''' </summary>
    Private Sub ESC_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Asc(e.KeyChar) = Keys.Escape Then btnCancel_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Refilling on toggle shows or hides completed projects at once.
    ''' </summary>
    Private Sub chkIncProject_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIncProject.CheckedChanged
        SetList(Trim(txtFind.Text))
    End Sub

    ''' <summary>
    ''' Enter in the list confirms the same way as OK.
    ''' </summary>
    Private Sub rlvList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rlvList.KeyDown
        If e.KeyCode = Keys.Return Then
            If rlvList.SelectedItems.Count > 0 Then
                btnOK_Click(sender, e)
            End If
        End If
    End Sub
End Class

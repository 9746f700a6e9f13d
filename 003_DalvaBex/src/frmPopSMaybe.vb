''' <summary>
''' A dialog that creates or edits one "SM" memo item held in the shared mSMaybe object. The
''' constructor records whether the item is new, plus an optional starting RTF title and attachment
''' string. Load translates the captions, fills the category list, then either clears the fields for
''' a new item or copies the stored values in. Save writes the fields back through BeforeSave, adds
''' or updates the item, and raises RetunResult with "ADD_EDIT". Delete only raises RetunResult with
''' "DELETE" and leaves the removal to the handler. Process saves the item, then passes its number
''' to MainForm.ctrSMaybe.
''' </summary>
Public Class frmPopSMaybe
    Dim isNewItem As Boolean
    Dim ItemTitle As String
    Dim ItemAttach As String

#Region " Creating Event for returning the value of how to process "
    Public Event RetunResult(ByVal sender As Object, ByVal ItemTypeNo As String, ByVal ProcessType As String)
#End Region

    ''' <summary>
    ''' In new mode, a non-empty MyItemTitle is loaded into the editor as RTF and MyitemAttach goes
    ''' to the attachment list; in edit mode both are ignored.
    ''' </summary>
    Public Sub New(ByVal isNew As Boolean, Optional ByVal MyItemTitle As String = "", Optional ByVal MyitemAttach As String = "None")
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isNewItem = isNew
        ItemTitle = MyItemTitle
        ItemAttach = MyitemAttach
    End Sub

    Private Sub frmPopSMaybe_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focus is set each time the form is activated, so typing goes straight into the memo
        ' editor.
        Uc_RichTextbox1.Focus()
    End Sub
    Private Sub frmPopSMaybe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '' Change Language
        ''-------------------------------------
        Me.Text = strLng_General(12)
        tbMain.TabPages("General").Text = strLng_Action(26)
        tbMain.TabPages("Attach").Text = strLng_Action(23)

        btnSave.Text = strLng_Btn(0)
        btnCancel.Text = strLng_Btn(1)
        btnDelete.Text = strLng_Btn(2)
        btnProcess.Text = strLng_Btn(4) '"Process"

        lblCat.Text = strLng_Action(2) & " :" ' "Category :"
        chkRemind.Text = strLng_General(26)
        ' The number put into each caption matches the shift in Button_Click: Button1 adds 14
        ' days, Buttons 2 to 4 add 1, 3 and 6 months, and Button5 adds one year.
        Button1.Text = strLng_General(27).Replace("%d", "2")
        Button2.Text = strLng_General(28).Replace("%d", "1")
        Button3.Text = strLng_General(28).Replace("%d", "3")
        Button4.Text = strLng_General(28).Replace("%d", "6")
        Button5.Text = strLng_General(29).Replace("%d", "1")
        lblAttach.Text = strLng_Action(23)
        chkPrivate.Text = strLng_Action(13)

        ''Data Setting
        ''-------------------------------------------
        ' Combo Cat Setting
        Call cMyMethod.Setting.SetComboBox(cmbCat, "SM", 2, True)
        dtpDate.CustomFormat = cMyMethod.Setting.GetDateFormat(9)


        If isNewItem Then
            ' A new item has no stored record yet, so Process is hidden and Delete is disabled.
            btnProcess.Visible = False
            SetClear()
            If ItemTitle = "" Then
            Else
                Uc_RichTextbox1.RTF_String = ItemTitle
            End If
            athList.SetDataString = ItemAttach
            btnDelete.Enabled = False
        Else
            btnProcess.Visible = True
            ' Get data from DB
            SetDetails()
        End If
    End Sub
    Private Sub SetClear()
        dtpCreate.Value = Now.Date
        lblHeader.Text = strLng_General(12) & " (" & strLng_Action(0) & ": " & Now.Date.ToShortDateString & ")"
        cmbCat.Text = strLng_CAT_Unfiled
        chkRemind.Checked = False
        chkPrivate.Checked = False

        Uc_RichTextbox1.ClearText()

        athList.ClearList()
    End Sub
    Private Sub SetDetails()
        Dim iSMaybe As cSMaybe = mSMaybe
        '<SetDetails>
        ' Clear first
        SetClear()

        ' SetClear runs first, so the reminder and private boxes start unchecked even when the
        ' stored item has no reminder.
        dtpCreate.Value = iSMaybe.SmCreateDate
        lblHeader.Text = strLng_General(12) & " (" & strLng_Action(0) & ": " & dtpCreate.Value.ToShortDateString & ")"
        cmbCat.Text = cMyMethod.GetData.GetCatNameByCatNo(iSMaybe.SmCat)
        Uc_RichTextbox1.RTF_String = iSMaybe.SmMemoRTF
        chkPrivate.Checked = iSMaybe.SmPrivateChk
        athList.SetDataString = iSMaybe.SmAttachLink

        If iSMaybe.SmRemindChk Then
            ' Checking the box fires chkRemind_CheckedChanged, which sets dtpDate to seven days
            ' ahead. The next line must run after it so the stored reminder date replaces that
            ' default.
            chkRemind.Checked = True
            dtpDate.Value = iSMaybe.SmRemindDate
        End If

        ' This clears only the local alias; mSMaybe keeps the item.
        iSMaybe = Nothing
        '</SetDetails>
    End Sub
    Private Sub BeforeSave()
        Dim iSMaybe As cSMaybe = mSMaybe
        iSMaybe.SmCreateDate = dtpCreate.Value
        ' The category name is turned back into its number within the "SM" categories. The memo is
        ' stored twice, as plain text with line breaks and as RTF.
        iSMaybe.SmCat = cMyMethod.GetData.GetCatNoByCatName("SM", cmbCat.Text)
        iSMaybe.SmMemo = Uc_RichTextbox1.TEXT_StringIncVBCRLF
        iSMaybe.SmMemoRTF = Uc_RichTextbox1.RTF_String

        iSMaybe.SmRemindChk = chkRemind.Checked
        If iSMaybe.SmRemindChk Then
            iSMaybe.SmRemindDate = dtpDate.Value
        Else
            ' With no reminder, the date is reset to Nothing, the default date value.
            iSMaybe.SmRemindDate = Nothing
        End If

        iSMaybe.SmAttachLink = athList.GetDataString
        iSMaybe.SmPrivateChk = chkPrivate.Checked
        iSMaybe = Nothing
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A memo that is blank or only whitespace stops the save and keeps the dialog open.
        If Uc_RichTextbox1.TEXT_String.Trim = "" Then
            Uc_RichTextbox1.Focus()
            Exit Sub
        End If

        Call BeforeSave()
        If isNewItem Then
            mSMaybe.AddData(True)
        Else
            mSMaybe.UpdateData()
        End If

        ' Now, call any handlers
        RaiseEvent RetunResult(Me, "SM" & mSMaybe.SmNo.ToString, "ADD_EDIT")

        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Now, call any handlers
        RaiseEvent RetunResult(Me, "SM" & mSMaybe.SmNo.ToString, "DELETE")

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub chkRemind_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemind.CheckedChanged
        If chkRemind.Checked = True Then
            ' Each time the box is checked, the date resets to one week from now, and the Button1
            ' to Button5 shifts start from that date.
            dtpDate.Value = Now.AddDays(7)
            TableLayoutPanel2.Enabled = True
            dtpDate.Enabled = True
        Else
            TableLayoutPanel2.Enabled = False
            dtpDate.Enabled = False
        End If
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click
        Dim iBtn As Button = CType(sender, Button)
        ' Dispatch uses the control Name, so renaming a button in the designer silently disables
        ' its shift. Shifts add to the current value, so clicking Button2 twice on 1 January gives
        ' 1 March.
        Select Case iBtn.Name
            Case "Button1" : dtpDate.Value = dtpDate.Value.AddDays(14)
            Case "Button2" : dtpDate.Value = dtpDate.Value.AddMonths(1)
            Case "Button3" : dtpDate.Value = dtpDate.Value.AddMonths(3)
            Case "Button4" : dtpDate.Value = dtpDate.Value.AddMonths(6)
            Case "Button5" : dtpDate.Value = dtpDate.Value.AddYears(1)
        End Select
    End Sub

    Private Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        Call BeforeSave()

        mSMaybe.UpdateData()
        Me.Close()
        ' DoEvents lets the close finish before the main form's control takes over processing of
        ' the saved item.
        System.Windows.Forms.Application.DoEvents()
        MainForm.ctrSMaybe.SetSMProcessFromOutside(mSMaybe.SmNo)

    End Sub

    Private Sub ESC_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Escape (character code 27) goes through the same path as the Cancel button.
        If Asc(e.KeyChar) = Keys.Escape Then
            btnCancel_Click(sender, e)
        End If
    End Sub

End Class

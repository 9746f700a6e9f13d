''' <summary>
''' Lets the user create or edit one inbox memo held in the shared mInbox object. On load it either
''' clears the controls or fills them from mInbox. Save writes the controls back into mInbox and
''' calls AddData(True) or UpdateData. Save and Delete both report to the caller through the
''' RetunResult event, passing an "IB"-prefixed item number and a process type, and then close the
''' form; Delete only raises the event. An edit form expects mInbox to already hold the record when
''' it loads.
''' </summary>
Public Class frmPopInbox
    Private isNewItem As Boolean
    Public Event RetunResult(ByVal sender As Object, ByVal ItemTypeNo As String, ByVal ProcessType As String)

    Public Sub New(ByVal isNew As Boolean)
        MyBase.New()
        InitializeComponent()
        ' The flag picks SetClear or SetDetails on load, and AddData or UpdateData on save.
        isNewItem = isNew
    End Sub

    Private Sub frmPopInbox_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Uc_RichTextbox1.Focus()
    End Sub

    Private Sub frmPopInbox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = strLng_General(11) 'Inbox
        tbMain.TabPages("General").Text = strLng_Action(26) 'Memo
        tbMain.TabPages("Attach").Text = strLng_Action(23) 'Attachment

        lblAttach.Text = strLng_Action(23)

        btnSave.Text = strLng_Btn(0)
        btnCancel.Text = strLng_Btn(1)
        btnDelete.Text = strLng_Btn(2)
        chkPrivate.Text = strLng_Action(13) 'Private

        If isNewItem = True Then
            SetClear()
        Else
            SetDetails()
        End If
    End Sub

    Private Sub SetClear()
        dtpCreate.Value = Now.Date
        lblHeader.Text = strLng_General(11) & " (" & strLng_Action(0) & ": " & Now.Date.ToShortDateString & ")"

        Uc_RichTextbox1.ClearText()

        athList.ClearList()
        chkPrivate.Checked = False
    End Sub

    Private Sub SetDetails()
        ' The form is reset to the blank state first, then the header is rebuilt from the stored
        ' collect date instead of today's date.
        SetClear()
        With mInbox
            dtpCreate.Value = .IbCollectDate
            lblHeader.Text = strLng_General(11) & " (" & strLng_Action(0) & ": " & dtpCreate.Value.ToShortDateString & ")"
            Uc_RichTextbox1.RTF_String = .IbMemoRTF
            chkPrivate.Checked = .IbPrivateChk

            athList.SetDataString = .IbAttachLink
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A memo that is empty or only whitespace is not saved; focus goes back to the editor and
        ' the form stays open.
        If Uc_RichTextbox1.TEXT_String.Trim = "" Then
            Uc_RichTextbox1.Focus()
            Exit Sub
        End If

        With mInbox
            .IbMemo = Uc_RichTextbox1.TEXT_StringIncVBCRLF
            .IbMemoRTF = Uc_RichTextbox1.RTF_String
            .IbAttachLink = athList.GetDataString
            .IbPrivateChk = chkPrivate.Checked
            .IbCollectDate = dtpCreate.Value

            If isNewItem = True Then
                .AddData(True)
            Else
                .UpdateData()
            End If

            ' The event is raised after the save call, so the handler sees the IbNo that mInbox
            ' holds afterwards; for example, IbNo 12 is sent as "IB12".
            RaiseEvent RetunResult(Me, "IB" & mInbox.IbNo, "ADD_EDIT")
        End With

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel writes nothing back to mInbox and raises no event.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        RaiseEvent RetunResult(Me, "IB" & mInbox.IbNo, "DELETE")
        Me.Close()
    End Sub

    Private Sub ESC_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Escape is handled exactly like the Cancel button.
        If Asc(e.KeyChar) = Keys.Escape Then 'ESC KEY
            btnCancel_Click(sender, e)
        End If
    End Sub

End Class

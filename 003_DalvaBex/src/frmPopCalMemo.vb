''' <summary>
''' Adds or edits a calendar memo through Program.mCalMemo. For an edit the caller loads the memo
''' into mCalMemo first. ItemType in RetunResult is "CM" plus the memo number; ProcessType is
''' "ADD_EDIT" after a save or "DELETE" when the caller is to delete the memo.
''' </summary>
Public Class frmPopCalMemo
    Private isNewItem As Boolean
    Private ItemText As String

    Public Event RetunResult(ByVal sender As Object, ByVal ItemType As String, ByVal ProcessType As String)

    ''' <summary>
    ''' MyItemText, for a new memo, is RTF text to start from (an inbox or someday/maybe item's
    ''' text when it is processed into a memo); "" starts empty.
    ''' </summary>
    Public Sub New(ByVal isNew As Boolean, Optional ByVal MyItemText As String = "")
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isNewItem = isNew
        ItemText = MyItemText

        Me.Text = strLng_General(13)
        lblDate.Text = strLng_Action(10) & " :"
        lblCat.Text = strLng_Action(2) & " :"
        lblNote.Text = strLng_General(20)
        chkPrivate.Text = strLng_Action(13)

        btnSave.Text = strLng_Btn(0)
        btnCancel.Text = strLng_Btn(1)
        btnDelete.Text = strLng_Btn(2)

        ' Calendar memos share the GE categories with actions and projects.
        cMyMethod.Setting.SetComboBox(cmbCat, "GE", 2, True)

        If isNewItem Then
            SetClear()
            ' As for a new action, the calendars on view give the date.
            Select Case IngDisplay
                Case MyDisplay.Day
                    dtpDate.Value = MainForm.ctrDay.C_Calendar1.CurrentDate
                Case MyDisplay.Week
                    dtpDate.Value = MainForm.ctrWeek.C_Calendar1.CurrentDate
                Case MyDisplay.Month
                    dtpDate.Value = MainForm.ctrMonth.C_CalMonth1.CurrentDate
            End Select
            If ItemText <> "" Then
                Uc_RichTextbox1.RTF_String = ItemText
            End If
            btnDelete.Enabled = False
        Else
            SetDetails()
        End If
    End Sub

    Private Sub frmPopCalMemo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Uc_RichTextbox1.Focus()
    End Sub

    Private Sub SetClear()
        lblHeader.Text = strLng_General(13) & " (" & strLng_Action(0) & ": " & Now.Date.ToShortDateString & ")"
        dtpDate.Value = Now.Date
        cmbCat.Text = strLng_CAT_Unfiled
        Uc_RichTextbox1.ClearText()
        chkPrivate.Checked = False
    End Sub

    ''' <summary>
    ''' Edit mode reads Program.mCalMemo, which the caller has loaded.
    ''' </summary>
    Private Sub SetDetails()
        SetClear()

        With mCalMemo
            lblHeader.Text = strLng_General(13) & " (" & strLng_Action(0) & ": " & .CmCreateDate.ToShortDateString & ")"
            dtpDate.Value = .CmDate
            cmbCat.Text = cMyMethod.GetData.GetCatNameByCatNo(.CmCat)
            Uc_RichTextbox1.RTF_String = .CmMemoRTF
            chkPrivate.Checked = .CmPrivateChk
        End With
    End Sub

    Friend Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' An empty memo is not saved and the window stays open.
        If Uc_RichTextbox1.TEXT_String.Trim = "" Then
            Uc_RichTextbox1.Focus()
            Exit Sub
        End If

        SaveMemo()

        ' The number is read after AddData or UpdateData, e.g. memo 15 gives "CM15".
        RaiseEvent RetunResult(Me, "CM" & mCalMemo.CmNo.ToString, "ADD_EDIT")
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the form into mCalMemo and adds it as a new row or updates its row. A new memo gets
    ''' today as its creation date and no repeat; an edit keeps its creation date and repeat fields.
    ''' </summary>
    Private Sub SaveMemo()
        With mCalMemo
            If isNewItem Then
                .CmCreateDate = Now.Date
                .CmRepChk = False
                .CmRepEndDate = dtpDate.Value.Date
                .CmRepFNo = 0
                .CmRepType = 0
            End If
            ' The memo text gets a line break after its first line, so GetTitle can list it.
            .CmMemo = Uc_RichTextbox1.TEXT_StringIncVBCRLF
            .CmMemoRTF = Uc_RichTextbox1.RTF_String
            .CmCat = cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text)
            .CmDate = dtpDate.Value.Date
            .CmPrivateChk = chkPrivate.Checked
        End With

        If isNewItem Then
            mCalMemo.AddData(True)
        Else
            mCalMemo.UpdateData()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' No event is raised on cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Only reports DELETE; the caller removes the memo.
        RaiseEvent RetunResult(Me, "CM" & mCalMemo.CmNo.ToString, "DELETE")
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

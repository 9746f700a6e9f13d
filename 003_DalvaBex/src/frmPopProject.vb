''' <summary>
''' A dialog for creating or editing one project held in Program.mProject. The constructor records
''' whether the item is new and whether "process mode" is on. Load fills the form from defaults
''' (SetClear) or from Program.mProject (SetDetails). BeforeSave copies the controls back into
''' Program.mProject before it is added or updated. Every exit path raises RetunResult with "PR"
''' plus the project number and an action word, so the caller decides what happens next. In process
''' mode a second pane lists related actions, quick actions can be added to it, and the project is
''' inserted as soon as the form loads.
''' </summary>
Public Class frmPopProject

    ''' <summary>
    ''' True when the form creates a project; it chooses between SetClear and SetDetails on load and
    ''' between AddData and UpdateData on save.
    ''' </summary>
    Private isNewItem As Boolean
    ''' <summary>
    ''' Process mode widens the form to show the related-action pane, inserts the project during
    ''' Load and makes Save update it instead.
    ''' </summary>
    Private isProcessMode As Boolean
    Private ItemTitle As String
    ''' <summary>
    ''' Attachment link string handed to athListPrj for a new item; the default "None" matches the
    ''' "None" written into empty link fields elsewhere in this form.
    ''' </summary>
    Private ItemAttach As String
    ''' <summary>
    ''' Gray placeholder text for the outcome box; text equal to it is treated as no outcome when
    ''' saving.
    ''' </summary>
    Private strOutcomeBas As String = Program.strLng_Project(9)

    ''' <summary>
    ''' Raised with ItemType "PR" &amp; PrNo and ProcessType "ADD_EDIT", "CANCEL" or "DELETE"; the
    ''' form itself writes nothing for cancel or delete.
    ''' </summary>
    Public Event RetunResult(ByVal sender As Object, ByVal ItemType As String, ByVal ProcessType As String)

    Public Sub New(ByVal isNew As Boolean, ByVal isProcess As Boolean, Optional ByVal MyItemTitle As String = "", _
                   Optional ByVal MyitemAttach As String = "None")

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isNewItem = isNew
        isProcessMode = isProcess
        ItemTitle = MyItemTitle
        ItemAttach = MyitemAttach

        ' Width and pane visibility are fixed here once, so the mode cannot change after
        ' construction.
        If isProcessMode = True Then
            Me.Width = 956
            Panel3.Visible = True
            TableLayoutPanel5.Visible = True
            RListview1.Visible = True
        Else
            Me.Width = 639
            Panel3.Visible = False
            TableLayoutPanel5.Visible = False
            RListview1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every activation, putting the caret at the end of the title so typing appends to it.
    ''' </summary>
    Private Sub frmPopProject_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtTitle.Focus()
        txtTitle.SelectionStart = txtTitle.TextLength
    End Sub

    Private Sub frmPopProject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' ** Form Properties
        Me.Text = Program.strLng_General(6)                                     ' 0:Project / 1:Next Action List

        ' ===== ProjectModule Menu ===== '
        btnColDelete.Image = frmIcons.img16x16.Images("Delete")
        btnQuick.Image = frmIcons.img16x16.Images("Add")
        btnQDelete.Image = frmIcons.img16x16.Images("Delete")

        btnColor.Font = New Font("tahoma", 8)

        ' ===== RListView Set =====
        cSetLst.SetColVisiable(RListview1, "0,1,0,1,0,0,0,0,0,0,0,0,0")
        cSetLst.SetText(RListview1)
        cSetLst.ResizeColume(RListview1)

        ' ===== Tab Menu =====
        tbMain.TabPages("General").Text = Program.strLng_Action(26)                   ' 0:General / 1:Note / 2:Attach
        tbMain.TabPages("Note").Text = Program.strLng_General(20)                     ' 0:General / 1:Note / 2:Attach
        tbMain.TabPages("Attach").Text = Program.strLng_Action(23)

        ' ===== Button Menu =====
        btnSave.Text = Program.strLng_Btn(0)
        btnCancel.Text = Program.strLng_Btn(1)
        btnDelete.Text = Program.strLng_Btn(2)
        btnGoToPtj.Text = (Program.strLng_General(6) & "...")                   ' 0:Project / 1:Next Action List

        ' ===== ProjectModule Menu ===== '
        lblAction.Text = Program.strLng_General(5)
        Label1.Text = Program.strLng_Project(14)

        '--------------- Form Data's Lable -------------------------
        lblTitle.Text = Program.strLng_Action(1) & " :"                         ' 0:Next Date   / 1:Description / 2:Category
        lblCat.Text = Program.strLng_Action(2) & " :"                           ' 0:Next Date   / 1:Description / 2:Category
        lblDuring.Text = Program.strLng_Project(0) & " :"                       ' 0:During    / 1:Status   / 2:Color
        lblStatus.Text = Program.strLng_Project(1) & " :"                       ' 0:During    / 1:Status   / 2:Color
        lblColor.Text = Program.strLng_Project(2) & " :"                        ' 0:During    / 1:Status   / 2:Color
        lblProgress.Text = Program.strLng_Project(3) & " :"                     ' 0:Progress  / 1:Outline
        chkAutoCalc.Text = Program.strLng_Project(4)                            ' 0:Auto Calculate
        chkPrivate.Text = Program.strLng_Action(13)
        lblOutcome.Text = Program.strLng_Project(8)                             ' 0:Project Outline  / 1:Project Outline -> Succeful Outcome


        lblNoteHeader.Text = Program.strLng_General(20)                         ' 0:General / 1:Note / 2:Attach
        lblAttachHeader.Text = Program.strLng_Action(23)                        ' 0:General / 1:Note / 2:Attach
        lblAttach.Text = Program.strLng_Action(25)                              ' File Attachment Help (TEXT)

        ' ===== Uc_AttahedListview =====
        athListPrj.ItemText = Program.strLng_Action(23)                         ' Attachment
        athListPrj.PathText = Program.strLng_Action(28)                         ' Location

        ' ===== Setting ComboBox =====
        cMyMethod.Setting.SetComboBox(cmbCat, "GE", 2, True)

        ' ===== Status combo Set =====
        Dim cmbNum As Integer
        ' Status entries are added in order, so combo index n holds status n+1; SetDetails,
        ' BeforeSave and the status handler all rely on this offset.
        Program.IsInitializing = True                                   ' ComboChanged AS Program.IsInitializing
        For cmbNum = 1 To 4
            cmbStatus.Items.Add(Program.strLng_ProjectStatus(cmbNum))   ' 1:InProgress / 2:WaitingFor / 3:OnHold / 4:completed
        Next
        Program.IsInitializing = False                                  ' ComboChanged AS Program.IsInitializing  -- Done!!


        ' ===== Date format Set =====
        dtpStart.CustomFormat = cMyMethod.Setting.GetDateFormat(9)      ' 9:Date
        dtpEnd.CustomFormat = cMyMethod.Setting.GetDateFormat(9)        ' 9:Date


        ' For a new item the fields are reset first, and then the passed title and attachments
        ' override them.
        If isNewItem = True Then
            ' ===== Setting Empty Data =====
            SetClear()

            If ItemTitle <> "" Then
                Uc_RichTextboxMemo.RTF_String = ItemTitle
                ' The title is taken from the plain text of ItemTitle (line breaks included),
                ' which was loaded into the memo box as RTF.
                txtTitle.Text = cMyMethod.GetData.GetTitle(Uc_RichTextboxMemo.TEXT_StringIncVBCRLF)

                ' If the trimmed text still contains a line break, the memo keeps the full text; a
                ' single-line entry becomes only the title and the memo is emptied.
                If Uc_RichTextboxMemo.TEXT_StringIncVBCRLF.Trim.Contains(vbCrLf) = True Then
                Else
                    Uc_RichTextboxMemo.ClearText()
                End If

            End If

            athListPrj.SetDataString = ItemAttach

            btnDelete.Enabled = False
            ' The new project starts in the category currently selected in the main window's
            ' active view; for a view not listed, the "Unfiled" default from SetClear remains.
            Select Case Program.IngDisplay
                Case Program.MyDisplay.Action
                    cmbCat.Text = MainForm.ctrAction.cmbCat.Text
                Case Program.MyDisplay.Day
                    cmbCat.Text = MainForm.ctrDay.cmbCat.Text
                Case Program.MyDisplay.Month
                    cmbCat.Text = MainForm.ctrMonth.cmbCat.Text
                Case Program.MyDisplay.Project
                    cmbCat.Text = MainForm.ctrProject.cmbCat.Text
                Case Program.MyDisplay.Week
                    cmbCat.Text = MainForm.ctrWeek.cmbCat.Text
            End Select

        Else
            ' ===== Setting Data Value =====
            SetDetails()
        End If
        ' Lets pending window messages be processed so the form finishes drawing before the insert
        ' below.
        Application.DoEvents()

        ' In process mode the project is written to the database immediately, so that
        ' btnSave_Click later calls UpdateData for it, and quick actions can link to its PrNo.
        If isProcessMode = True Then
            BeforeSave()
            Program.mProject.AddData(True)
        End If
    End Sub

#Region "Sub/Function for Display/Save Data!!"
    ''' <summary>
    ''' Resets every field to its new-project default; SetDetails calls it first, so any field it
    ''' does not load keeps these values.
    ''' </summary>
    Private Sub SetClear()
        dtpCreate.Value = Now.Date
        lblPrjHeader.Text = Program.strLng_General(6) & " " & "(" & Program.strLng_Action(0) & ": " & Now.Date.ToShortDateString & ")"


        txtTitle.Text = ""
        cmbCat.Text = Program.strLng_CAT_Unfiled
        dtpStart.Value = Now.Date
        ' The end date defaults to one month after the start; AddMonths clamps the day, so a start
        ' of 31 Jan gives 28 or 29 Feb.
        dtpEnd.Value = dtpStart.Value.AddMonths(1)
        ' Setting index 0 fires cmbStatus_SelectedIndexChanged, which sets the status icon for "in
        ' progress".
        cmbStatus.SelectedIndex = 0

        ' The button text is the auto/manual colour marker: text equal to strLng_Project(12) means
        ' the colour follows the status, and BeforeSave then stores -1.
        btnColor.BackColor = Program.pf_PrjProgressColor
        btnColor.Text = Program.strLng_Project(12)                  ' 0:Auto / 1:Setting

        ' ======================================================================================================
        ' Added IsInitializing to solve Auto Calculator Button
        ' ======================================================================================================
        Program.IsInitializing = True
        ' IsInitializing is held True only while these two values are set and must be set back to
        ' False afterwards.
        chkAutoCalc.Checked = True
        ProcessBar1.SetByManual = False
        ProcessBar1.Current = 0.0
        Program.IsInitializing = False

        chkPrivate.Checked = False

        ' Contact
        Uc_ContactListView1.ClearList()

        Uc_RichTextboxMemo.ClearText()
        athListPrj.ClearList()


        ' Shows the placeholder in gray; the Enter and Leave handlers below swap it out and back
        ' in.
        Uc_RichTextboxOutcome.TEXT_String = strOutcomeBas
        Uc_RichTextboxOutcome.uc_ForeColor = System.Drawing.Color.Gray


    End Sub
    ''' <summary>
    ''' Loads Program.mProject into the controls; the caller must have filled Program.mProject with
    ''' the project being edited.
    ''' </summary>
    Private Sub SetDetails()

        SetClear()

        With Program.mProject
            dtpCreate.Value = .PrCreateDate
            lblPrjHeader.Text = Program.strLng_General(6) & " " & "(" & Program.strLng_Action(0) & ": " & dtpCreate.Value.ToShortDateString & ")"


            txtTitle.Text = .PrTitle
            cmbCat.Text = cMyMethod.GetData.GetCatNameByCatNo(.PrCat)
            dtpStart.Value = .PrStartDate
            dtpEnd.Value = .PrEndDate
            ' PrStatus is 1-based and the combo is 0-based, so a stored status of 3 selects index
            ' 2, the third status entry.
            cmbStatus.SelectedIndex = .PrStatus - 1


            ' ===== Load Color =====
            If .PrColor = -1 Then
                Select Case .PrStatus - 1
                    Case 0
                        btnColor.BackColor = Program.pf_PrjProgressColor
                    Case 1
                        btnColor.BackColor = Program.pf_PrjWFColor
                    Case 2
                        btnColor.BackColor = Program.pf_PrjReservedColor
                    Case 3
                        btnColor.BackColor = Program.pf_PrjCompletedColor
                End Select
                btnColor.Text = Program.strLng_Project(12)                  ' 0:Auto / 1:Setting
            Else
                ' A manual colour is restored from the ARGB integer that BeforeSave stored with
                ' ToArgb.
                btnColor.BackColor = Color.FromArgb(.PrColor)
                btnColor.Text = Program.strLng_Project(11)                  ' 0:Auto / 1:Setting
            End If


            ' ===== Load Calculater =====
            ' ======================================================================================================
            ' Added IsInitializing to solve Auto Calculator Button
            ' ======================================================================================================
            Program.IsInitializing = True
            chkAutoCalc.Checked = .PrAutoCalc
            Program.IsInitializing = False

            ' With auto-calculation the bar shows a value computed from the project's data;
            ' otherwise it shows the stored PrProgress and can be set by hand.
            If .PrAutoCalc = True Then
                ProcessBar1.SetByManual = False
                ProcessBar1.Current = cMyMethod.GetData.CalculateProjectProgress(Program.mProject.PrNo)
            Else
                ProcessBar1.SetByManual = True
                ProcessBar1.Current = .PrProgress
            End If


            Uc_ContactListView1.SetDataString = .PrContLink

            chkPrivate.Checked = .PrPrivateChk


            'Memo = RichTextBox
            Uc_RichTextboxMemo.RTF_String = .PrMemoRTF

            ' -----------------------------------------------------------------------------------
            If .PrOutcome = "" Then
                ' An empty saved outcome shows the placeholder again; otherwise the stored RTF is
                ' loaded in black.
                Uc_RichTextboxOutcome.TEXT_String = strOutcomeBas
                Uc_RichTextboxOutcome.uc_ForeColor = System.Drawing.Color.Gray
            Else
                Uc_RichTextboxOutcome.RTF_String = .PrOutcomeRTF
                Uc_RichTextboxOutcome.uc_ForeColor = System.Drawing.Color.Black
            End If
            athListPrj.SetDataString = .PrAttachLink
        End With
    End Sub

#End Region

    '=======================================================================================================
    ' User Handler
    Private Sub chkAutoCalc_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoCalc.CheckedChanged
        ' Turning auto off reloads the project's stored progress from the database rather than
        ' keeping the value the bar currently shows.
        If chkAutoCalc.Checked = True Then
            ProcessBar1.SetByManual = False
            ProcessBar1.Current = cMyMethod.GetData.CalculateProjectProgress(Program.mProject.PrNo)
        Else
            ProcessBar1.SetByManual = True
            ProcessBar1.Current = cMyMethod.GetData.GetPrjProgressValueByPrjNo(Program.mProject.PrNo)
        End If
    End Sub

    ''' <summary>
    ''' BeforeSave must run first because both save paths write whatever is in Program.mProject.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        BeforeSave()

        ' Outside process mode the record is inserted or updated here, according to isNewItem.
        If isProcessMode = False Then
            If isNewItem = True Then
                'UI Save Data into Data Base ; Called Action data 
                Program.mProject.AddData(True)
            ElseIf isNewItem = False Then
                Program.mProject.UpdateData()
            End If
        Else
            'UI Save Data into Data Base ; Called Action data 
            Program.mProject.UpdateData()

            ' Every action listed in the pane is moved to the project's category, so related
            ' actions follow a change of category.
            For Each itmPrj As RicherComponents.Controls.RichListViewNS.RLVItem In RListview1.Items
                Dim strSQL As String
                strSQL = "UPDATE ActionTable Set NaCat = ? Where NaNo = ?"
                Program.sqlCmd = New OleDb.OleDbCommand(strSQL, Program.dbCon)
                ' OleDb binds "?" placeholders by position, so NaCat must be added before NaNo;
                ' the parameter names are not used for matching.
                Program.sqlCmd.Parameters.AddWithValue("@NaCat", Program.mProject.PrCat)
                ' The row key is "NA" followed by the number, and the first two characters are
                ' dropped: "NA57" gives 57. Text without a number after them makes CInt throw.
                Program.sqlCmd.Parameters.AddWithValue("@NaNo", CInt(itmPrj.SubItems(0).Text.Substring(2, itmPrj.SubItems(0).Text.Length - 2)))
                Program.sqlCmd.ExecuteNonQuery()
            Next
        End If

        ' PrNo is read after the save, so for a new project the caller gets the number present
        ' after AddData.
        RaiseEvent RetunResult(Me, "PR" & Program.mProject.PrNo.ToString, "ADD_EDIT")
        Me.DialogResult = DialogResult.OK

        ' DialogResult is set before Close so a caller of ShowDialog sees OK.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Copies every control into Program.mProject; it does not write to the database itself.
    ''' </summary>
    Private Sub BeforeSave()
        With Program.mProject

            .PrTitle = txtTitle.Text.Trim
            .PrCreateDate = dtpCreate.Value
            ' Projects saved from this form never have a parent.
            .PrParent = 0
            ' Converts the 0-based combo index back to the 1-based stored status.
            .PrStatus = cmbStatus.SelectedIndex + 1
            .PrAutoCalc = chkAutoCalc.Checked

            ' The stored progress is 0 whenever auto-calculation is on; only a manual value is
            ' kept.
            If chkAutoCalc.Checked = False Then
                .PrProgress = CInt(ProcessBar1.Current)
            Else
                .PrProgress = 0
            End If
            .PrMemo = Uc_RichTextboxMemo.TEXT_String.Trim
            .PrMemoRTF = Uc_RichTextboxMemo.RTF_String

            ' Outcome text that equals the placeholder is saved as empty, so the gray hint never
            ' reaches the database.
            If Uc_RichTextboxOutcome.TEXT_String.Trim <> strOutcomeBas Then
                .PrOutcome = Uc_RichTextboxOutcome.TEXT_String.Trim
                .PrOutcomeRTF = Uc_RichTextboxOutcome.RTF_String
            Else
                .PrOutcome = ""
                .PrOutcomeRTF = ""
            End If


            ' The category is stored by number, looked up by the displayed name within the "GE"
            ' group used to fill cmbCat.
            .PrCat = cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text)

            .PrStartDate = dtpStart.Value
            .PrEndDate = dtpEnd.Value


            ' The button text decides the stored colour: the auto marker gives -1 and anything
            ' else gives the button's ARGB value.
            If btnColor.Text = Program.strLng_Project(12) Then
                .PrColor = -1
            Else
                .PrColor = btnColor.BackColor.ToArgb
            End If

            .PrContLink = Uc_ContactListView1.GetDataString
            .PrAttachLink = athListPrj.GetDataString
            .PrPrivateChk = chkPrivate.Checked
        End With
    End Sub
    ''' <summary>
    ''' Cancel discards the edits in the form, raises CANCEL and closes without saving.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        RaiseEvent RetunResult(Me, "PR" & Program.mProject.PrNo.ToString, "CANCEL")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Delete only raises the DELETE request and closes; it is disabled for new items in Load.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        RaiseEvent RetunResult(Me, "PR" & Program.mProject.PrNo.ToString, "DELETE")
        Me.Close()

    End Sub
    ''' <summary>
    ''' The dialog opens on the current colour; choosing OK switches the button to manual, so later
    ''' status changes no longer recolour it.
    ''' </summary>
    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        Dim MyColorDialog As New ColorDialog()

        MyColorDialog.Color = btnColor.BackColor

        If MyColorDialog.ShowDialog() = DialogResult.OK Then
            btnColor.BackColor = MyColorDialog.Color
            btnColor.Text = Program.strLng_Project(11)                  ' 0:Auto / 1:Setting
        End If
    End Sub
    ''' <summary>
    ''' The placeholder is cleared on entry so the user types into an empty box in black.
    ''' </summary>
    Private Sub Uc_RichTextboxOutcome_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Uc_RichTextboxOutcome.Enter
        If Uc_RichTextboxOutcome.TEXT_String.Trim = strOutcomeBas Then
            Uc_RichTextboxOutcome.ClearText()
            Uc_RichTextboxOutcome.uc_ForeColor = System.Drawing.Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box empty puts the gray placeholder back.
    ''' </summary>
    Private Sub Uc_RichTextboxOutcome_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Uc_RichTextboxOutcome.Leave
        If Uc_RichTextboxOutcome.TEXT_String.Trim = "" Then
            Uc_RichTextboxOutcome.TEXT_String = strOutcomeBas
            Uc_RichTextboxOutcome.uc_ForeColor = System.Drawing.Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Also fires when SetClear or SetDetails sets SelectedIndex, so the icon and the auto colour
    ''' follow loaded data as well as user choices.
    ''' </summary>
    Private Sub cmbStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStatus.SelectedIndexChanged
        ' In Progress
        ' Waiting For
        ' On Hold
        ' Complete


        Select Case cmbStatus.SelectedIndex + 1
            Case ProjectStatus.Progress
                lblStatusIcon.Image = frmIcons.imgForList.Images("Progress")
            Case ProjectStatus.Waiting
                lblStatusIcon.Image = frmIcons.imgForList.Images("Waiting")
            Case ProjectStatus.Reserved
                lblStatusIcon.Image = frmIcons.imgForList.Images("Stop")
            Case ProjectStatus.Complete
                lblStatusIcon.Image = frmIcons.imgForList.Images("Complete")
        End Select

        ' The colour is changed only while the button carries the auto marker; a manually chosen
        ' colour is kept.
        If btnColor.Text = Program.strLng_Project(12) Then
            Select Case cmbStatus.SelectedIndex + 1
                Case ProjectStatus.Progress
                    btnColor.BackColor = Program.pf_PrjProgressColor
                Case ProjectStatus.Waiting
                    btnColor.BackColor = Program.pf_PrjWFColor
                Case ProjectStatus.Reserved
                    btnColor.BackColor = Program.pf_PrjReservedColor
                Case ProjectStatus.Complete
                    btnColor.BackColor = Program.pf_PrjCompletedColor
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns the colour to automatic and applies the colour for the current status at once.
    ''' </summary>
    Private Sub btnColDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnColDelete.Click
        btnColor.Text = Program.strLng_Project(12)                  ' 0:Auto / 1:Setting
        Select Case cmbStatus.SelectedIndex + 1
            Case ProjectStatus.Progress
                btnColor.BackColor = Program.pf_PrjProgressColor
            Case ProjectStatus.Waiting
                btnColor.BackColor = Program.pf_PrjWFColor
            Case ProjectStatus.Reserved
                btnColor.BackColor = Program.pf_PrjReservedColor
            Case ProjectStatus.Complete
                btnColor.BackColor = Program.pf_PrjCompletedColor
        End Select
    End Sub

    ''' <summary>
    ''' Save is available only when the title has text other than spaces, so a blank title can never
    ''' be saved.
    ''' </summary>
    Private Sub txtTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        If txtTitle.Text.Trim <> "" Then
            btnSave.Enabled = True
        Else
            btnSave.Enabled = False
        End If
    End Sub

    Private Sub RListview1_AfterSelect(ByVal source As Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVItemSelectionEventArgs) Handles RListview1.AfterSelect
        ' The up/down move buttons are re-evaluated each time the selection in the action list
        ' changes.
        C_UpDownButton1.UpdateMoveButtonEnabled()
    End Sub

    ''' <summary>
    ''' Reloads the actions related to the selected row when the list asks for a refresh.
    ''' </summary>
    Private Sub RListview1_RefreshOutliner() Handles RListview1.RefreshOutliner
        cSetItemToList.Action.AddActionsRelatedTo(RListview1, RowSelection.SELECTED, False, 1, True)
    End Sub


    '---------------------------------------------------------------------------------
    ' Private Event  Pop Project event

    Private Sub btnQuick_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuick.Click
        ' Blank or whitespace-only input is ignored.
        If Trim(txtCollect.Text) = "" Then
            Exit Sub
        Else
            With Program.mAction
                .NaTitle = txtCollect.Text.Trim
                .NaPriority = 3
                .NaMemo = ""
                ' The quick action is linked to this project's PrNo and placed in the category
                ' shown on this form; the other fields are fixed defaults.
                .NaPrjLinkNo = Program.mProject.PrNo
                .NaCat = cMyMethod.GetData.GetCatNoByCatName("GE", cmbCat.Text)
                .NaContext = 11
                .NaCompleteChk = False
                .NaCreateDate = Now.Date
                .NaDatedChk = False
                .NaDueDate = Nothing
                .NaTimedChk = False
                .NaStartTime = ""
                .NaEndTime = ""
                .NaAlarmChk = False
                .NaAlarmDate = Nothing
                .NaAlarmTime = ""
                .NaAlarmSound = ""
                .NaContLink = "None"
                .NaWFChk = False
                .NaWFTitle = ""
                .NaWFDate = Nothing
                .NaWFTimeChk = False
                .NaWFTime = ""
                .NaWFCompleteChk = False
                .NaRepChk = False
                .NaAttachLink = "None"
                .NaCheckList = "None"
                .NaPrivateChk = False
                .NaRepChk = False
                .NaRepEndDate = Nothing
                .NaRepFNo = 0
                .NaRepType = 0

            End With
            ' ---=== USER Quick Action Insert to Program.DataBase ======---
            Program.mAction.AddData(True)


            ' NaNo is read after AddData so the list can select the new row by its "NA" key when
            ' it is reloaded below.
            RListview1.SelectedItemTypeNo = "NA" & Program.mAction.NaNo.ToString
            txtCollect.Text = ""

            ' The list is rebuilt and the input is cleared and refocused, so several actions can
            ' be entered in a row.
            cSetItemToList.Action.AddActionsRelatedTo(RListview1, RowSelection.SELECTED, False, 2, True)
            txtCollect.Focus()
        End If
    End Sub
    Private Sub txtCorrect_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCollect.KeyPress
        ' Pressing Enter (character 13) in the quick-action box adds the action, as if btnQuick
        ' were clicked.
        If e.KeyChar = Chr(13) Then
            btnQuick_Click(sender, e)
        End If
    End Sub

    Private Sub ESC_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Escape takes the same path as Cancel, raising CANCEL and closing the form.
        If Asc(e.KeyChar) = Keys.Escape Then
            btnCancel_Click(sender, e)
        End If
    End Sub

    Private Sub btnQDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQDelete.Click
        ' Delecte List from DB
        RListview1.DeleteSelecetdItemInList_DB(True)
    End Sub

End Class

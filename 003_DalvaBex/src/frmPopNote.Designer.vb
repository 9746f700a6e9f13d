<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopNote
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkPrivate = New System.Windows.Forms.CheckBox
        Me.lblAttach = New System.Windows.Forms.Label
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.General = New System.Windows.Forms.TabPage
        Me.dtpCreate = New System.Windows.Forms.DateTimePicker
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblCat = New System.Windows.Forms.Label
        Me.cmbCat = New System.Windows.Forms.ComboBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.lblModify = New System.Windows.Forms.Label
        Me.Uc_RichTextbox1 = New DalvaBex.uc_RichTextbox
        Me.lblHeader = New System.Windows.Forms.Label
        Me.Attach = New System.Windows.Forms.TabPage
        Me.athList = New DalvaBex.uc_AttachedListView
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.tbMain.SuspendLayout()
        Me.General.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Attach.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkPrivate
        '
        Me.chkPrivate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPrivate.AutoSize = True
        Me.chkPrivate.Location = New System.Drawing.Point(589, 409)
        Me.chkPrivate.Name = "chkPrivate"
        Me.chkPrivate.Size = New System.Drawing.Size(62, 16)
        Me.chkPrivate.TabIndex = 1
        Me.chkPrivate.Text = "Private"
        Me.chkPrivate.UseVisualStyleBackColor = True
        '
        'lblAttach
        '
        Me.lblAttach.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblAttach.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAttach.Location = New System.Drawing.Point(3, 3)
        Me.lblAttach.Name = "lblAttach"
        Me.lblAttach.Size = New System.Drawing.Size(536, 22)
        Me.lblAttach.TabIndex = 22
        Me.lblAttach.Text = "Attachment"
        Me.lblAttach.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbMain
        '
        Me.tbMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbMain.Controls.Add(Me.General)
        Me.tbMain.Controls.Add(Me.Attach)
        Me.tbMain.Location = New System.Drawing.Point(12, 3)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(550, 433)
        Me.tbMain.TabIndex = 0
        '
        'General
        '
        Me.General.Controls.Add(Me.dtpCreate)
        Me.General.Controls.Add(Me.TableLayoutPanel1)
        Me.General.Controls.Add(Me.lblHeader)
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(542, 407)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'dtpCreate
        '
        Me.dtpCreate.CustomFormat = "yyyy-MM-dd dddd"
        Me.dtpCreate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCreate.Location = New System.Drawing.Point(414, 4)
        Me.dtpCreate.Name = "dtpCreate"
        Me.dtpCreate.Size = New System.Drawing.Size(122, 21)
        Me.dtpCreate.TabIndex = 1
        Me.dtpCreate.Value = New Date(2009, 2, 19, 0, 0, 0, 0)
        Me.dtpCreate.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblCat, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCat, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNote, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblModify, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Uc_RichTextbox1, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 30)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(534, 372)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(3, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(64, 25)
        Me.lblCat.TabIndex = 3
        Me.lblCat.Text = "Category :"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbCat
        '
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(70, 0)
        Me.cmbCat.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(132, 20)
        Me.cmbCat.TabIndex = 0
        '
        'lblNote
        '
        Me.lblNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNote.AutoSize = True
        Me.lblNote.Location = New System.Drawing.Point(3, 25)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(64, 12)
        Me.lblNote.TabIndex = 4
        Me.lblNote.Text = "Note :"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblModify
        '
        Me.lblModify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblModify.AutoSize = True
        Me.lblModify.ForeColor = System.Drawing.Color.DimGray
        Me.lblModify.Location = New System.Drawing.Point(73, 350)
        Me.lblModify.Name = "lblModify"
        Me.lblModify.Size = New System.Drawing.Size(222, 22)
        Me.lblModify.TabIndex = 2
        Me.lblModify.Text = "Last Modified Date : 2009-04-07 월요일"
        Me.lblModify.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Uc_RichTextbox1
        '
        Me.Uc_RichTextbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_RichTextbox1.Editable = True
        Me.Uc_RichTextbox1.Location = New System.Drawing.Point(73, 28)
        Me.Uc_RichTextbox1.Name = "Uc_RichTextbox1"
        Me.Uc_RichTextbox1.RTF_String = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fchars" & _
            "et129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fi-150\li150\lang1042\f0\f" & _
            "s18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Uc_RichTextbox1.Size = New System.Drawing.Size(458, 319)
        Me.Uc_RichTextbox1.TabIndex = 5
        Me.Uc_RichTextbox1.TEXT_String = ""
        '
        'lblHeader
        '
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHeader.Location = New System.Drawing.Point(3, 3)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 22)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Reference Note (Crreated: 2008-12-15)"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Attach
        '
        Me.Attach.Controls.Add(Me.athList)
        Me.Attach.Controls.Add(Me.lblAttach)
        Me.Attach.Location = New System.Drawing.Point(4, 22)
        Me.Attach.Name = "Attach"
        Me.Attach.Padding = New System.Windows.Forms.Padding(3)
        Me.Attach.Size = New System.Drawing.Size(542, 407)
        Me.Attach.TabIndex = 3
        Me.Attach.Text = "Attach"
        Me.Attach.UseVisualStyleBackColor = True
        '
        'athList
        '
        Me.athList.ItemText = ""
        Me.athList.Location = New System.Drawing.Point(6, 30)
        Me.athList.Name = "athList"
        Me.athList.PathText = ""
        Me.athList.ShowButton = True
        Me.athList.ShowListHeader = True
        Me.athList.Size = New System.Drawing.Size(530, 371)
        Me.athList.TabIndex = 23
        Me.athList.Tag = ""
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(568, 96)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 30)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(568, 59)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(568, 24)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 30)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmPopNote
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(680, 439)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkPrivate)
        Me.Controls.Add(Me.tbMain)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "frmPopNote"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " "
        Me.tbMain.ResumeLayout(False)
        Me.General.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Attach.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkPrivate As System.Windows.Forms.CheckBox
    Friend WithEvents lblAttach As System.Windows.Forms.Label
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents Attach As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents athList As DalvaBex.uc_AttachedListView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblModify As System.Windows.Forms.Label
    Friend WithEvents dtpCreate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Uc_RichTextbox1 As DalvaBex.uc_RichTextbox
End Class

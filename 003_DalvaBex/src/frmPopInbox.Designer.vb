<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopInbox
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
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.General = New System.Windows.Forms.TabPage
        Me.Uc_RichTextbox1 = New DalvaBex.uc_RichTextbox
        Me.dtpCreate = New System.Windows.Forms.DateTimePicker
        Me.lblHeader = New System.Windows.Forms.Label
        Me.Attach = New System.Windows.Forms.TabPage
        Me.lblAttach = New System.Windows.Forms.Label
        Me.athList = New DalvaBex.uc_AttachedListView
        Me.chkPrivate = New System.Windows.Forms.CheckBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.tbMain.SuspendLayout()
        Me.General.SuspendLayout()
        Me.Attach.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.General)
        Me.tbMain.Controls.Add(Me.Attach)
        Me.tbMain.Location = New System.Drawing.Point(12, 5)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(552, 400)
        Me.tbMain.TabIndex = 0
        '
        'General
        '
        Me.General.Controls.Add(Me.Uc_RichTextbox1)
        Me.General.Controls.Add(Me.dtpCreate)
        Me.General.Controls.Add(Me.lblHeader)
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(544, 374)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'Uc_RichTextbox1
        '
        Me.Uc_RichTextbox1.Editable = True
        Me.Uc_RichTextbox1.Location = New System.Drawing.Point(3, 27)
        Me.Uc_RichTextbox1.Name = "Uc_RichTextbox1"
        Me.Uc_RichTextbox1.RTF_String = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset" & _
            "129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fi-150\li150" & _
            "\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Uc_RichTextbox1.Size = New System.Drawing.Size(538, 345)
        Me.Uc_RichTextbox1.TabIndex = 38
        Me.Uc_RichTextbox1.TEXT_String = ""
        '
        'dtpCreate
        '
        Me.dtpCreate.CustomFormat = "yyyy-MM-dd dddd"
        Me.dtpCreate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCreate.Location = New System.Drawing.Point(416, 4)
        Me.dtpCreate.Name = "dtpCreate"
        Me.dtpCreate.Size = New System.Drawing.Size(122, 21)
        Me.dtpCreate.TabIndex = 37
        Me.dtpCreate.Value = New Date(2009, 2, 19, 0, 0, 0, 0)
        Me.dtpCreate.Visible = False
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Location = New System.Drawing.Point(3, 3)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(538, 22)
        Me.lblHeader.TabIndex = 8
        Me.lblHeader.Text = "Inbox (Corrected: 2008-11-12)"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Attach
        '
        Me.Attach.Controls.Add(Me.lblAttach)
        Me.Attach.Controls.Add(Me.athList)
        Me.Attach.Location = New System.Drawing.Point(4, 22)
        Me.Attach.Name = "Attach"
        Me.Attach.Padding = New System.Windows.Forms.Padding(3)
        Me.Attach.Size = New System.Drawing.Size(544, 374)
        Me.Attach.TabIndex = 1
        Me.Attach.Text = "TabPage1"
        Me.Attach.UseVisualStyleBackColor = True
        '
        'lblAttach
        '
        Me.lblAttach.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblAttach.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAttach.Location = New System.Drawing.Point(3, 3)
        Me.lblAttach.Name = "lblAttach"
        Me.lblAttach.Size = New System.Drawing.Size(538, 25)
        Me.lblAttach.TabIndex = 23
        Me.lblAttach.Text = "Attachment"
        Me.lblAttach.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'athList
        '
        Me.athList.ItemText = ""
        Me.athList.Location = New System.Drawing.Point(5, 31)
        Me.athList.Name = "athList"
        Me.athList.PathText = ""
        Me.athList.ShowButton = True
        Me.athList.ShowListHeader = True
        Me.athList.Size = New System.Drawing.Size(538, 338)
        Me.athList.TabIndex = 20
        Me.athList.Tag = ""
        '
        'chkPrivate
        '
        Me.chkPrivate.AutoSize = True
        Me.chkPrivate.Location = New System.Drawing.Point(570, 382)
        Me.chkPrivate.Name = "chkPrivate"
        Me.chkPrivate.Size = New System.Drawing.Size(62, 16)
        Me.chkPrivate.TabIndex = 1
        Me.chkPrivate.Text = "Private"
        Me.chkPrivate.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(570, 95)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 30)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(570, 58)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(570, 23)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 30)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmPopInbox
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(682, 408)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkPrivate)
        Me.Controls.Add(Me.tbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopInbox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmInbox"
        Me.tbMain.ResumeLayout(False)
        Me.General.ResumeLayout(False)
        Me.Attach.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents chkPrivate As System.Windows.Forms.CheckBox
    Friend WithEvents athList As uc_AttachedListView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents dtpCreate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Attach As System.Windows.Forms.TabPage
    Friend WithEvents lblAttach As System.Windows.Forms.Label
    Friend WithEvents Uc_RichTextbox1 As DalvaBex.uc_RichTextbox
End Class

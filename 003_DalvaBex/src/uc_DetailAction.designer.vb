<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_DetailAction
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_DetailAction))
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.Action = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblCatText = New System.Windows.Forms.Label
        Me.lblContextText = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblStatusText = New System.Windows.Forms.Label
        Me.lblDueText = New System.Windows.Forms.Label
        Me.lblTimeText = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblDue = New System.Windows.Forms.Label
        Me.lblContext = New System.Windows.Forms.Label
        Me.lblProjectText = New System.Windows.Forms.Label
        Me.lblCat = New System.Windows.Forms.Label
        Me.Uc_ContactListView1 = New uc_ContactListView
        Me.lblContactText = New System.Windows.Forms.Label
        Me.llblProject = New System.Windows.Forms.LinkLabel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Memo = New System.Windows.Forms.TabPage
        Me.ChkList = New System.Windows.Forms.TabPage
        Me.Uc_ChkList = New uc_CheckList
        Me.Attach = New System.Windows.Forms.TabPage
        Me.Uc_AttachedListView1 = New uc_AttachedListView
        Me.lblPrivateIcon = New System.Windows.Forms.Label
        Me.lblRepeatIcon = New System.Windows.Forms.Label
        Me.lblAlarmIcon = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Uc_RichTextbox1 = New uc_RichTextbox
        Me.tbMain.SuspendLayout()
        Me.Action.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Memo.SuspendLayout()
        Me.ChkList.SuspendLayout()
        Me.Attach.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.Action)
        Me.tbMain.Controls.Add(Me.Memo)
        Me.tbMain.Controls.Add(Me.ChkList)
        Me.tbMain.Controls.Add(Me.Attach)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.ItemSize = New System.Drawing.Size(40, 19)
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(341, 321)
        Me.tbMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tbMain.TabIndex = 1
        '
        'Action
        '
        Me.Action.Controls.Add(Me.TableLayoutPanel1)
        Me.Action.Controls.Add(Me.lblTitle)
        Me.Action.Location = New System.Drawing.Point(4, 23)
        Me.Action.Name = "Action"
        Me.Action.Padding = New System.Windows.Forms.Padding(3)
        Me.Action.Size = New System.Drawing.Size(333, 294)
        Me.Action.TabIndex = 0
        Me.Action.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblCatText, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblContextText, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblStatus, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblStatusText, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDueText, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTimeText, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTime, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDue, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblContext, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProjectText, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCat, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Uc_ContactListView1, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblContactText, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.llblProject, 1, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 32)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(321, 257)
        Me.TableLayoutPanel1.TabIndex = 77
        '
        'lblCatText
        '
        Me.lblCatText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCatText.AutoSize = True
        Me.lblCatText.Location = New System.Drawing.Point(3, 0)
        Me.lblCatText.Name = "lblCatText"
        Me.lblCatText.Size = New System.Drawing.Size(64, 12)
        Me.lblCatText.TabIndex = 57
        Me.lblCatText.Text = "Category :"
        Me.lblCatText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContextText
        '
        Me.lblContextText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblContextText.AutoSize = True
        Me.lblContextText.Location = New System.Drawing.Point(3, 23)
        Me.lblContextText.Name = "lblContextText"
        Me.lblContextText.Size = New System.Drawing.Size(64, 12)
        Me.lblContextText.TabIndex = 58
        Me.lblContextText.Text = "Context :"
        Me.lblContextText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(73, 115)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(245, 12)
        Me.lblStatus.TabIndex = 64
        Me.lblStatus.Text = "In Progress"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatusText
        '
        Me.lblStatusText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusText.AutoSize = True
        Me.lblStatusText.Location = New System.Drawing.Point(3, 115)
        Me.lblStatusText.Name = "lblStatusText"
        Me.lblStatusText.Size = New System.Drawing.Size(64, 12)
        Me.lblStatusText.TabIndex = 70
        Me.lblStatusText.Text = "Status :"
        Me.lblStatusText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDueText
        '
        Me.lblDueText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDueText.AutoSize = True
        Me.lblDueText.Location = New System.Drawing.Point(3, 46)
        Me.lblDueText.Name = "lblDueText"
        Me.lblDueText.Size = New System.Drawing.Size(64, 12)
        Me.lblDueText.TabIndex = 59
        Me.lblDueText.Text = "DueDate :"
        Me.lblDueText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTimeText
        '
        Me.lblTimeText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeText.AutoSize = True
        Me.lblTimeText.Location = New System.Drawing.Point(3, 69)
        Me.lblTimeText.Name = "lblTimeText"
        Me.lblTimeText.Size = New System.Drawing.Size(64, 12)
        Me.lblTimeText.TabIndex = 60
        Me.lblTimeText.Text = "Time :"
        Me.lblTimeText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTime
        '
        Me.lblTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTime.AutoSize = True
        Me.lblTime.Location = New System.Drawing.Point(73, 69)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(245, 12)
        Me.lblTime.TabIndex = 65
        Me.lblTime.Text = "08:00 AM ~ 10:00 PM"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDue
        '
        Me.lblDue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDue.AutoSize = True
        Me.lblDue.Location = New System.Drawing.Point(73, 46)
        Me.lblDue.Name = "lblDue"
        Me.lblDue.Size = New System.Drawing.Size(245, 12)
        Me.lblDue.TabIndex = 66
        Me.lblDue.Text = "2009-05-20"
        Me.lblDue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContext
        '
        Me.lblContext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblContext.AutoSize = True
        Me.lblContext.Location = New System.Drawing.Point(73, 23)
        Me.lblContext.Name = "lblContext"
        Me.lblContext.Size = New System.Drawing.Size(245, 12)
        Me.lblContext.TabIndex = 67
        Me.lblContext.Text = "@Office"
        Me.lblContext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProjectText
        '
        Me.lblProjectText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProjectText.AutoSize = True
        Me.lblProjectText.Location = New System.Drawing.Point(3, 92)
        Me.lblProjectText.Name = "lblProjectText"
        Me.lblProjectText.Size = New System.Drawing.Size(64, 12)
        Me.lblProjectText.TabIndex = 61
        Me.lblProjectText.Text = "Project :"
        Me.lblProjectText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(73, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(245, 12)
        Me.lblCat.TabIndex = 63
        Me.lblCat.Text = "Business"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Uc_ContactListView1
        '
        Me.Uc_ContactListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_ContactListView1.Location = New System.Drawing.Point(70, 143)
        Me.Uc_ContactListView1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Uc_ContactListView1.Name = "Uc_ContactListView1"
        Me.Uc_ContactListView1.ShowButton = False
        Me.Uc_ContactListView1.Size = New System.Drawing.Size(251, 114)
        Me.Uc_ContactListView1.TabIndex = 75
        '
        'lblContactText
        '
        Me.lblContactText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblContactText.AutoSize = True
        Me.lblContactText.Location = New System.Drawing.Point(3, 146)
        Me.lblContactText.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        Me.lblContactText.Name = "lblContactText"
        Me.lblContactText.Size = New System.Drawing.Size(64, 12)
        Me.lblContactText.TabIndex = 72
        Me.lblContactText.Text = "Contact :"
        Me.lblContactText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'llblProject
        '
        Me.llblProject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llblProject.AutoSize = True
        Me.llblProject.Location = New System.Drawing.Point(73, 92)
        Me.llblProject.Name = "llblProject"
        Me.llblProject.Size = New System.Drawing.Size(245, 12)
        Me.llblProject.TabIndex = 76
        Me.llblProject.TabStop = True
        Me.llblProject.Text = "LinkLabel1"
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitle.Location = New System.Drawing.Point(3, 7)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(324, 19)
        Me.lblTitle.TabIndex = 56
        Me.lblTitle.Text = "NextAction Item"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Memo
        '
        Me.Memo.Controls.Add(Me.Uc_RichTextbox1)
        Me.Memo.Location = New System.Drawing.Point(4, 23)
        Me.Memo.Name = "Memo"
        Me.Memo.Padding = New System.Windows.Forms.Padding(3)
        Me.Memo.Size = New System.Drawing.Size(333, 294)
        Me.Memo.TabIndex = 3
        Me.Memo.UseVisualStyleBackColor = True
        '
        'ChkList
        '
        Me.ChkList.Controls.Add(Me.Uc_ChkList)
        Me.ChkList.Location = New System.Drawing.Point(4, 23)
        Me.ChkList.Name = "ChkList"
        Me.ChkList.Padding = New System.Windows.Forms.Padding(3)
        Me.ChkList.Size = New System.Drawing.Size(333, 294)
        Me.ChkList.TabIndex = 2
        Me.ChkList.UseVisualStyleBackColor = True
        '
        'Uc_ChkList
        '
        Me.Uc_ChkList.DirectSave = True
        Me.Uc_ChkList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_ChkList.Location = New System.Drawing.Point(3, 3)
        Me.Uc_ChkList.Name = "Uc_ChkList"
        Me.Uc_ChkList.NaNo = 0
        Me.Uc_ChkList.ShowInputArea = False
        Me.Uc_ChkList.Size = New System.Drawing.Size(327, 288)
        Me.Uc_ChkList.TabIndex = 0
        '
        'Attach
        '
        Me.Attach.Controls.Add(Me.Uc_AttachedListView1)
        Me.Attach.Location = New System.Drawing.Point(4, 23)
        Me.Attach.Name = "Attach"
        Me.Attach.Padding = New System.Windows.Forms.Padding(3)
        Me.Attach.Size = New System.Drawing.Size(333, 294)
        Me.Attach.TabIndex = 1
        Me.Attach.UseVisualStyleBackColor = True
        '
        'Uc_AttachedListView1
        '
        Me.Uc_AttachedListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_AttachedListView1.ItemText = "Item"
        Me.Uc_AttachedListView1.Location = New System.Drawing.Point(3, 3)
        Me.Uc_AttachedListView1.Name = "Uc_AttachedListView1"
        Me.Uc_AttachedListView1.PathText = "Path"
        Me.Uc_AttachedListView1.ShowButton = False
        Me.Uc_AttachedListView1.ShowListHeader = True
        Me.Uc_AttachedListView1.Size = New System.Drawing.Size(327, 288)
        Me.Uc_AttachedListView1.TabIndex = 0
        Me.Uc_AttachedListView1.Tag = ""
        '
        'lblPrivateIcon
        '
        Me.lblPrivateIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrivateIcon.Image = CType(resources.GetObject("lblPrivateIcon.Image"), System.Drawing.Image)
        Me.lblPrivateIcon.Location = New System.Drawing.Point(44, 2)
        Me.lblPrivateIcon.Name = "lblPrivateIcon"
        Me.lblPrivateIcon.Size = New System.Drawing.Size(18, 15)
        Me.lblPrivateIcon.TabIndex = 73
        Me.lblPrivateIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRepeatIcon
        '
        Me.lblRepeatIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRepeatIcon.Image = CType(resources.GetObject("lblRepeatIcon.Image"), System.Drawing.Image)
        Me.lblRepeatIcon.Location = New System.Drawing.Point(4, 2)
        Me.lblRepeatIcon.Name = "lblRepeatIcon"
        Me.lblRepeatIcon.Size = New System.Drawing.Size(18, 15)
        Me.lblRepeatIcon.TabIndex = 68
        Me.lblRepeatIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmIcon
        '
        Me.lblAlarmIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAlarmIcon.Image = CType(resources.GetObject("lblAlarmIcon.Image"), System.Drawing.Image)
        Me.lblAlarmIcon.Location = New System.Drawing.Point(24, 2)
        Me.lblAlarmIcon.Name = "lblAlarmIcon"
        Me.lblAlarmIcon.Size = New System.Drawing.Size(18, 15)
        Me.lblAlarmIcon.TabIndex = 62
        Me.lblAlarmIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.lblPrivateIcon)
        Me.Panel1.Controls.Add(Me.lblRepeatIcon)
        Me.Panel1.Controls.Add(Me.lblAlarmIcon)
        Me.Panel1.Location = New System.Drawing.Point(276, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(65, 18)
        Me.Panel1.TabIndex = 76
        '
        'Uc_RichTextbox1
        '
        Me.Uc_RichTextbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_RichTextbox1.Editable = False
        Me.Uc_RichTextbox1.Location = New System.Drawing.Point(3, 3)
        Me.Uc_RichTextbox1.Name = "Uc_RichTextbox1"
        Me.Uc_RichTextbox1.RTF_String = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset1" & _
            "29 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\" & _
            "uc1\pard\fi-150\li150\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Uc_RichTextbox1.Size = New System.Drawing.Size(327, 288)
        Me.Uc_RichTextbox1.TabIndex = 1
        Me.Uc_RichTextbox1.TEXT_String = ""
        '
        'uc_DetailAction
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tbMain)
        Me.Name = "uc_DetailAction"
        Me.Size = New System.Drawing.Size(341, 321)
        Me.tbMain.ResumeLayout(False)
        Me.Action.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Memo.ResumeLayout(False)
        Me.ChkList.ResumeLayout(False)
        Me.Attach.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents Action As System.Windows.Forms.TabPage
    Friend WithEvents lblContactText As System.Windows.Forms.Label
    Friend WithEvents lblPrivateIcon As System.Windows.Forms.Label
    Friend WithEvents lblStatusText As System.Windows.Forms.Label
    Friend WithEvents lblRepeatIcon As System.Windows.Forms.Label
    Friend WithEvents lblContext As System.Windows.Forms.Label
    Friend WithEvents lblDue As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents lblAlarmIcon As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblContextText As System.Windows.Forms.Label
    Friend WithEvents lblCatText As System.Windows.Forms.Label
    Friend WithEvents lblProjectText As System.Windows.Forms.Label
    Friend WithEvents lblDueText As System.Windows.Forms.Label
    Friend WithEvents lblTimeText As System.Windows.Forms.Label
    Friend WithEvents Attach As System.Windows.Forms.TabPage
    Friend WithEvents Uc_ContactListView1 As uc_ContactListView
    Friend WithEvents Uc_AttachedListView1 As uc_AttachedListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ChkList As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Memo As System.Windows.Forms.TabPage
    Friend WithEvents Uc_ChkList As uc_CheckList
    Friend WithEvents llblProject As System.Windows.Forms.LinkLabel
    Friend WithEvents Uc_RichTextbox1 As uc_RichTextbox

End Class

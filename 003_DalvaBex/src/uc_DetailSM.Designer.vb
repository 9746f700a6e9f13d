<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_DetailSM
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblCreateDateText = New System.Windows.Forms.Label
        Me.lblCreateDate = New System.Windows.Forms.Label
        Me.lblCatText = New System.Windows.Forms.Label
        Me.lblCat = New System.Windows.Forms.Label
        Me.lblRemindText = New System.Windows.Forms.Label
        Me.lblRemind = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblPrivateIcon = New System.Windows.Forms.Label
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Uc_AttachedListView1 = New DalvaBex.uc_AttachedListView
        Me.Uc_RichTextbox1 = New DalvaBex.uc_RichTextbox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tbMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblCreateDateText, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCreateDate, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCatText, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCat, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRemindText, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRemind, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(385, 66)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'lblCreateDateText
        '
        Me.lblCreateDateText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCreateDateText.AutoSize = True
        Me.lblCreateDateText.Location = New System.Drawing.Point(3, 0)
        Me.lblCreateDateText.Name = "lblCreateDateText"
        Me.lblCreateDateText.Size = New System.Drawing.Size(94, 22)
        Me.lblCreateDateText.TabIndex = 0
        Me.lblCreateDateText.Text = "Created :"
        Me.lblCreateDateText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCreateDate
        '
        Me.lblCreateDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCreateDate.AutoSize = True
        Me.lblCreateDate.Location = New System.Drawing.Point(103, 0)
        Me.lblCreateDate.Name = "lblCreateDate"
        Me.lblCreateDate.Size = New System.Drawing.Size(65, 22)
        Me.lblCreateDate.TabIndex = 1
        Me.lblCreateDate.Text = "2009-06-20"
        Me.lblCreateDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCatText
        '
        Me.lblCatText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCatText.AutoSize = True
        Me.lblCatText.Location = New System.Drawing.Point(3, 22)
        Me.lblCatText.Name = "lblCatText"
        Me.lblCatText.Size = New System.Drawing.Size(94, 22)
        Me.lblCatText.TabIndex = 2
        Me.lblCatText.Text = "Category :"
        Me.lblCatText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCat
        '
        Me.lblCat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(103, 22)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(45, 22)
        Me.lblCat.TabIndex = 3
        Me.lblCat.Text = "Unfiled"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRemindText
        '
        Me.lblRemindText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRemindText.AutoSize = True
        Me.lblRemindText.Location = New System.Drawing.Point(3, 44)
        Me.lblRemindText.Name = "lblRemindText"
        Me.lblRemindText.Size = New System.Drawing.Size(94, 22)
        Me.lblRemindText.TabIndex = 4
        Me.lblRemindText.Text = "Remind :"
        Me.lblRemindText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRemind
        '
        Me.lblRemind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRemind.AutoSize = True
        Me.lblRemind.Location = New System.Drawing.Point(103, 44)
        Me.lblRemind.Name = "lblRemind"
        Me.lblRemind.Size = New System.Drawing.Size(65, 22)
        Me.lblRemind.TabIndex = 5
        Me.lblRemind.Text = "2009-06-27"
        Me.lblRemind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.lblPrivateIcon)
        Me.Panel1.Location = New System.Drawing.Point(376, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(23, 18)
        Me.Panel1.TabIndex = 77
        '
        'lblPrivateIcon
        '
        Me.lblPrivateIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrivateIcon.Location = New System.Drawing.Point(2, 2)
        Me.lblPrivateIcon.Name = "lblPrivateIcon"
        Me.lblPrivateIcon.Size = New System.Drawing.Size(18, 15)
        Me.lblPrivateIcon.TabIndex = 73
        Me.lblPrivateIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.TabPage1)
        Me.tbMain.Controls.Add(Me.TabPage2)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.ItemSize = New System.Drawing.Size(40, 19)
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(399, 227)
        Me.tbMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tbMain.TabIndex = 78
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Uc_RichTextbox1)
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(391, 200)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Uc_AttachedListView1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(391, 200)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Uc_AttachedListView1
        '
        Me.Uc_AttachedListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_AttachedListView1.ItemText = ""
        Me.Uc_AttachedListView1.Location = New System.Drawing.Point(3, 3)
        Me.Uc_AttachedListView1.Name = "Uc_AttachedListView1"
        Me.Uc_AttachedListView1.PathText = ""
        Me.Uc_AttachedListView1.ShowButton = False
        Me.Uc_AttachedListView1.ShowListHeader = False
        Me.Uc_AttachedListView1.Size = New System.Drawing.Size(385, 194)
        Me.Uc_AttachedListView1.TabIndex = 0
        Me.Uc_AttachedListView1.Tag = ""
        '
        'Uc_RichTextbox1
        '
        Me.Uc_RichTextbox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Uc_RichTextbox1.Editable = False
        Me.Uc_RichTextbox1.Location = New System.Drawing.Point(3, 69)
        Me.Uc_RichTextbox1.Name = "Uc_RichTextbox1"
        Me.Uc_RichTextbox1.Size = New System.Drawing.Size(385, 128)
        Me.Uc_RichTextbox1.TabIndex = 7
        '
        'uc_DetailSM
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tbMain)
        Me.Name = "uc_DetailSM"
        Me.Size = New System.Drawing.Size(399, 227)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.tbMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblPrivateIcon As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCreateDateText As System.Windows.Forms.Label
    Friend WithEvents lblCreateDate As System.Windows.Forms.Label
    Friend WithEvents lblCatText As System.Windows.Forms.Label
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents lblRemindText As System.Windows.Forms.Label
    Friend WithEvents lblRemind As System.Windows.Forms.Label
    Friend WithEvents Uc_AttachedListView1 As DalvaBex.uc_AttachedListView
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Uc_RichTextbox1 As DalvaBex.uc_RichTextbox
End Class

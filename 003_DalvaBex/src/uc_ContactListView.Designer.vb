<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_ContactListView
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
        Me.lvContact = New System.Windows.Forms.ListView()
        Me.Contact = New System.Windows.Forms.ColumnHeader()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lvContact
        '
        Me.lvContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvContact.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Contact})
        Me.lvContact.FullRowSelect = True
        Me.lvContact.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvContact.Location = New System.Drawing.Point(0, 0)
        Me.lvContact.MultiSelect = False
        Me.lvContact.Name = "lvContact"
        Me.lvContact.ShowItemToolTips = True
        Me.lvContact.Size = New System.Drawing.Size(275, 91)
        Me.lvContact.TabIndex = 4
        Me.lvContact.UseCompatibleStateImageBehavior = False
        Me.lvContact.View = System.Windows.Forms.View.Details
        '
        'Contact
        '
        Me.Contact.Text = "Contact"
        Me.Contact.Width = 200
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Location = New System.Drawing.Point(278, 0)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(22, 23)
        Me.btnAdd.TabIndex = 23
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(278, 26)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(22, 23)
        Me.btnDelete.TabIndex = 24
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'uc_ContactListView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.lvContact)
        Me.Name = "uc_ContactListView"
        Me.Size = New System.Drawing.Size(300, 91)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvContact As System.Windows.Forms.ListView
    Friend WithEvents Contact As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button

End Class

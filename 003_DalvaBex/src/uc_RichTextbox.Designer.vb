<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_RichTextbox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_RichTextbox))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Cut_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Copy_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Paste_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Font_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ForeColor_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.BackColor_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Bold_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Italic_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UnderLine_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DelLine_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.RemoveStyle_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Bullet_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Time_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.RPanel1 = New DalvaBex.RPanel()
        Me.rtbxEditer = New System.Windows.Forms.RichTextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.RPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Cut_ToolStripButton, Me.Copy_ToolStripButton, Me.Paste_ToolStripButton, Me.ToolStripSeparator1, Me.Font_ToolStripButton, Me.ForeColor_ToolStripButton, Me.BackColor_ToolStripButton, Me.ToolStripSeparator2, Me.Bold_ToolStripButton, Me.Italic_ToolStripButton, Me.UnderLine_ToolStripButton, Me.DelLine_ToolStripButton, Me.RemoveStyle_ToolStripButton, Me.ToolStripSeparator3, Me.Bullet_ToolStripButton, Me.Time_ToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(544, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Cut_ToolStripButton
        '
        Me.Cut_ToolStripButton.AutoToolTip = False
        Me.Cut_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Cut_ToolStripButton.Image = CType(resources.GetObject("Cut_ToolStripButton.Image"), System.Drawing.Image)
        Me.Cut_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Cut_ToolStripButton.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.Cut_ToolStripButton.Name = "Cut_ToolStripButton"
        Me.Cut_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Cut_ToolStripButton.Text = "ToolStripButton1"
        '
        'Copy_ToolStripButton
        '
        Me.Copy_ToolStripButton.AutoToolTip = False
        Me.Copy_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Copy_ToolStripButton.Image = CType(resources.GetObject("Copy_ToolStripButton.Image"), System.Drawing.Image)
        Me.Copy_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Copy_ToolStripButton.Name = "Copy_ToolStripButton"
        Me.Copy_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Copy_ToolStripButton.Text = "ToolStripButton2"
        '
        'Paste_ToolStripButton
        '
        Me.Paste_ToolStripButton.AutoToolTip = False
        Me.Paste_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Paste_ToolStripButton.Image = CType(resources.GetObject("Paste_ToolStripButton.Image"), System.Drawing.Image)
        Me.Paste_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Paste_ToolStripButton.Name = "Paste_ToolStripButton"
        Me.Paste_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Paste_ToolStripButton.Text = "ToolStripButton3"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Font_ToolStripButton
        '
        Me.Font_ToolStripButton.AutoToolTip = False
        Me.Font_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Font_ToolStripButton.Image = CType(resources.GetObject("Font_ToolStripButton.Image"), System.Drawing.Image)
        Me.Font_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Font_ToolStripButton.Name = "Font_ToolStripButton"
        Me.Font_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Font_ToolStripButton.Text = "ToolStripButton4"
        '
        'ForeColor_ToolStripButton
        '
        Me.ForeColor_ToolStripButton.AutoToolTip = False
        Me.ForeColor_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ForeColor_ToolStripButton.Image = CType(resources.GetObject("ForeColor_ToolStripButton.Image"), System.Drawing.Image)
        Me.ForeColor_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ForeColor_ToolStripButton.Name = "ForeColor_ToolStripButton"
        Me.ForeColor_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ForeColor_ToolStripButton.Text = "ToolStripButton5"
        '
        'BackColor_ToolStripButton
        '
        Me.BackColor_ToolStripButton.AutoToolTip = False
        Me.BackColor_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BackColor_ToolStripButton.Image = CType(resources.GetObject("BackColor_ToolStripButton.Image"), System.Drawing.Image)
        Me.BackColor_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BackColor_ToolStripButton.Name = "BackColor_ToolStripButton"
        Me.BackColor_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.BackColor_ToolStripButton.Text = "ToolStripButton6"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Bold_ToolStripButton
        '
        Me.Bold_ToolStripButton.AutoToolTip = False
        Me.Bold_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Bold_ToolStripButton.Image = CType(resources.GetObject("Bold_ToolStripButton.Image"), System.Drawing.Image)
        Me.Bold_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Bold_ToolStripButton.Name = "Bold_ToolStripButton"
        Me.Bold_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Bold_ToolStripButton.Text = "ToolStripButton7"
        '
        'Italic_ToolStripButton
        '
        Me.Italic_ToolStripButton.AutoToolTip = False
        Me.Italic_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Italic_ToolStripButton.Image = CType(resources.GetObject("Italic_ToolStripButton.Image"), System.Drawing.Image)
        Me.Italic_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Italic_ToolStripButton.Name = "Italic_ToolStripButton"
        Me.Italic_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Italic_ToolStripButton.Text = "ToolStripButton8"
        '
        'UnderLine_ToolStripButton
        '
        Me.UnderLine_ToolStripButton.AutoToolTip = False
        Me.UnderLine_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UnderLine_ToolStripButton.Image = CType(resources.GetObject("UnderLine_ToolStripButton.Image"), System.Drawing.Image)
        Me.UnderLine_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UnderLine_ToolStripButton.Name = "UnderLine_ToolStripButton"
        Me.UnderLine_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.UnderLine_ToolStripButton.Text = "ToolStripButton9"
        '
        'DelLine_ToolStripButton
        '
        Me.DelLine_ToolStripButton.AutoToolTip = False
        Me.DelLine_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DelLine_ToolStripButton.Image = CType(resources.GetObject("DelLine_ToolStripButton.Image"), System.Drawing.Image)
        Me.DelLine_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DelLine_ToolStripButton.Name = "DelLine_ToolStripButton"
        Me.DelLine_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.DelLine_ToolStripButton.Text = "ToolStripButton10"
        '
        'RemoveStyle_ToolStripButton
        '
        Me.RemoveStyle_ToolStripButton.AutoToolTip = False
        Me.RemoveStyle_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RemoveStyle_ToolStripButton.Image = CType(resources.GetObject("RemoveStyle_ToolStripButton.Image"), System.Drawing.Image)
        Me.RemoveStyle_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoveStyle_ToolStripButton.Name = "RemoveStyle_ToolStripButton"
        Me.RemoveStyle_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.RemoveStyle_ToolStripButton.Text = "ToolStripButton11"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'Bullet_ToolStripButton
        '
        Me.Bullet_ToolStripButton.AutoToolTip = False
        Me.Bullet_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Bullet_ToolStripButton.Image = CType(resources.GetObject("Bullet_ToolStripButton.Image"), System.Drawing.Image)
        Me.Bullet_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Bullet_ToolStripButton.Name = "Bullet_ToolStripButton"
        Me.Bullet_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Bullet_ToolStripButton.Text = "ToolStripButton12"
        '
        'Time_ToolStripButton
        '
        Me.Time_ToolStripButton.AutoToolTip = False
        Me.Time_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Time_ToolStripButton.Image = CType(resources.GetObject("Time_ToolStripButton.Image"), System.Drawing.Image)
        Me.Time_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Time_ToolStripButton.Name = "Time_ToolStripButton"
        Me.Time_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Time_ToolStripButton.Text = "ToolStripButton13"
        '
        'RPanel1
        '
        Me.RPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RPanel1.BackColor = System.Drawing.Color.White
        Me.RPanel1.BackColor2 = System.Drawing.Color.White
        Me.RPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RPanel1.BorderSize = 1
        Me.RPanel1.Controls.Add(Me.rtbxEditer)
        Me.RPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RPanel1.Location = New System.Drawing.Point(0, 26)
        Me.RPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.RPanel1.Name = "RPanel1"
        Me.RPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RPanel1.Size = New System.Drawing.Size(544, 271)
        Me.RPanel1.TabIndex = 3
        '
        'rtbxEditer
        '
        Me.rtbxEditer.AcceptsTab = True
        Me.rtbxEditer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbxEditer.BackColor = System.Drawing.Color.White
        Me.rtbxEditer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbxEditer.BulletIndent = 10
        Me.rtbxEditer.HideSelection = False
        Me.rtbxEditer.Location = New System.Drawing.Point(1, 4)
        Me.rtbxEditer.Name = "rtbxEditer"
        Me.rtbxEditer.Size = New System.Drawing.Size(542, 263)
        Me.rtbxEditer.TabIndex = 1
        Me.rtbxEditer.Text = ""
        '
        'uc_RichTextbox
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.RPanel1)
        Me.Name = "uc_RichTextbox"
        Me.Size = New System.Drawing.Size(544, 297)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.RPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RPanel1 As DalvaBex.RPanel
    Friend WithEvents rtbxEditer As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Cut_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Copy_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Paste_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Font_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ForeColor_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents BackColor_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Bold_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Italic_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UnderLine_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DelLine_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RemoveStyle_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Bullet_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Time_ToolStripButton As System.Windows.Forms.ToolStripButton

End Class

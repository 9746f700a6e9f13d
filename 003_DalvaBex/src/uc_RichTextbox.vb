''' <summary>
''' A user control that wraps a RichTextBox with a toolbar for clipboard, font, color, style, bullet
''' and timestamp actions, most of which act on the current selection. The constructor sets the
''' toolbar icons from the shared frmIcons.EditerIcons image list and configures the editor. The
''' properties expose the content as plain text, as RTF, or as a save string with an extra line
''' break after the first non-blank line. Editable switches between read-only and editing modes by
''' showing or hiding the toolbar and resizing the panel to match. Toolbar actions depend on the
''' editor's ForeColor: Time treats gray as placeholder text, and RemoveStyle resets to that color.
''' </summary>
Public Class uc_RichTextbox
    Dim mCurrentDate As Date
    Dim mSelectBorder As Boolean = False
    ''' <summary>
    ''' Backing field for Editable; the toolbar and panel layout are only rearranged when Editable
    ''' is assigned, so until then the designer layout applies.
    ''' </summary>
    Dim mEditable As Boolean = True

    Public Sub New()

        ' Visual Studio 디자이너에 필요합니다.
        InitializeComponent()

        ' Each icon is looked up by its string key in the shared image list, so renaming a key
        ' there changes what these buttons show.
        Cut_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("Cut")
        Copy_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("Copy")
        Paste_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("Paste")
        Font_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("Font")
        ForeColor_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("FontColor")
        BackColor_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("FontBackColor")
        Bold_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("Bold")
        Italic_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("Italic")
        UnderLine_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("UnderLine")
        DelLine_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("MidleLine")
        RemoveStyle_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("RemoveStyle")
        Bullet_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("Bullet")
        Time_ToolStripButton.Image = frmIcons.EditerIcons.Images.Item("Clock")

        ' Only a vertical scrollbar is shown because WordWrap is on, so long lines wrap instead of
        ' needing horizontal scrolling.
        rtbxEditer.ScrollBars = RichTextBoxScrollBars.Vertical
            rtbxEditer.ShowSelectionMargin = True
            rtbxEditer.BulletIndent = 10
            ' SelectionHangingIndent applies to the current selection, which at construction is
            ' the empty start of the document.
            rtbxEditer.SelectionHangingIndent = 10
            rtbxEditer.AcceptsTab = True
            rtbxEditer.DetectUrls = True
            rtbxEditer.ShortcutsEnabled = True
            rtbxEditer.ShowSelectionMargin = True
            rtbxEditer.WordWrap = True
            rtbxEditer.LanguageOption = RichTextBoxLanguageOptions.AutoFontSizeAdjust

    End Sub
    Public Sub ClearText()
        rtbxEditer.Clear()
    End Sub

    ''' <summary>
    ''' Ctrl+V is intercepted so that only plain text is pasted, dropping clipboard formatting and
    ''' images. The key is marked handled even when nothing is inserted, which suppresses the
    ''' default rich paste. Modifiers must equal exactly Control, so Ctrl+Shift+V does not match.
    ''' </summary>
    Private Sub rtbxEditer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbxEditer.KeyDown
        If e.Modifiers = Keys.Control Then
            If e.KeyCode = Keys.V Then
                If Not rtbxEditer.ReadOnly AndAlso Clipboard.ContainsText Then rtbxEditer.SelectedText = Clipboard.GetText
                e.Handled = True
            End If
        End If
    End Sub

#Region "Menu"
    Private Sub Cut_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cut_ToolStripButton.Click
        rtbxEditer.Cut()
    End Sub

    Private Sub Copy_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copy_ToolStripButton.Click
        rtbxEditer.Copy()
    End Sub

    ''' <summary>
    ''' Image content is ignored; otherwise the clipboard text replaces the selection as plain text,
    ''' the same way the Ctrl+V handler pastes.
    ''' </summary>
    Private Sub Paste_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Paste_ToolStripButton.Click
        If Clipboard.ContainsImage() Then
            Exit Sub
        Else
            rtbxEditer.SelectedText = Clipboard.GetText
        End If
    End Sub

    Private Sub Font_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Font_ToolStripButton.Click
        Dim fdlg As New FontDialog
        ' SelectionFont is Nothing when the selection mixes fonts, in which case the dialog opens
        ' with its own default font.
        fdlg.Font = rtbxEditer.SelectionFont

        If fdlg.ShowDialog = DialogResult.OK Then
            rtbxEditer.SelectionFont = fdlg.Font
        End If
    End Sub

    Private Sub ForeColor_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForeColor_ToolStripButton.Click
        Dim cdlg As New ColorDialog
        If cdlg.ShowDialog = DialogResult.OK Then
            rtbxEditer.SelectionColor = cdlg.Color
        End If
    End Sub

    Private Sub BackColor_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackColor_ToolStripButton.Click
        Dim cdlg As New ColorDialog
        If cdlg.ShowDialog = DialogResult.OK Then
            rtbxEditer.SelectionBackColor = cdlg.Color
        End If
    End Sub

    Private Sub Bold_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bold_ToolStripButton.Click
        ' SelectionFont is Nothing for a mixed-font selection, so the toggle is skipped rather
        ' than building a font from nothing.
        If rtbxEditer.SelectionFont Is Nothing Then Exit Sub
        ' FontStyle values are bit flags, and the branch checks the bit first, so subtracting only
        ' clears a set bit and adding only sets a clear one. For example, Bold|Italic is 3;
        ' removing Bold gives 3-1=2 (Italic), and adding Underline (4) to that gives 6.
        If rtbxEditer.SelectionFont.Bold = True Then
            rtbxEditer.SelectionFont = New System.Drawing.Font(rtbxEditer.SelectionFont, rtbxEditer.SelectionFont.Style - System.Drawing.FontStyle.Bold)
        Else
            rtbxEditer.SelectionFont = New System.Drawing.Font(rtbxEditer.SelectionFont, rtbxEditer.SelectionFont.Style + System.Drawing.FontStyle.Bold)
        End If
    End Sub

    Private Sub Italic_ToolstripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Italic_ToolStripButton.Click
        ' Same flag toggle as Bold, applied to the Italic bit.
        If rtbxEditer.SelectionFont Is Nothing Then Exit Sub
        If rtbxEditer.SelectionFont.Italic = True Then
            rtbxEditer.SelectionFont = New System.Drawing.Font(rtbxEditer.SelectionFont, rtbxEditer.SelectionFont.Style - System.Drawing.FontStyle.Italic)
        Else
            rtbxEditer.SelectionFont = New System.Drawing.Font(rtbxEditer.SelectionFont, rtbxEditer.SelectionFont.Style + System.Drawing.FontStyle.Italic)
        End If
    End Sub

    Private Sub UnderLine_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderLine_ToolStripButton.Click
        ' Same flag toggle as Bold, applied to the Underline bit.
        If rtbxEditer.SelectionFont Is Nothing Then Exit Sub
        If rtbxEditer.SelectionFont.Underline = True Then
            rtbxEditer.SelectionFont = New System.Drawing.Font(rtbxEditer.SelectionFont, rtbxEditer.SelectionFont.Style - System.Drawing.FontStyle.Underline)
        Else
            rtbxEditer.SelectionFont = New System.Drawing.Font(rtbxEditer.SelectionFont, rtbxEditer.SelectionFont.Style + System.Drawing.FontStyle.Underline)
        End If
    End Sub

    Private Sub DelLine_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelLine_ToolStripButton.Click
        ' Same flag toggle as Bold, applied to the Strikeout bit.
        If rtbxEditer.SelectionFont Is Nothing Then Exit Sub
        If rtbxEditer.SelectionFont.Strikeout = True Then
            rtbxEditer.SelectionFont = New System.Drawing.Font(rtbxEditer.SelectionFont, rtbxEditer.SelectionFont.Style - System.Drawing.FontStyle.Strikeout)
        Else
            rtbxEditer.SelectionFont = New System.Drawing.Font(rtbxEditer.SelectionFont, rtbxEditer.SelectionFont.Style + System.Drawing.FontStyle.Strikeout)
        End If
    End Sub

    Private Sub Bullet_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bullet_ToolStripButton.Click
        If rtbxEditer.SelectionBullet Then
            rtbxEditer.SelectionBullet = False
        Else
            rtbxEditer.SelectionBullet = True
        End If
        ' Focus goes back to the editor after the toolbar click so the user can keep typing.
        rtbxEditer.Focus()
    End Sub

    Private Sub Time_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Time_ToolStripButton.Click
        ' A gray ForeColor is treated as placeholder text, which is cleared and switched to black
        ' before the first timestamp is added.
        If rtbxEditer.ForeColor = Color.Gray Then
            rtbxEditer.Clear()
            rtbxEditer.ForeColor = Color.Black
        End If
        ' The timestamp is appended at the end of the text, not at the caret, in the current
        ' culture's date format and followed by CRLF.
        rtbxEditer.AppendText(Now.ToString & vbCrLf)
        rtbxEditer.Focus()
    End Sub

    Private Sub RemoveStyle_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveStyle_ToolStripButton.Click
        ' The selection is reset to the editor's base font and colors, which uc_ForeColor can
        ' change.
        rtbxEditer.SelectionFont = rtbxEditer.Font
        rtbxEditer.SelectionColor = rtbxEditer.ForeColor
        rtbxEditer.SelectionBackColor = rtbxEditer.BackColor
    End Sub
#End Region

    Private Sub RTB_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles rtbxEditer.LinkClicked
        ' DetectUrls makes link text clickable, and clicking it passes the text to Process.Start
        ' to open it.
        System.Diagnostics.Process.Start(e.LinkText)
    End Sub
    Private Sub uc_RichTextbox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Focus given to the user control is passed on to the inner editor so the caret lands in
        ' the text.
        rtbxEditer.Focus()
    End Sub

#Region "속성"
    <System.ComponentModel.Description("수정가능 여부 셋팅")> _
    <System.ComponentModel.Category("유저설정")> _
    Public Property Editable() As Boolean
        Get
            Return mEditable
        End Get
        Set(ByVal value As Boolean)
            mEditable = value
            ' The 26-pixel offset leaves room for the toolbar above the panel. The height comes
            ' from the control's current Height, so it is only recalculated when Editable is set
            ' again.
            If mEditable Then
                rtbxEditer.ReadOnly = False
                ToolStrip1.Visible = True
                RPanel1.Left = 0
                RPanel1.Top = 26
                RPanel1.Height = Me.Height - 26
            Else
                rtbxEditer.ReadOnly = True
                ToolStrip1.Visible = False
                RPanel1.Left = 0
                RPanel1.Top = 0
                RPanel1.Height = Me.Height
            End If

        End Set
    End Property

    <System.ComponentModel.Description("첫줄을 vbcrlf로 구분한 저장용 문자열을 반환")> _
    <System.ComponentModel.Category("유저설정")> _
    Public ReadOnly Property TEXT_StringIncVBCRLF() As String
        Get
            ' Finds the first line that is not blank and trims it; if the text is empty or only
            ' whitespace, it is returned unchanged.
            Dim StrFirstLine As String = ""
            Dim val As String = ""
            For i As Integer = 0 To Me.rtbxEditer.Lines.Length - 1
                If Me.rtbxEditer.Lines(i).Trim() <> "" Then
                    StrFirstLine = Me.rtbxEditer.Lines(i).Trim
                    Exit For
                End If
            Next
            If StrFirstLine = "" Then
                Return Me.rtbxEditer.Text
            End If
            ' Only the first occurrence of the trimmed text gets a line break after it; later
            ' places that contain the same words are left as they are. For example, "Call\r\nCall
            ' back" becomes "Call\r\n\r\nCall back".
            val = Me.rtbxEditer.Text.Insert(Me.rtbxEditer.Text.IndexOf(StrFirstLine, StringComparison.Ordinal) + StrFirstLine.Length, vbCrLf)
            Return val
        End Get
    End Property

    <System.ComponentModel.Description("입력되는 텍스트")> _
    <System.ComponentModel.Category("유저설정")> _
    Public Property TEXT_String() As String
        Get
            Return Me.rtbxEditer.Text
        End Get
        Set(ByVal value As String)
            ' Assigning plain text replaces both the contents and any existing formatting.
            Me.rtbxEditer.Text = value
        End Set
    End Property

    <System.ComponentModel.Description("입력되는 텍스트")> _
    <System.ComponentModel.Category("유저설정")> _
    Public Property RTF_String() As String
        Get
            ' Returns the full RTF markup, keeping the fonts, colors and bullets that TEXT_String
            ' drops.
            Return Me.rtbxEditer.Rtf
        End Get
        Set(ByVal value As String)
            Me.rtbxEditer.Rtf = value
        End Set
    End Property

    <System.ComponentModel.Description("기본 폰트컬러를 설정")> _
    <System.ComponentModel.Category("유저설정")> _
    Public WriteOnly Property uc_ForeColor As Color
        Set(ByVal value As Color)
            ' Sets the editor's default text color. Setting it to gray puts Time's placeholder
            ' check into effect, and RemoveStyle resets selections to this color.
            Me.rtbxEditer.ForeColor = value
        End Set
    End Property


#End Region

End Class

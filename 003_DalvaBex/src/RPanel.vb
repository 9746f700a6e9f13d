''' <summary>
''' A panel that paints its background as a gradient from BackColor to BackColor2 in the direction
''' of GradientMode, and a border of BorderSize pixels in BorderColor along its edges. A BorderSize
''' of 0 draws no border. The border lies under the child controls, so a container shows it only
''' where its Padding keeps the children off the edge.
''' </summary>
Public Class RPanel : Inherits Panel

    Private mBackColor2 As Color = SystemColors.Control
    Private mBorderColor As Color = Color.FromArgb(127, 157, 185)
    Private mBorderSize As Integer = 1
    Private mGradientMode As System.Drawing.Drawing2D.LinearGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal

    Public Sub New()
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.Description("The colour the gradient ends with; BackColor is the colour it starts with.")> _
    Public Property BackColor2() As Color
        Get
            Return mBackColor2
        End Get
        Set(ByVal value As Color)
            mBackColor2 = value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.Description("The colour of the border.")> _
    Public Property BorderColor() As Color
        Get
            Return mBorderColor
        End Get
        Set(ByVal value As Color)
            mBorderColor = value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.Description("The width of the border in pixels; 0 draws none.")> _
    Public Property BorderSize() As Integer
        Get
            Return mBorderSize
        End Get
        Set(ByVal value As Integer)
            mBorderSize = value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.Description("The direction of the gradient from BackColor to BackColor2.")> _
    Public Property GradientMode() As System.Drawing.Drawing2D.LinearGradientMode
        Get
            Return mGradientMode
        End Get
        Set(ByVal value As System.Drawing.Drawing2D.LinearGradientMode)
            mGradientMode = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' A gradient brush cannot be made for an empty rectangle, which a collapsed panel has.
        If Me.ClientRectangle.Width = 0 Or Me.ClientRectangle.Height = 0 Then Exit Sub
        Using mBrush As New System.Drawing.Drawing2D.LinearGradientBrush(Me.ClientRectangle, Me.BackColor, mBackColor2, mGradientMode)
            e.Graphics.FillRectangle(mBrush, Me.ClientRectangle)
        End Using
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        ' The border is drawn as BorderSize one-pixel rectangles, each one pixel further inside.
        Using mPen As New Pen(mBorderColor, 1)
            For i As Integer = 0 To mBorderSize - 1
                If Me.ClientSize.Width - 1 - 2 * i <= 0 Or Me.ClientSize.Height - 1 - 2 * i <= 0 Then Exit For
                e.Graphics.DrawRectangle(mPen, i, i, Me.ClientSize.Width - 1 - 2 * i, Me.ClientSize.Height - 1 - 2 * i)
            Next
        End Using
    End Sub

End Class

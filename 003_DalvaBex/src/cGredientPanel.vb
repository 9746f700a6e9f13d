''' <summary>
''' A panel that paints its background as a gradient from BackColor1 to BackColor2 in the
''' direction of Gradient.
''' </summary>
Public Class cGredientPanel : Inherits Panel

    Private mBackColor1 As Color = SystemColors.Control
    Private mBackColor2 As Color = SystemColors.Control
    ''' <summary>
    ''' Vertical runs from BackColor1 at the top edge to BackColor2 at the bottom edge.
    ''' </summary>
    Private mGradient As System.Drawing.Drawing2D.LinearGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical

    Public Sub New()
        ' The four styles make the panel paint its own background in the paint pass,
        ' double-buffered, and repaint all of it on resize so the gradient always spans the
        ' current size.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.Description("The colour the gradient starts with.")> _
    Public Property BackColor1() As Color
        Get
            Return mBackColor1
        End Get
        Set(ByVal value As Color)
            mBackColor1 = value
            ' Each setter invalidates the panel so a change is repainted at once.
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.Description("The colour the gradient ends with.")> _
    Public Property BackColor2() As Color
        Get
            Return mBackColor2
        End Get
        Set(ByVal value As Color)
            mBackColor2 = value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.Description("The direction of the gradient from BackColor1 to BackColor2.")> _
    Public Property Gradient() As System.Drawing.Drawing2D.LinearGradientMode
        Get
            Return mGradient
        End Get
        Set(ByVal value As System.Drawing.Drawing2D.LinearGradientMode)
            mGradient = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' A gradient brush cannot be made for an empty rectangle, which a collapsed panel has.
        If Me.ClientRectangle.Width = 0 Or Me.ClientRectangle.Height = 0 Then Exit Sub
        ' The brush is sized to ClientRectangle, so the gradient covers the whole panel under its
        ' child controls; BackColor is not painted because the base background paint is not
        ' called.
        Using mBrush As New System.Drawing.Drawing2D.LinearGradientBrush(Me.ClientRectangle, mBackColor1, mBackColor2, mGradient)
            e.Graphics.FillRectangle(mBrush, Me.ClientRectangle)
        End Using
    End Sub

End Class

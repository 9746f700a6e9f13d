''' <summary>
''' A self-drawn progress gauge that paints a bordered white box, fills a horizontal gradient from
''' the left in proportion to Current, and draws a text label showing either a percentage or a
''' completed/total count with the percentage. Resize computes the box geometry, and each repaint
''' first clamps Current into Minimum..Maximum before drawing. When SetByManual is on, dragging the
''' mouse changes Current one step per move event. Releasing the button raises ValueChangedByMouse
''' if Current differs from its value at mouse-down. The three mouse handlers share mDown, tempX and
''' mTempCurrent, so MouseDown must come before the moves and MouseUp that rely on them.
''' </summary>
Public Class uc_ProcessBar

    ''' <summary>
    ''' True only between MouseDown and MouseUp; MouseMove adjusts the value only while it is set.
    ''' </summary>
    Private mDown As Boolean
    ''' <summary>
    ''' X of the previous mouse event, so each move is compared with the last position rather than
    ''' the press point.
    ''' </summary>
    Private tempX As Integer

    Public Event ValueChangedByMouse()

    Public Enum MyValueType
        Percent = 0
        Number = 1
    End Enum

    ''' <summary>
    ''' These bounds are applied to mCurrent only at paint time; the fill-width math still treats
    ''' mCurrent as a 0..100 scale whatever these hold.
    ''' </summary>
    Private mMin As Double = 0
    Private mMax As Double = 100
    Private mCurrent As Double
    ''' <summary>
    ''' Geometry of the border rectangle; Resize overwrites all four, so values set through LeftSide
    ''' or TopSide last only until the next resize.
    ''' </summary>
    Private mHeight As Integer = 10
    Private mWidth As Integer = 30
    Private mLeftSide As Integer
    Private mTopSide As Integer
    Private mBorderColor As Color = Color.FromArgb(0, 0, 192)
    Private mBarColor As Color

    Private mSetByManual As Boolean
    Private mValueType As MyValueType

    ''' <summary>
    ''' ValueCompleted and ValueTotal only feed the Number label, and their setters do not
    ''' invalidate, so new values show at the next repaint.
    ''' </summary>
    Private mValueCompleted As Integer
    <System.ComponentModel.Description("현재 게이지 값"), System.ComponentModel.Category("유저설정"), System.ComponentModel.DefaultValue("0")> _
Public Property ValueCompleted() As Integer
        Get
            Return Me.mValueCompleted
        End Get
        Set(ByVal Value As Integer)
            Me.mValueCompleted = Value
        End Set
    End Property

    Private mValueTotal As Integer
    <System.ComponentModel.Description("현재 게이지 값"), System.ComponentModel.Category("유저설정")> Public Property [ValueTotal]() As Integer
        Get
            Return Me.mValueTotal
        End Get
        Set(ByVal Value As Integer)
            Me.mValueTotal = Value
        End Set
    End Property

    <System.ComponentModel.Description("진행율 % 또는 (2/5) 를 표시"), System.ComponentModel.Category("유저설정")> Public Property [ValueType]() As MyValueType
        Get
            Return Me.mValueType
        End Get
        Set(ByVal Value As MyValueType)
            Me.mValueType = Value
            ' Setters that call Invalidate repaint at once; Minimum, Maximum, BorderColor,
            ' ValueCompleted and ValueTotal wait for the next repaint.
            Me.Invalidate()
        End Set
    End Property


    <System.ComponentModel.Description("마우스 드래그로 게이지를 변경할 수 있을지 가부를 결정"), System.ComponentModel.Category("유저설정")> Public Property [SetByManual]() As Boolean
        Get
            Return Me.mSetByManual
        End Get
        Set(ByVal Value As Boolean)
            Me.mSetByManual = Value
            ' The split cursor marks the control as draggable whenever manual setting is allowed.
            If (Me.mSetByManual) Then
                Me.Cursor = Cursors.VSplit
            Else
                Me.Cursor = Cursors.Default
            End If
        End Set
    End Property


    <System.ComponentModel.Description("게이지 최소값"), System.ComponentModel.Category("유저설정")> Public Property Minimum() As Double
        Get
            Return Me.mMin
        End Get
        Set(ByVal Value As Double)
            Me.mMin = Value
        End Set
    End Property

    <System.ComponentModel.Description("게이지 최대값"), System.ComponentModel.Category("유저설정")> Public Property Maximum() As Double
        Get
            Return Me.mMax
        End Get
        Set(ByVal Value As Double)
            Me.mMax = Value
        End Set
    End Property

    <System.ComponentModel.Description("현재 게이지 값"), System.ComponentModel.Category("유저설정")> Public Property Current() As Double
        Get
            Return Me.mCurrent
        End Get
        Set(ByVal Value As Double)
            ' Not clamped here, so an out-of-range value is stored and returned as given until
            ' OnPaint clamps it.
            Me.mCurrent = Value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The Double is converted to the Integer field on assignment, so fractions are rounded away.
    ''' </summary>
    <System.ComponentModel.Description("게이지 왼쪽 위치"), System.ComponentModel.Category("유저설정")> Public Property LeftSide() As Double
        Get
            Return Me.mLeftSide
        End Get
        Set(ByVal Value As Double)
            Me.mLeftSide = Value
        End Set
    End Property

    <System.ComponentModel.Description("게이지 위쪽 위치"), System.ComponentModel.Category("유저설정")> Public Property TopSide() As Double
        Get
            Return Me.mTopSide
        End Get
        Set(ByVal Value As Double)
            Me.mTopSide = Value
        End Set
    End Property

    <System.ComponentModel.Description("게이지 테두리 컬러"), System.ComponentModel.Category("유저설정")> Public Property BorderColor() As Color
        Get
            Return Me.mBorderColor
        End Get
        Set(ByVal Value As Color)
            Me.mBorderColor = Value
        End Set
    End Property

    <System.ComponentModel.Description("게이지진행바 컬러"), System.ComponentModel.Category("유저설정")> Public Property BarColor() As Color
        Get
            Return Me.mBarColor
        End Get
        Set(ByVal Value As Color)
            Me.mBarColor = Value
        End Set
    End Property

    Private m_BgColorDark As Color = Color.FromArgb(128, 128, 255)
    <System.ComponentModel.DefaultValue("99,117,222"), System.ComponentModel.Description("그래프의 진한색 설정값"), System.ComponentModel.Category("유저설정")> Public Property BackColorDark() As Color
        Get
            Return Me.m_BgColorDark
        End Get
        Set(ByVal value As Color)
            m_BgColorDark = value
            Me.Invalidate()
        End Set
    End Property
    Private m_BgColorLight As Color = Color.FromArgb(230, 230, 255)
    <System.ComponentModel.DefaultValue("Color.FromArgb(123, 162, 239"), System.ComponentModel.Description("그래프의 연한색 설정값"), System.ComponentModel.Category("유저설정")> Public Property BackColorLight() As Color
        Get
            Return Me.m_BgColorLight
        End Get
        Set(ByVal value As Color)
            m_BgColorLight = value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Clamps mCurrent in place, for example Maximum 100 and Current 130 give 100; if Minimum
    ''' exceeds Maximum, the second check wins and mCurrent ends at Minimum.
    ''' </summary>
    Private Sub SetProcessBarParameters()
        If mCurrent > mMax Then mCurrent = mMax
        If mCurrent < mMin Then mCurrent = mMin
    End Sub

    Public Sub New()
        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        Me.InitializeComponent()
        ' With user painting, all painting in WM_PAINT and double buffering, the whole control is
        ' drawn in OnPaint to an off-screen buffer, so the background is not erased separately and
        ' the bar does not flicker.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()
    End Sub

    Private Sub ProcessBar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim tmpWidth, tmpHeight As Integer

        tmpWidth = Me.ClientRectangle.Width
        tmpHeight = Me.ClientRectangle.Height

        ' Enforces a 10-pixel minimum; setting Height or Width here can raise Resize again, which
        ' then sees the new size.
        If tmpHeight < 10 Then
            tmpHeight = 10
            Me.Height = tmpHeight
        End If
        If tmpWidth < 10 Then
            tmpWidth = 10
            Me.Width = tmpWidth
        End If

        ' Example: a 200 by 20 control gives a border rectangle at (0,2) of 199 by 15;
        ' DrawRectangle covers width+1 pixels, so the -1 keeps the right edge inside the control.
        mHeight = Me.Height - 5
        mWidth = Me.Width - 1

        mTopSide = 2
        mLeftSide = 0
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)


        Dim g As Graphics = e.Graphics
        Dim pen1 As New Pen(Me.mBorderColor)
        Dim DrawWidth As Integer
        Dim brush As New SolidBrush(Color.Green)
        Dim fontstyle As FontStyle = FontStyle.Regular
        Dim Font1 As New Font("tahoma", 8.0, fontstyle)
        Dim rect As Rectangle
        Dim rect1 As Rectangle
        rect1 = New Rectangle(Me.mLeftSide, Me.mTopSide, Me.mWidth, Me.mHeight)
        ' Inset one pixel on the top and left so the white fill does not paint over the border
        ' line.
        rect = New Rectangle(Me.mLeftSide + 1, Me.mTopSide + 1, Me.mWidth - 1, Me.mHeight - 1)
        Me.SetProcessBarParameters()

        g.DrawRectangle(pen1, rect1)
        brush.Color = Color.White

        g.FillRectangle(brush, rect)

        ' Treats mCurrent as a percent of mWidth: width 199 and Current 50 give 99.5, which rounds
        ' to 100 on assignment to the Integer.
        DrawWidth = Me.mWidth / 100 * Me.mCurrent

        ' At exactly 100 the width would be 199 and cover the right border, so it is cut to 198.
        If Me.mCurrent = 100 Then
            DrawWidth = Me.mWidth - 1
        End If
        brush.Color = mBarColor

        ' Skipped at zero width, since a LinearGradientBrush cannot be built on an empty
        ' rectangle.
        If DrawWidth > 0 Then
            Dim rect2 As New Rectangle(Me.mLeftSide + 1, Me.mTopSide + 1, DrawWidth, Me.mHeight - 1)
            ' The gradient spans only the filled part, light at its left end and dark at its
            ' right.
            Dim brush1 As New Drawing2D.LinearGradientBrush(rect2, Me.m_BgColorLight, Me.m_BgColorDark, Drawing2D.LinearGradientMode.Horizontal)

            g.FillRectangle(brush1, rect2)
            brush1.Dispose()
        End If

        brush.Color = Color.Black

        Dim sString As String
        Dim sY As Integer
        Dim sX As Integer

        If mValueType = MyValueType.Percent Then
            ' Uses the default Double formatting, so a fractional value such as 33.5 is printed as
            ' is.
            sString = mCurrent.ToString & " %"
        Else
            sString = mValueCompleted.ToString & " / " & mValueTotal.ToString & " (" & mCurrent.ToString & " %)"
        End If

        ' Centers the text vertically in the box; with mHeight 15 and a font height of 11 this
        ' gives (15-11)/2+1 = 3.
        sY = (mHeight - Font1.GetHeight(g)) / 2 + 1


        ' Dividing the free space by 1.8 rather than 2 shifts the text right of center: 100 free
        ' pixels give sX 55 instead of 50.
        sX = (mWidth - g.MeasureString(sString, Font1).Width) / 1.8


        g.DrawString(sString, Font1, brush, sX, sY)


        ' The pen, brush and font are created on each paint, so they are disposed on each paint.
        pen1.Dispose()
        brush.Dispose()
        Font1.Dispose()

    End Sub


    Private mTempCurrent As Double
    Private Sub ProcessBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        mDown = True
        ' Snapshot of Current at the press, compared at MouseUp to decide whether the drag changed
        ' anything.
        mTempCurrent = Me.Current
        tempX = e.X

    End Sub

    Private Sub ProcessBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        mDown = False
        ' Comparison operators group left to right, so this reads (mTempCurrent = Current) =
        ' False, meaning the event fires only when manual setting is on and the value changed.
        If Me.mSetByManual = True And mTempCurrent = Me.Current = False Then
            RaiseEvent ValueChangedByMouse()
        End If

    End Sub

    Private Sub ProcessBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Without manual setting, mouse movement never alters the value.
        If mSetByManual = False Then Exit Sub

        If mDown = True Then
            If e.X < tempX Then
                ' Each horizontal move event shifts the value by exactly 1, however far the mouse
                ' travelled. The range is enforced later, at paint time.
                mCurrent -= 1
            ElseIf e.X > tempX Then
                mCurrent += 1
            End If
            Me.Invalidate()
            ' Updating the reference point makes the next event compare against this position, so
            ' continuous dragging keeps stepping.
            tempX = e.X
        End If

    End Sub

    Private Sub ProcessBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class

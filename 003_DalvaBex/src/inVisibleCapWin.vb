''' <summary>
''' Lets the user drag a rectangle on this form and returns the image of that region through
''' RetunValue. MouseDown stores the cursor's screen position and sets start, and MouseMove rebuilds
''' drawRect with makeRectangle and invalidates the form so Paint draws a 2-pixel black outline.
''' makeRectangle accepts any drag direction: from (50,80) to (10,20) it gives X 10, Y 20, width 40,
''' height 60. MouseUp ignores drags with zero width or height, sets opacity to 0 and pumps messages
''' before calling SCapture.ScreenRectangle, then raises the event and closes. Escape raises False
''' with Nothing, and a failed capture is swallowed, leaving the form open.
''' </summary>
Public Class inVisibleCapWin
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Dim start As Boolean = False
    Dim startX, startY As Integer
    Dim drawRect As Rectangle
    ''' <summary>
    ''' capSuccess is True with the image after a capture, and False with Nothing when Escape cancels.
    ''' </summary>
    Public Event RetunValue(ByVal sender As Object, ByVal capSuccess As Boolean, ByVal Value As Drawing.Image)
    Private Sub inVisibleCapWin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Visible = True
        Me.TopMost = True
        Me.Activate()
    End Sub
    Public Sub FinishCap()
        Me.TopMost = False
        Me.Visible = False
        Me.Close()
    End Sub
    Private Sub inVisibleCapWin_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        start = True
        Dim cursPoint As New Point
        cursPoint = Cursor.Position
        startX = cursPoint.X
        startY = cursPoint.Y
        Debug.Print("start: " & startX & "," & startY)
    End Sub
    Private Sub inVisibleCapWin_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If start Then
            Dim cursPoint As New Point
            cursPoint = Cursor.Position
            drawRect = makeRectangle(startX, startY, cursPoint.X, cursPoint.Y)
            Me.Invalidate(New Rectangle(0, 0, Me.Width, Me.Height))
            Me.Invalidate(drawRect)
            Debug.Print(cursPoint.X & "," & cursPoint.Y)
        End If
    End Sub
    Private Sub inVisibleCapWin_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        start = False
        Dim stp As New Point, endp As New Point
        stp.X = startX
        stp.Y = startY
        endp = New Point
        endp = Cursor.Position
        If stp.X = endp.X Or stp.Y = endp.Y Then Exit Sub
        Try
            Me.Opacity = 0
            Application.DoEvents()
            Dim cap As Drawing.Image = SCapture.ScreenRectangle(drawRect, False)
            RaiseEvent RetunValue(Me, True, cap)
            Me.TopMost = False
            Me.Visible = False
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Public Function makeRectangle(ByVal stX As Integer, ByVal stY As Integer, ByVal endX As Integer, ByVal endY As Integer) As Rectangle
        If stX > endX Then makeRectangle.X = endX Else makeRectangle.X = stX
        If stY > endY Then makeRectangle.Y = endY Else makeRectangle.Y = stY
        makeRectangle.Width = Math.Abs(endX - stX)
        makeRectangle.Height = Math.Abs(endY - stY)
    End Function
    Private Sub inVisibleCapWin_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Using myPen As New Pen(Drawing.Color.Black, 2)
            e.Graphics.DrawRectangle(myPen, drawRect)
        End Using
    End Sub
    Private Sub inVisibleCapWin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Asc(e.KeyChar) = 27 Then ' press escape to quit capture
            Me.TopMost = False
            Me.Visible = False
            RaiseEvent RetunValue(Me, False, Nothing)
            Me.Close()
        End If
    End Sub
 
End Class

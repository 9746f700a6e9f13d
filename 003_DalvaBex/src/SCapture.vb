Module SCapture
    ''' <summary>
    ''' Copies a rectangle of the screen into a new image, with the mouse cursor drawn on it when
    ''' asked.
    ''' </summary>
    Public Function ScreenRectangle(ByVal rect As Rectangle, ByVal WithCursor As Boolean) As Image
        Dim bmp As New Bitmap(Math.Max(rect.Width, 1), Math.Max(rect.Height, 1))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(rect.Location, Point.Empty, bmp.Size)
            If WithCursor Then
                Cursors.Default.Draw(g, New Rectangle(Cursor.Position.X - rect.X, Cursor.Position.Y - rect.Y, 32, 32))
            End If
        End Using
        Return bmp
    End Function
End Module

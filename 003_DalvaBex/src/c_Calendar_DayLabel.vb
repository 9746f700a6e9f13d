''' <summary>
''' One day cell of c_Calendar's grid. c_Calendar sets its text, colours, font, bounds and Tag (the
''' cell index 0 to 41) and handles its Click.
''' </summary>
Public Class c_Calendar_DayLabel : Inherits Label

End Class

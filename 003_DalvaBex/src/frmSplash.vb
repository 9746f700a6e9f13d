''' <summary>
''' Fills the splash labels at load, some with fixed text and some with indexed entries from
''' Program's strLng_Message and strLng_General tables. SetProg clamps its value to 100, and once
''' the bar reaches 100 it waits half a second and disposes the form, so callers must not touch the
''' form afterward.
''' </summary>
Public NotInheritable Class frmSplash
    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label1.Text = "DalvaBex II"
        Me.Label2.Text = ": 2.14 Beta"
        Me.Label5.Text = ": 3.2"
        Me.Label9.Text = Program.strLng_Message(33)
        Me.Label9.Font = System.Drawing.SystemFonts.MenuFont
        Me.Label3.Text = Program.strLng_General(64)
        Me.Label4.Text = Program.strLng_General(65)
    End Sub
    Public Sub SetProg(ByVal value As Integer)
        If value > 100 Then value = 100
        Me.ProgressBar1.Value = value
        If Me.ProgressBar1.Value >= 100 Then
            Threading.Thread.Sleep(500)

            Me.Dispose()
        End If
    End Sub
 
End Class

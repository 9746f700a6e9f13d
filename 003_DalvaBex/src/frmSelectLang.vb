''' <summary>
''' Dialog that lists the .lng files in the language folder under the startup path and preselects
''' the one named by p_LngFile. On OK, a different choice is written to the preferences INI with
''' ChangeLng set to 1. Esc and Cancel close without writing anything.
''' </summary>
Public Class frmSelectLang

    Private Sub frmSelectLang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lngFiles() As String = IO.Directory.GetFiles(Application.StartupPath & "\language\", "*.lng")
        Dim i As Int32

        For i = 0 To lngFiles.Length - 1
            ' Only the file names are listed, so the combo text has the same form as the name
            ' compared in Button1_Click.
            cmbLng.Items.Add(IO.Path.GetFileName(lngFiles(i)))
        Next

        If cmbLng.Items.Count > 0 Then cmbLng.Text = IO.Path.GetFileName(p_LngFile)

        Me.Text = strLng_Pref(0)
        Button1.Text = "OK"
        Button2.Text = "Cancel"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A blank selection leaves the dialog open.
        If cmbLng.Text.Trim = "" Then Return

        ' Reselecting the current file writes nothing, so ChangeLng is not raised.
        If IO.Path.GetFileName(p_LngFile) <> cmbLng.Text Then
            PutIniFileString("SYSTEM", "LngFileName", cmbLng.Text.Trim, p_PrefFile)
            PutIniFileString("SYSTEM", "ChangeLng", "1", p_PrefFile)
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ESC_Key(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 27 is Escape.
        If Asc(e.KeyChar) = 27 Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class

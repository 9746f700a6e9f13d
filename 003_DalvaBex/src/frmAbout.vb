''' <summary>
''' The about box: program name and version. Sub Main shows it at the first start, while the
''' settings file holds STATUS/About = 0; closing it records that it was shown.
''' </summary>
Public Class frmAbout

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = PRGNAME
        lblName.Text = PRGNAME
        lblVersion.Text = PRGVERSION
        btnOK.Text = strLng_Btn(3)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' However the box is closed, it counts as shown, so Sub Main does not show it again.
    ''' </summary>
    Private Sub frmAbout_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        modINIFile.PutIniFileString("STATUS", "About", "1", p_PrefFile)
    End Sub
End Class

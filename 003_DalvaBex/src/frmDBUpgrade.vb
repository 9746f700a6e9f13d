''' <summary>
''' Reached only from cMyMethod.xUpgrading_DataFile, for a data file older than the current
''' version. It tells the user which file and version were found; it converts nothing.
''' </summary>
Public Class frmDBUpgrade

    Public Sub New(ByVal DBVersion As String, ByVal DBFile As String)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = PRGNAME
        lblMessage.Text = strLng_Message(54)
        txtFile.Text = DBFile
        txtVersion.Text = DBVersion & " -> " & CURRENT_DB_VERSION
        btnClose.Text = strLng_Btn(3)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class

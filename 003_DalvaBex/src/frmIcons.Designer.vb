<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIcons
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.img16x16 = New System.Windows.Forms.ImageList(Me.components)
        Me.Img16x16Tab = New System.Windows.Forms.ImageList(Me.components)
        Me.imgForList = New System.Windows.Forms.ImageList(Me.components)
        Me.EditerIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'img16x16
        '
        Me.img16x16.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.img16x16.ImageSize = New System.Drawing.Size(16, 16)
        Me.img16x16.TransparentColor = System.Drawing.Color.Transparent
        '
        'Img16x16Tab
        '
        Me.Img16x16Tab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.Img16x16Tab.ImageSize = New System.Drawing.Size(16, 16)
        Me.Img16x16Tab.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgForList
        '
        Me.imgForList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgForList.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgForList.TransparentColor = System.Drawing.Color.Transparent
        '
        'EditerIcons
        '
        Me.EditerIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.EditerIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.EditerIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmIcons
        '
        Me.ClientSize = New System.Drawing.Size(120, 40)
        Me.Name = "frmIcons"
        Me.ShowInTaskbar = False
        Me.Text = "frmIcons"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents img16x16 As System.Windows.Forms.ImageList
    Friend WithEvents Img16x16Tab As System.Windows.Forms.ImageList
    Friend WithEvents imgForList As System.Windows.Forms.ImageList
    Friend WithEvents EditerIcons As System.Windows.Forms.ImageList
End Class

''' <summary>
''' A user control that shows 24 fixed color swatches as PictureBoxes in a grid of 3 rows and 8
''' columns inside TableLayoutPanel1. The constructor first creates every box, then wires its mouse
''' handlers and places it cell by cell, and last gives each box its color by array index. Hovering
''' a swatch switches its border to a sunken 3D style, and leaving it restores the single-line
''' border. That highlight state lives only in each box's BorderStyle.
''' </summary>
Public Class uc_ColorPickup

    ''' <summary>
    ''' The upper bound of 24 gives 25 slots, but only indices 0 to 23 are created and used below.
    ''' </summary>
    Dim picColor(24) As PictureBox
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        For intCnt As Integer = 0 To 23
            ' Every box must exist before the layout loop, which attaches handlers and sets
            ' properties by index.
            picColor(intCnt) = New PictureBox()
        Next
        Dim intIndex As Integer
        Dim iPadding As Padding
        ' intIndex walks the array row by row, so the cell at row r and column c holds index
        ' r*8+c. For example, row 1, column 2 is index 10.
        intIndex = 0
        For mRow As Integer = 0 To 2
            For mCol As Integer = 0 To 7
                AddHandler picColor(intIndex).MouseEnter, AddressOf ColorMouseOver
                AddHandler picColor(intIndex).MouseLeave, AddressOf ColorMouseLeave
                AddHandler picColor(intIndex).Click, AddressOf ColorMouseClick
                picColor(intIndex).Width = 20
                picColor(intIndex).Height = 20
                TableLayoutPanel1.Controls.Add(picColor(intIndex), mCol, mRow)

                ' Fill stretches the box to its cell, inside the 2-pixel margin set below.
                picColor(intIndex).Dock = DockStyle.Fill
                picColor(intIndex).BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                iPadding = New Padding(2, 2, 2, 2)
                picColor(intIndex).Margin = iPadding
                intIndex += 1

            Next
        Next


        ' The colors follow the same row-major index: 0 to 7 fill the first row, 8 to 15 the
        ' second and 16 to 23 the third.
        picColor(0).BackColor = Color.Red
        picColor(1).BackColor = Color.FromArgb(255, 128, 0)
        picColor(2).BackColor = Color.FromArgb(255, 255, 0)
        picColor(3).BackColor = Color.FromArgb(0, 255, 0)
        picColor(4).BackColor = Color.FromArgb(0, 255, 255)
        picColor(5).BackColor = Color.FromArgb(0, 0, 255)
        picColor(6).BackColor = Color.FromArgb(255, 0, 255)
        picColor(7).BackColor = Color.FromArgb(192, 192, 192)
        picColor(8).BackColor = Color.FromArgb(128, 0, 0)

        picColor(9).BackColor = Color.FromArgb(128, 64, 0)
        picColor(10).BackColor = Color.FromArgb(192, 192, 0)
        picColor(11).BackColor = Color.FromArgb(0, 128, 0)
        picColor(12).BackColor = Color.FromArgb(0, 128, 128)
        picColor(13).BackColor = Color.FromArgb(0, 0, 128)
        picColor(14).BackColor = Color.FromArgb(128, 0, 128)
        picColor(15).BackColor = Color.Black
        picColor(16).BackColor = Color.FromArgb(0, 38, 38)
        picColor(17).BackColor = Color.FromArgb(255, 192, 192)

        picColor(18).BackColor = Color.FromArgb(255, 224, 192)
        picColor(19).BackColor = Color.FromArgb(255, 255, 192)
        picColor(20).BackColor = Color.FromArgb(192, 255, 192)
        picColor(21).BackColor = Color.FromArgb(92, 255, 255)
        picColor(22).BackColor = Color.FromArgb(192, 192, 255)
        picColor(23).BackColor = Color.FromArgb(255, 192, 255)


    End Sub
    ''' <summary>
    ''' All 24 boxes share this handler, and sender identifies which swatch the pointer entered.
    ''' </summary>
    Private Sub ColorMouseOver(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pic As PictureBox = CType(sender, PictureBox)
        pic.BorderStyle = BorderStyle.Fixed3D
    End Sub
    ''' <summary>
    ''' Restores the border the constructor gave, undoing ColorMouseOver.
    ''' </summary>
    Private Sub ColorMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pic As PictureBox = CType(sender, PictureBox)
        pic.BorderStyle = BorderStyle.FixedSingle
    End Sub
    Private Sub ColorMouseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pic As PictureBox = CType(sender, PictureBox)
    End Sub
End Class

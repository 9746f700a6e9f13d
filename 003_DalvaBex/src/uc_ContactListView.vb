' A user control that lists contacts in lvContact, each item showing a contact name and keeping
' its contact number in Tag. Items are added from frmSelectItem through RetunValue or from a
' serialized string through SetDataString, and AddItemToLV handles both while skipping numbers
' already listed. Items are removed by the delete button or by the contact pop-up form.
' GetDataString and SetDataString convert the list to and from one "$number$" line per contact.
' ShowButton and the Resize handler together decide whether the list leaves room for the add and
' delete buttons.
Imports System.ComponentModel
Public Class uc_ContactListView
    ''' <summary>
    ''' Read by the resize handler to choose between the two layouts.
    ''' </summary>
    Dim mShowButton As Boolean = True
#Region " 상속자 용 속성 - Property for Inheritor"
    <Category("유저설정"), Description("리스트의 버튼 보이기/감추기")> _
    Public Property ShowButton() As Boolean
        Get
            Return mShowButton '반환할 값 입력
        End Get
        Set(ByVal value As Boolean)
            mShowButton = value
            btnAdd.Visible = value
            btnDelete.Visible = value
            ' Re-runs the layout at once, so the list takes or frees the button strip without
            ' waiting for a resize.
            uc_ContactListView_Resize()
        End Set
    End Property
    Public ReadOnly Property ItemCount() As Integer
        Get
            ItemCount = lvContact.Items.Count
        End Get
    End Property
    Public ReadOnly Property GetDataString() As String
        Get
            Dim mString As String = ""
            For Each LItem As ListViewItem In lvContact.Items
                ' Each contact becomes "$", then the number, then "$" and CRLF, so numbers 3 and 7
                ' give "$3$" and "$7$" on separate lines.
                mString &= "$" & LItem.Tag.ToString & "$" & vbCrLf
            Next
            ' An empty list yields the literal "None" rather than an empty string.
            If mString = "" Then mString = "None"
            Return mString
        End Get
    End Property
    Public WriteOnly Property SetDataString() As String
        Set(ByVal value As String)
            ' Every entry ends with CRLF, so Split leaves an empty last element, which the loop
            ' skips by stopping at UBound - 1. "None" splits into one element, so nothing is
            ' added.
            Dim mArray() As String = Split(value, vbCrLf)
            For intCnt As Integer = 0 To UBound(mArray) - 1
                AddItemToLV(CInt(mArray(intCnt).Replace("$", "")))
            Next
        End Set
    End Property
#End Region
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        btnAdd.Image = frmIcons.img16x16.Images("Add")
        btnDelete.Image = frmIcons.img16x16.Images("Delete")
        lvContact.SmallImageList = frmIcons.img16x16
    End Sub
    Public Sub ClearList()
        lvContact.Items.Clear()
    End Sub
    Private Sub AddItemToLV(ByVal MyContID As Integer)
        For Each RItem As ListViewItem In lvContact.Items
            ' A number already held in an item's Tag leaves the list unchanged.
            If CInt(RItem.Tag) = MyContID Then Exit Sub
        Next
        ' The text is the name looked up from the number, and the image key "Contact" refers to
        ' the image list assigned in the constructor.
        Dim mItem As ListViewItem = lvContact.Items.Add(GetData.GetContNameByContNo(MyContID), "Contact")
        mItem.Tag = MyContID
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If lvContact.SelectedItems.Count = 0 Then Exit Sub

        ' Only the first selected item is removed.
        lvContact.Items.RemoveAt(lvContact.SelectedItems(0).Index)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' RetunValue fires while the dialog is open, and Using disposes the form once ShowDialog
        ' returns.
        Using mfrmSelectItem As New frmSelectItem("CONT")
            AddHandler mfrmSelectItem.RetunValue, AddressOf RetunValue
            mfrmSelectItem.ShowDialog()
        End Using

    End Sub

    Public Sub RetunValue(ByVal sender As Object, ByVal Value As String)
        ' A single number with no comma is added directly. With several numbers, the last element
        ' is skipped to match a trailing comma, so "4,9," adds 4 and 9.
        Dim mArray() As String = Split(Value, ",")
        If UBound(mArray) = 0 Then
            AddItemToLV(CInt(mArray(0)))
        Else
            For intCnt As Integer = 0 To UBound(mArray) - 1
                AddItemToLV(CInt(mArray(intCnt)))
            Next
        End If
    End Sub
    Private Sub uc_ContactListView_Resize() Handles Me.Resize
        If mShowButton = True Then
            ' Leaves a 25-pixel strip on the right for the buttons and anchors all four sides, so
            ' the list follows later size changes.
            lvContact.SetBounds(0, 0, Me.Width - 25, Me.Height)
            lvContact.Anchor = AnchorStyles.Top
            lvContact.Anchor = lvContact.Anchor Or AnchorStyles.Bottom
            lvContact.Anchor = lvContact.Anchor Or AnchorStyles.Left
            lvContact.Anchor = lvContact.Anchor Or AnchorStyles.Right
            ' The column is 22 pixels narrower than the list, so a 200-pixel list gives a
            ' 178-pixel column.
            lvContact.Columns(0).Width = lvContact.Width - 22
        Else
            lvContact.Dock = DockStyle.Fill
            lvContact.Columns(0).Width = lvContact.Width - 22
        End If
    End Sub
    Private Sub lvContact_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvContact.DoubleClick
        If lvContact.SelectedItems.Count = 0 Then Exit Sub
        ' Loads the selected contact into the shared mContact before the form opens, and
        ' ReturnProcess reads it back afterwards.
        mContact.Set_m_DataByNo(CInt(lvContact.SelectedItems(0).Tag))
        Using mfrmPopContact As New frmPopContact(False)
            AddHandler mfrmPopContact.RetunResult, AddressOf ReturnProcess
            mfrmPopContact.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' Relies on the item selected at double-click still being the first selected item.
    ''' </summary>
    Private Sub ReturnProcess(ByVal sender As Object, ByVal ItemTypeNo As String, ByVal ProcessType As String)
        Select Case ProcessType
            Case "ADD_EDIT"
                lvContact.SelectedItems(0).Text = mContact.CoShownName
            Case "DELETE"
                mContact.DeleteDataByNo(CInt(lvContact.SelectedItems(0).Tag))
                lvContact.Items.RemoveAt(lvContact.SelectedItems(0).Index)
        End Select
    End Sub
End Class

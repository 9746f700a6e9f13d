''' <summary>
''' The files and links attached to an item. Each row shows a name (the last part of the path) and
''' the full path or link, which the row's Tag holds too. The whole list is kept in one text field
''' of the data file (the *AttachLink columns) through SetDataString and GetDataString.
''' </summary>
Public Class uc_AttachedListView
    Dim mShowButton As Boolean = True

#Region " Property for Inheritor"
    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("Header text of the name column")> _
    Public Property ItemText() As String
        Get
            Return colItem.Text
        End Get
        Set(ByVal value As String)
            colItem.Text = value
        End Set
    End Property

    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("Header text of the path column")> _
    Public Property PathText() As String
        Get
            Return colPath.Text
        End Get
        Set(ByVal value As String)
            colPath.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The add and delete buttons make the list editable; files and links can then also be dropped
    ''' on it. Without them the list only shows and opens its entries.
    ''' </summary>
    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("Show or hide the list's buttons")> _
    Public Property ShowButton() As Boolean
        Get
            Return mShowButton
        End Get
        Set(ByVal value As Boolean)
            mShowButton = value
            btnAdd.Visible = value
            btnDelete.Visible = value
            lvAttach.AllowDrop = value
            ' Showing or hiding the buttons does not change this control's size, so the layout is
            ' redone here.
            uc_AttachedListView_Resize()
        End Set
    End Property

    <System.ComponentModel.Category("유저설정"), System.ComponentModel.Description("Show or hide the column headers")> _
    Public Property ShowListHeader() As Boolean
        Get
            Return lvAttach.HeaderStyle <> ColumnHeaderStyle.None
        End Get
        Set(ByVal value As Boolean)
            If value Then
                lvAttach.HeaderStyle = ColumnHeaderStyle.Nonclickable
            Else
                lvAttach.HeaderStyle = ColumnHeaderStyle.None
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each path or link is written followed by CrLf, so "C:\a.doc" and "http://b.example" give
    ''' "C:\a.doc" CrLf "http://b.example" CrLf. An empty list gives "None".
    ''' </summary>
    Public ReadOnly Property GetDataString() As String
        Get
            Dim mString As String = ""
            For Each LItem As ListViewItem In lvAttach.Items
                mString &= LItem.Tag.ToString & vbCrLf
            Next
            If mString = "" Then mString = "None"
            Return mString
        End Get
    End Property

    ''' <summary>
    ''' Replaces the listed entries with those of a string made by GetDataString, so the same string
    ''' comes back from GetDataString. "None" and "" leave the list empty.
    ''' </summary>
    Public WriteOnly Property SetDataString() As String
        Set(ByVal value As String)
            ClearList()
            If value = "None" Then Exit Property
            ' The piece after the final CrLf is empty and is skipped with any other empty piece.
            For Each mPath As String In Split(value, vbCrLf)
                If mPath <> "" Then AddItemToLV(mPath)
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
        lvAttach.SmallImageList = frmIcons.img16x16
        lvAttach.AllowDrop = mShowButton
    End Sub

    Public Sub ClearList()
        lvAttach.Items.Clear()
    End Sub

    ''' <summary>
    ''' The text is the part after the last \ or /, e.g. "a.doc" for "C:\docs\a.doc"; a path that
    ''' ends in a separator, such as "http://b.example/", shows in full. Links get the "Web" icon.
    ''' </summary>
    Private Sub AddItemToLV(ByVal MyPath As String)
        Dim mName As String = MyPath.Substring(MyPath.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        If mName = "" Then mName = MyPath
        Dim mKey As String = "AttachOn"
        If MyPath.Contains("://") Or MyPath.StartsWith("mailto:", StringComparison.OrdinalIgnoreCase) Then mKey = "Web"
        Dim mItem As ListViewItem = lvAttach.Items.Add(mName, mKey)
        mItem.SubItems.Add(MyPath)
        mItem.ToolTipText = MyPath
        mItem.Tag = MyPath
    End Sub

    ''' <summary>
    ''' A path already in the list is not added again, so each file or link appears once.
    ''' </summary>
    Private Sub AddNewPath(ByVal MyPath As String)
        MyPath = MyPath.Trim
        If MyPath = "" Then Exit Sub
        For Each LItem As ListViewItem In lvAttach.Items
            If String.Compare(LItem.Tag.ToString, MyPath, True) = 0 Then Exit Sub
        Next
        AddItemToLV(MyPath)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Using mFileDlg As New OpenFileDialog
            mFileDlg.Multiselect = True
            mFileDlg.CheckFileExists = True
            If mFileDlg.ShowDialog() = DialogResult.OK Then
                For Each mFile As String In mFileDlg.FileNames
                    AddNewPath(mFile)
                Next
            End If
        End Using
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If lvAttach.SelectedItems.Count = 0 Then Exit Sub

        lvAttach.Items.RemoveAt(lvAttach.SelectedItems(0).Index)
    End Sub

    ''' <summary>
    ''' Files dropped from the shell and text dropped from a browser (a link) are accepted.
    ''' </summary>
    Private Sub lvAttach_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvAttach.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lvAttach_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvAttach.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            For Each mFile As String In CType(e.Data.GetData(DataFormats.FileDrop), String())
                AddNewPath(mFile)
            Next
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            ' One link per line; a path cannot hold a line break, as the stored string separates
            ' entries by CrLf.
            For Each mLink As String In CStr(e.Data.GetData(DataFormats.Text)).Split(New Char() {ControlChars.Cr, ControlChars.Lf})
                AddNewPath(mLink)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The shell opens the file or link with the program registered for it. Failures, such as a
    ''' file that no longer exists, are swallowed, so a double click may do nothing.
    ''' </summary>
    Private Sub lvAttach_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvAttach.DoubleClick
        If lvAttach.SelectedItems.Count = 0 Then Exit Sub
        Try
            Process.Start(lvAttach.SelectedItems(0).Tag.ToString)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub uc_AttachedListView_Resize() Handles Me.Resize
        If mShowButton = True Then
            ' Leaves 25 pixels on the right for the 22 pixel wide buttons.
            lvAttach.Dock = DockStyle.None
            lvAttach.SetBounds(0, 0, Me.Width - 25, Me.Height)
        Else
            lvAttach.Dock = DockStyle.Fill
        End If
        ' The name column keeps its width and the path column takes the rest.
        If lvAttach.ClientSize.Width - colItem.Width > 50 Then colPath.Width = lvAttach.ClientSize.Width - colItem.Width - 4
    End Sub
End Class

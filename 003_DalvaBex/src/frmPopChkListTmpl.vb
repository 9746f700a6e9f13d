' Manages a list of checklist templates stored in ChkTempTable, each with a title and a
' CRLF-joined list of alternating item titles and detail texts. Choosing a template loads it into
' the shared mChkTemp record and fills the detail list. Choosing a detail row shows its text. The
' buttons delete, export and import templates through mChkTemp, and a double-click renames one.
' After an import or rename, the list is reloaded and the row whose tag matches mChkTemp.CtNo is
' selected again.
Imports RicherComponents.Controls.RichListViewNS
Imports System.IO
Imports System.Text.Encoding

Public Class frmPopChkListTmpl

    Private Sub frmPopChkListTmpl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rlvChkList.Columns(0).Width = rlvChkList.Width - 21
        rlvChkDetail.Columns(0).Width = rlvChkDetail.Width - 21
        rlvChkList.ItemHeight = 20
        rlvChkDetail.ItemHeight = 20
        ' Column headers come from the shared language string tables, not fixed text.
        rlvChkList.Columns(0).Text = strLng_General(32)
        rlvChkDetail.Columns(0).Text = strLng_General(31)
        ' Passing True selects the first row. That raises AfterSelect, so the detail list is
        ' filled as soon as the form opens.
        SetChkTemp(True)
    End Sub

    ''' <summary>
    ''' Rebuilds the template list, sorted by title, with each row's Tag holding CtNo as a string.
    ''' With SelectFirstRow False, it selects the row whose Tag equals mChkTemp.CtNo, so the record
    ''' just added or renamed stays selected and in view.
    ''' </summary>
    Private Sub SetChkTemp(ByVal SelectFirstRow As Boolean)
        rlvChkList.Items.Clear()
        OpenDB()
        Dim mItem As RLVItem
        Dim DBQuery As String = "SELECT * "
        DBQuery += "FROM ChkTempTable ORDER BY CtTitle"
        sqlCmd = New OleDb.OleDbCommand(DBQuery, dbCon)
        DR = sqlCmd.ExecuteReader()
        While DR.Read()
            mItem = rlvChkList.Items.Add(DR("CtTitle").ToString)
            mItem.Tag = DR("CtNo").ToString
        End While
        CloseDB()
        If rlvChkList.Items.Count > 0 Then
            If SelectFirstRow Then
                rlvChkList.Items(0).Selected = True
            Else
                For Each v As RLVItem In rlvChkList.Items
                    If CInt(v.Tag) = mChkTemp.CtNo Then
                        rlvChkList.EnsureVisible(v)
                        v.Selected = True
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen template into mChkTemp, then reads CtList as pairs of lines: an even index
    ''' is a row title, and the next line is its detail. For example, "A,x,B,y,&lt;END&gt;" split on
    ''' CRLF has UBound 4, so i takes 0 and 2, giving rows A and B. The unpaired trailing
    ''' "&lt;END&gt;" is skipped.
    ''' </summary>
    Private Sub rlvChkList_AfterSelect1(ByVal source As Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVItemSelectionEventArgs) Handles rlvChkList.AfterSelect
        rlvChkDetail.Items.Clear()
        mChkTemp.Set_m_DataByNo(CInt(rlvChkList.SelectedItems(0).Tag))
        Dim CtList() As String
        Dim mItem As RLVItem
        CtList = Split(mChkTemp.CtList, vbCrLf)
        For i As Integer = 0 To UBound(CtList) - 1 Step 2
            mItem = rlvChkDetail.Items.Add(CtList(i))
            mItem.SubItems.Add(CtList(i + 1))
            mItem.SubItems(0).DisableCheckbox = True
        Next
        If rlvChkDetail.Items.Count > 0 Then rlvChkDetail.Items(0).Selected = True
    End Sub

    Private Sub rlvChkDetail_AfterSelect1(ByVal source As Object, ByVal args As RicherComponents.Controls.RichListViewNS.RLVItemSelectionEventArgs) Handles rlvChkDetail.AfterSelect
        ' Sub item 1 holds the detail text that was added in rlvChkList_AfterSelect1.
        txtDetail.Text = rlvChkDetail.SelectedItems(0).SubItems(1).Text
    End Sub

    ''' <summary>
    ''' Deletes the database record first, then removes the row. It then selects the row that moved
    ''' into the removed row's index. When the last row was removed, that index is out of range and
    ''' the Catch falls back to the bottom row. For example, with 3 rows, deleting index 2 leaves 2
    ''' rows, so Item(2) throws and BottomItem is selected.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim mIdx As Integer
        If rlvChkList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        mChkTemp.DeleteDataByNo(CInt(rlvChkList.SelectedItems(0).Tag))
        mIdx = -1
        mIdx = rlvChkList.Items.IndexOf(rlvChkList.SelectedItems(0))
        rlvChkList.Items.Remove(rlvChkList.SelectedItems(0))
        If rlvChkList.Items.Count > 0 Then
            Try
                rlvChkList.Items.Item(mIdx).Selected = True
            Catch ex As Exception
                rlvChkList.BottomItem.Selected = True
            End Try
            rlvChkList.EnsureVisible(rlvChkList.SelectedItems(0))
        Else
            ' With no templates left, the detail views are cleared by hand, because no selection
            ' event will clear them.
            rlvChkDetail.Items.Clear()
            txtDetail.Text = ""
        End If
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If rlvChkList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim mFD As New SaveFileDialog
        ' Export format: a fixed header line, the trimmed title, then each row's title and detail
        ' on separate lines. An "<END>" line is added only when there are rows.
        Dim mStr As String = "DalvaBex Template CheckList" + vbCrLf + rlvChkList.SelectedItems(0).Text.Trim + vbCrLf
        Dim RVItem As RLVItem
        If rlvChkDetail.Items.Count > 0 Then
            For Each RVItem In rlvChkDetail.Items
                mStr += RVItem.Text + vbCrLf + RVItem.SubItems(1).Text + vbCrLf
            Next
            mStr += "<END>"
        End If
        With mFD
            .Filter = "DalvaBex CheckList (*.chk) | *.chk"
            .FilterIndex = 1
            .DefaultExt = "chk"
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            .OverwritePrompt = True
            .Title = strLng_Message(11).Replace("%s", strLng_General(31))
        End With
        If mFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim fileName As String = mFD.FileName
        If fileName.Length > 0 Then
            Try
                ' The file is written in UTF-16 (Encoding.Unicode), replacing any existing file.
                ' btnImport_Click reads it back with the same encoding.
                Dim sr As New StreamWriter(fileName, False, Unicode)
                sr.Write(mStr)
                sr.Close()
                sr = Nothing
            Catch ex As Exception
                MsgError("Can't Export the Check List")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads an exported file and checks its first line against the export header. The second line
    ''' becomes the title, and everything after it becomes CtList, including any trailing
    ''' "&lt;END&gt;", which the pair loop ignores. A file with a title but no rows is stored with
    ''' an empty CtList.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim mStr As String
        Dim mFD As New OpenFileDialog
        Dim mFileName As String
        Dim mCtList() As String
        With mFD
            .Filter = "DalvaBex CheckList (*.chk) | *.chk"
            .FilterIndex = 1
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            .Title = strLng_Message(12).Replace("%s", strLng_General(31))
        End With
        Try
            If mFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                mFileName = mFD.FileName
            Else
                Exit Sub
            End If
            Dim sr As New StreamReader(mFileName, Unicode)
            mStr = sr.ReadToEnd
            sr.Close()
            sr = Nothing
        Catch ex As Exception
            MsgError("Can't Import the Check List")
            Exit Sub
        End Try
        Dim mSplit() As String
        mSplit = Split(mStr.Trim, vbCrLf, 2)
        If mSplit(0) = "DalvaBex Template CheckList" Then
            mCtList = Split(mSplit(1).Trim, vbCrLf, 2)
            mChkTemp.CtTitle = mCtList(0)
            If mCtList.Length > 1 Then mChkTemp.CtList = mCtList(1) Else mChkTemp.CtList = ""
            ' Imported templates are always saved with category 0.
            mChkTemp.CtCat = 0
            mChkTemp.AddData()
            ' Reselects the new row using whatever CtNo mChkTemp holds after AddData.
            SetChkTemp(False)
        Else
            MsgError(strLng_Message(13))
        End If
    End Sub

    Private Sub rlvChkList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rlvChkList.DoubleClick
        If rlvChkList.SelectedItems.Count = 0 Then Exit Sub
        ' InputBox returns an empty string when cancelled. That case, like an unchanged title,
        ' skips the update.
        Dim mStr As String = InputBox(strLng_Message(14), strLng_Message(15), rlvChkList.SelectedItems(0).Text)
        If mStr <> "" And mStr <> rlvChkList.SelectedItems(0).Text Then
            ' mChkTemp still holds the selected template, loaded by AfterSelect, so only its title
            ' changes before UpdateData writes it back.
            mChkTemp.CtTitle = mStr
            mChkTemp.UpdateData()
            SetChkTemp(False)
        End If
    End Sub

    Private Sub rlvChkDetail_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    End Sub

    Private Sub rlvChkList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rlvChkList.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the address in the system's default handler through the shell.
        System.Diagnostics.Process.Start("http://templates.example/?mid=board_4")
    End Sub
End Class

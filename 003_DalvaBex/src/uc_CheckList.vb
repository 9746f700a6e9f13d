' Provides a user control that shows a checklist of titled items with descriptions and a
' completion progress bar, and converts the list to and from a line-based string. Items come in
' from the input box, from a stored string or from a saved template. Each path goes through
' AddItemToList, while the caller adjusts mTotalCount and mChkCount itself and then calls
' SetProgress. Check changes update the counters in the ItemCheck handler, which can also write
' the list straight back to ActionTable for the row given by NaNo. ShowInputArea switches between
' an editing layout and a compact viewing layout, where completed items can be hidden and
' descriptions show as tooltips.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports RicherComponents.Controls.RichListViewNS

Public Class uc_CheckList

#Region " Variables "
    ''' <summary>
    ''' Key of the ActionTable row that a direct save updates, and the value compared with
    ''' mAction.NaNo to keep the current action in sync.
    ''' </summary>
    <Category("유저설정"), Description("다음행동 번호")> _
    Public Property NaNo() As Integer
        Get
            Return mNaNo
        End Get
        Set(value As Integer)
            mNaNo = value
        End Set
    End Property
    Private mNaNo As Integer

    ''' <summary>
    ''' Running counts of all rows and of checked rows, kept by hand alongside the list and fed to
    ''' SetProgress.
    ''' </summary>
    Private mTotalCount As Integer
    Private mChkCount As Integer
    <Category("유저설정"), Description("리스트 상단의 입력창 보이기/안보이기")> _
    Public Property ShowInputArea() As Boolean
        Get
            Return mShowInputArea
        End Get
        Set(ByVal value As Boolean)
            mShowInputArea = value
            ' The editing layout shows the input row, its spacers and the detail row. It hides the
            ' completed-items toggle, so the progress bar only needs 90 pixels of margin instead
            ' of 50.
            If mShowInputArea Then
                TableLayoutPanel1.RowStyles(0).Height = 22 '입력창
                TableLayoutPanel1.RowStyles(1).Height = 5
                TableLayoutPanel1.RowStyles(2).Height = 3

                TableLayoutPanel1.RowStyles(5).Height = 40 '디테일

                chkShowCompleted.Visible = False
                pnMoveButton.Visible = True

                Uc_ProcessBar1.Width = Me.Width - 90
                rlvChkList.MultiSelect = True


            Else
                TableLayoutPanel1.RowStyles(0).Height = 0 '입력창
                TableLayoutPanel1.RowStyles(1).Height = 0
                TableLayoutPanel1.RowStyles(2).Height = 0

                TableLayoutPanel1.RowStyles(5).Height = 0 '디테일

                chkShowCompleted.Visible = True
                pnMoveButton.Visible = False

                Uc_ProcessBar1.Width = Me.Width - 50
                chkShowCompleted.Left = Uc_ProcessBar1.Left + Uc_ProcessBar1.Width + 5
                rlvChkList.MultiSelect = False
            End If

        End Set
    End Property
    ''' <summary>
    ''' Starts in editing mode; MouseMove and DoubleClick also read this flag.
    ''' </summary>
    Private mShowInputArea As Boolean = True

    <Category("유저설정"), Description("체크시 DB에 즉시 업데이트 할 것인지 결정")> _
    Public Property DirectSave() As Boolean
        Get
            Return mDirectUpdate
        End Get
        Set(ByVal value As Boolean)
            mDirectUpdate = value
        End Set
    End Property
    ''' <summary>
    ''' When False, check changes only update the screen and counters, and the owner must save
    ''' GetDataString itself.
    ''' </summary>
    Private mDirectUpdate As Boolean = False

    Private tip As New ToolTip

#End Region

    ''' <summary>
    ''' 리스트의 체크리스트를 저장용 문자열로 반환
    ''' </summary>
    Public ReadOnly Property GetDataString() As String
        Get
            ' Each item becomes three lines: CY or CN for its state, the title, then the
            ' description, with "<END>" after the last one. An empty list becomes "None".
            Dim DataString As String = ""
            If rlvChkList.Items.Count > 0 Then
                For Each tmpItem As RLVItem In rlvChkList.Items
                    If tmpItem.Checked Then
                        DataString &= "CY" & vbCrLf
                    Else
                        DataString &= "CN" & vbCrLf
                    End If
                    DataString &= tmpItem.SubItems(0).Text & vbCrLf & tmpItem.SubItems(1).Text & vbCrLf
                Next
                DataString &= "<END>"
            Else
                DataString = "None"
            End If
            Return DataString
        End Get
    End Property

    ''' <summary>
    ''' 저장용 문자열로부터 체크리스트를 리스트에 채움
    ''' </summary>
    Public WriteOnly Property SetDataString() As String
        Set(ByVal value As String)
            ' "None" returns before the clear, so any rows already in the list stay as they were.
            If value = "None" Then
                Exit Property
            End If

            rlvChkList.Items.Clear()
            mTotalCount = 0
            mChkCount = 0

            ' Two items give "CY,T1,D1,CN,T2,D2,<END>" after the split, so UBound is 6 and i takes
            ' 0 and 3. The trailing "<END>" element is never read as a state line.
            Dim strArray() As String = Split(value, vbCrLf)
            Dim ItemChk As Boolean

            For i As Integer = 0 To UBound(strArray) - 1 Step 3
                If strArray(i) = "CY" Then
                    ItemChk = True
                    mChkCount += 1
                Else
                    ItemChk = False
                End If
                mTotalCount += 1
                AddItemToList(ItemChk, strArray(i + 1), strArray(i + 2))
            Next

            SetProgress()
        End Set
    End Property

    ''' <summary>
    ''' 리스트 크기 재조정
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uc_CheckList_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' The first column keeps the list width minus 21 pixels.
        rlvChkList.Columns(0).Width = rlvChkList.Width - 21
    End Sub

    ''' <summary>
    ''' 리스트에 체크리스트 아이템을 추가.
    ''' </summary>
    Private Sub AddItemToList(ByVal ItemChk As Boolean, ByVal ItemTitle As String, ByVal ItemDesc As String)
        Dim tmpItem As RLVItem = rlvChkList.Items.Add(ItemTitle)
        ' Setting Checked raises ItemCheck, and the flag keeps that handler from counting a row
        ' whose count the caller already added.
        IsInitializing = True
        tmpItem.Checked = ItemChk
        IsInitializing = False
        tmpItem.SubItems.Add(ItemDesc)
        ' When completed rows are hidden, a checked row is added with zero height instead of being
        ' left out, so serialization still sees it.
        If chkShowCompleted.Checked = False And ItemChk = True Then
            tmpItem.ItemHeight = 0
        End If
    End Sub

    Sub ClearList()
        ' Resets the counters and sets the bar directly, without going through SetProgress.
        mTotalCount = 0
        mChkCount = 0
        rlvChkList.Items.Clear()
        Uc_ProcessBar1.ValueTotal = mTotalCount
        Uc_ProcessBar1.ValueCompleted = mChkCount
        Uc_ProcessBar1.Current = 0
        txtDetail.Text = ""
    End Sub

    ''' <summary>
    ''' 체크박스 리스트 진척율 재계산
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetProgress()
        Uc_ProcessBar1.ValueTotal = mTotalCount
        Uc_ProcessBar1.ValueCompleted = mChkCount

        ' The zero check avoids dividing by zero on an empty list. Three checked out of four gives
        ' Int(75) = 75, and one of three gives 33.
        If mTotalCount = 0 Then
            Uc_ProcessBar1.Current = 0
        Else
            Uc_ProcessBar1.Current = Int(((mChkCount) / mTotalCount) * 100)
        End If
    End Sub

    Private IsInitializing As Boolean
    ''' <summary>
    ''' Only runs the logic for user check changes, because every programmatic Checked change made
    ''' here is wrapped in IsInitializing.
    ''' </summary>
    Private Sub rlvChkList_ItemCheck(ByVal source As Object, ByVal args As RLVItemCheckEventArgs) Handles rlvChkList.ItemCheck
        '첫번째 체크상태로 바뀌는 경우에는 프로그래스 바 재계산을 중지
        If IsInitializing Then
            Exit Sub
        End If

        '프로그레스 바 다시 계산
        If args.NewCheckValue.ToString = "Checked" Then
            mChkCount += 1
        ElseIf args.NewCheckValue.ToString = "Unchecked" Then
            mChkCount -= 1
        End If

        ' While completed rows are hidden, the changed row is collapsed to zero height.
        If chkShowCompleted.Checked = False Then
            args.Item.ItemHeight = 0
        End If

        SetProgress()

        '바로 DB에 업데이트 하는 경우
        If mDirectUpdate Then
            ' The new value is applied before saving so that GetDataString reads it. The flag
            ' stops this assignment from running the handler again and changing mChkCount twice.
            IsInitializing = True
            args.Item.Checked = args.NewCheckValue
            IsInitializing = False

            ' OleDb binds "?" markers by position, so NaCheckList must be added before NaNo.
            Dim sqlText As String = "UPDATE ActionTable Set NaCheckList = ? " & _
                              "WHERE NaNo = ?"
            sqlCmd = New OleDbCommand(sqlText, dbCon)
            sqlCmd.Parameters.Add("NaCheckList", OleDbType.VarWChar).Value = GetDataString
            sqlCmd.Parameters.Add("NaNo", OleDbType.Integer).Value = mNaNo
            sqlCmd.ExecuteNonQuery()

            '현재 선택액션 업데이트
            If mAction.NaNo = mNaNo Then
                mAction.NaCheckList = GetDataString
            End If

        End If

    End Sub
    Private Sub chkShowCompleted_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShowCompleted.CheckedChanged
        ' Showing restores every row to the list's row height. Hiding collapses rows whose first
        ' subitem is checked.
        If chkShowCompleted.Checked = True Then
            For Each tmpItem As RLVItem In rlvChkList.Items
                tmpItem.ItemHeight = rlvChkList.ItemHeight
            Next
        Else
            For Each tmpItem As RLVItem In rlvChkList.Items
                If tmpItem.SubItems(0).Checked = True Then
                    tmpItem.ItemHeight = 0
                End If
            Next
        End If
    End Sub

#Region " Process ButtonEvnet "
    ''' <summary>
    ''' 리스트에 아이템 추가
    ''' </summary>
    ''' <param name="sender">입력창에서 Enter Key 이벤트로 추가할경우 True전송</param>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        ' Input made only of blanks is cleared and not added.
        If Trim(txtInput.Text) = "" Then
            txtInput.Text = ""
            txtInput.Focus()
        Else
            mTotalCount += 1
            AddItemToList(False, txtInput.Text.Trim, "")
            txtInput.Text = ""
            txtInput.Focus()

            ' Scrolls to the new last row and makes it the only selection, which also fills the
            ' detail box through AfterSelect.
            rlvChkList.EnsureVisible(rlvChkList.Items.Count - 1)
            rlvChkList.SelectedItems.Clear()
            rlvChkList.Items(rlvChkList.Items.Count - 1).Selected = True
            SetProgress()
        End If
    End Sub
    Private Sub txtInput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInput.KeyPress
        ' Enter (character 13) adds the text as if the Add button were clicked.
        If e.KeyChar = ChrW(13) Then
            btnAdd_Click(sender, e)
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If rlvChkList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' After the loop, index holds the former position of the last removed row, which is now
        ' taken by the row that followed it.
        Dim index As Integer = -1

        ' The selection is copied first, because removing rows changes it.
        For Each item In New List(Of RLVItem)(rlvChkList.SelectedItems)
            mTotalCount -= 1
            If item.Checked = True Then
                mChkCount -= 1
            End If
            index = rlvChkList.Items.IndexOf(item)
            rlvChkList.Items.Remove(item)
        Next

        If rlvChkList.Items.Count > 0 Then
            ' If the removed row was the last one, the index is past the end, and the catch
            ' selects the bottom row instead. With three rows and the third deleted, Items(2)
            ' fails and row two is selected.
            Try
                rlvChkList.Items(index).Selected = True
            Catch ex As Exception
                rlvChkList.BottomItem.Selected = True
            End Try
            rlvChkList.EnsureVisible(rlvChkList.SelectedItems.Item(0))
        End If

        SetProgress()

    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        If rlvChkList.Items.Count = 0 Then
            Exit Sub
        End If

        Dim strTemplateList As String = ""
        ' An empty name, including a cancelled InputBox, aborts the save.
        Dim SaveName As String = InputBox(strLng_Message(9), strLng_Message(10))
        If SaveName = "" Then
            Exit Sub
        End If

        ' A template keeps only title and description pairs, without check states, and so uses two
        ' lines per item.
        For Each tmpItem As RLVItem In rlvChkList.Items
            strTemplateList &= tmpItem.SubItems(0).Text & vbCrLf & tmpItem.SubItems(1).Text & vbCrLf
        Next
        strTemplateList &= "<END>"

        mChkTemp.CtTitle = SaveName
        mChkTemp.CtList = strTemplateList
        mChkTemp.CtCat = 0

        mChkTemp.AddData()

    End Sub

    Private Sub btnOpen_Click(sender As System.Object, e As System.EventArgs) Handles btnOpen.Click
        Using sForm As New frmSelectItem("CHLTEMP")
            ' The handler is the one-string RetunValue overload, which receives the chosen
            ' template's key.
            AddHandler sForm.RetunValue, AddressOf RetunValue
            sForm.ShowDialog()
        End Using
    End Sub
    Sub RetunValue(sender As Object, Value As String)
        mChkTemp.Set_m_DataByNo(Value)


        ' Pairs are read two lines at a time. For n items the split gives 2n+1 elements, so the
        ' last i is 2n-2 and "<END>" is skipped. Template items are appended unchecked after any
        ' existing rows.
        Dim strArray() As String = Split(mChkTemp.CtList, vbCrLf)

        For i = 0 To UBound(strArray) - 1 Step 2
            mTotalCount += 1
            AddItemToList(False, strArray(i), strArray(i + 1))
        Next
        If rlvChkList.Items.Count > 0 Then
            rlvChkList.Items(0).Selected = True
        End If

        SetProgress()
    End Sub

    Private Sub rlvChkList_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles rlvChkList.MouseMove
        ' Row tooltips are only used in the viewing layout, where the detail box is hidden.
        If mShowInputArea = True Then
            Exit Sub
        End If

        Dim item As RLVItem = rlvChkList.GetItemAt(e.X, e.Y)

        If item Is Nothing Then
            tip.SetToolTip(rlvChkList, Nothing)
            OldRow = -1
            Exit Sub
        End If

        ' OldRow stops the tooltip from being reset on every mouse move within the same row.
        ' Clearing it before setting it makes the new text show up for the new row.
        If OldRow = rlvChkList.Items.IndexOf(item) Then
            Exit Sub
        End If

        OldRow = rlvChkList.Items.IndexOf(item)
        tip.SetToolTip(rlvChkList, Nothing)
        tip.SetToolTip(rlvChkList, item.SubItems(1).Text)
    End Sub
    Private OldRow As Integer

    Private Sub ShowButtonToolTip(sender As System.Object, e As System.EventArgs) Handles btnAdd.MouseEnter, btnDelete.MouseEnter, btnOpen.MouseEnter, btnSave.MouseEnter
        ' One handler serves all four buttons, picking localized tooltip text by the control name.
        Dim btn As Button = sender
        Select Case btn.Name
            Case "btnAdd"
                tip.SetToolTip(btnAdd, strLng_Menu(30))
            Case "btnDelete"
                tip.SetToolTip(btnDelete, strLng_Menu(32))
            Case "btnOpen"
                tip.SetToolTip(btnOpen, strLng_General(73))
            Case "btnSave"
                tip.SetToolTip(btnSave, strLng_General(74))
        End Select
    End Sub
#End Region

    Private Sub rlvChkList_DoubleClick(sender As Object, e As System.EventArgs) Handles rlvChkList.DoubleClick
        If mShowInputArea AndAlso rlvChkList.SelectedItems.Count > 0 Then
            ' Only the first selected row is edited. The two-string RetunValue overload receives
            ' the edited title and description.
            Using sForm As New frmPopChkListItem(rlvChkList.SelectedItems(0).SubItems(0).Text, rlvChkList.SelectedItems(0).SubItems(1).Text)
                AddHandler sForm.RetunValue, AddressOf RetunValue
                sForm.ShowDialog()
            End Using
        End If
    End Sub
    Sub RetunValue(sender As Object, Value1 As String, Value2 As String)
        ' Writes back to the row that was selected when the popup opened and updates the detail
        ' box to match.
        rlvChkList.SelectedItems(0).SubItems(0).Text = Value1
        rlvChkList.SelectedItems(0).SubItems(1).Text = Value2
        txtDetail.Text = Value2
    End Sub

    Private Sub rlvChkList_AfterSelect(source As Object, args As RLVItemSelectionEventArgs) Handles rlvChkList.AfterSelect
        ' Shows the description of the first selected row.
        txtDetail.Text = rlvChkList.SelectedItems(0).SubItems(1).Text
    End Sub
    Private Sub rlvChkList_ItemClicked(source As Object, args As RLVClickedEventArgs) Handles rlvChkList.ItemClicked
        ' Move buttons work on one row, so they are enabled only when exactly one row is selected.
        If rlvChkList.SelectedItems.Count <> 1 Then
            pnMoveButton.Enabled = False
        Else
            pnMoveButton.Enabled = True
        End If
    End Sub
    Private Sub btnMoveUp_Click(sender As System.Object, e As System.EventArgs) Handles btnMoveUp.Click
        If rlvChkList.Items.Count > 1 Then
            If rlvChkList.SelectedItems.Count > 0 Then
                Dim toExchange As RLVItem = Nothing
                ' The row above is removed and reinserted at the selected row's old index, which
                ' moves it below the selection. With A,B,C and B selected, removing A gives B,C,
                ' and inserting at 1 gives B,A,C.
                Dim myIndex As Integer = rlvChkList.Items.IndexOf(rlvChkList.SelectedItems(0))
                If myIndex > 0 Then
                    toExchange = rlvChkList.Items(myIndex - 1)
                    rlvChkList.Items.Remove(toExchange)
                    rlvChkList.Items.Insert(myIndex, toExchange)
                Else
                    '선택된 아이템이 제일 위일경우
                End If
            Else
                '선택된 아이템이 없을 경우
            End If
        End If
    End Sub
    Private Sub btnMoveDown_Click(sender As System.Object, e As System.EventArgs) Handles btnMoveDown.Click
        If rlvChkList.Items.Count > 1 Then
            If rlvChkList.SelectedItems.Count > 0 Then
                Dim toExchange As RLVItem = Nothing
                ' The row below is removed and reinserted at the selected row's index, which moves
                ' it above the selection. With A,B,C and B selected, removing C gives A,B, and
                ' inserting at 1 gives A,C,B.
                Dim myIndex As Integer = rlvChkList.Items.IndexOf(rlvChkList.SelectedItems(0))
                If myIndex < rlvChkList.Items.Count - 1 Then
                    toExchange = rlvChkList.Items(myIndex + 1)
                    rlvChkList.Items.Remove(toExchange)
                    rlvChkList.Items.Insert(myIndex, toExchange)
                Else
                    '선택된 아이템이 제일 아래일 경우
                End If
            Else
                '선택된 아이템이 없을 경우
            End If
        End If
    End Sub
End Class

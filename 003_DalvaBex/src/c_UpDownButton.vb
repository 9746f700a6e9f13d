' Provides a pair of up/down buttons that reorder the selected row of an attached RListview and
' write the new order back through cMyMethod. MyRListview must be assigned before
' UpdateMoveButtonEnabled or either click handler runs, because all of them read MyList directly.
' Each click swaps the selected row with its neighbour in the list, then exchanges the two rows'
' stored order numbers. It then calls UpdateMoveButtonEnabled again, so the buttons match the
' row's new position.
Imports RicherComponents.Controls

Public Class c_UpDownButton

    ''' <summary>
    ''' The list this control acts on, shared by every method here and set only through MyRListview.
    ''' </summary>
    Private MyList As RListview

    Property MyRListview() As RListview
        Get
            Return MyList
        End Get
        Set(ByVal value As RListview)
            MyList = value
        End Set
    End Property

    ''' <summary>
    ''' Both buttons start disabled because no list or selection exists yet; UpdateMoveButtonEnabled
    ''' turns them on later.
    ''' </summary>
    Public Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        btnMoveDown.Enabled = False
        btnMoveUp.Enabled = False


    End Sub


    '=========================================================================================

    Public Sub UpdateMoveButtonEnabled()
        ' Moving is only offered for exactly one selected row; none or several selected rows
        ' disable both buttons.
        If MyList.SelectedItems.Count <> 1 Or MyList.Items.Count = 0 Then
            btnMoveDown.Enabled = False
            btnMoveUp.Enabled = False
            Exit Sub
        End If

        Dim intThis As Integer = MyList.Items.IndexOf(MyList.SelectedItems(0))

        Select Case MyList.ItemType
            Case RListview.MyListType.Action
                ' Action rows can only move when column 0 starts with "NA" and column 12 is not
                ' empty; any other row disables both buttons.
                If MyList.SelectedItems(0).SubItems(0).Text.Substring(0, 2) <> "NA" Then
                    btnMoveDown.Enabled = False
                    btnMoveUp.Enabled = False
                    Exit Sub
                Else
                    If MyList.SelectedItems(0).SubItems(12).Text = "" Then
                        btnMoveDown.Enabled = False
                        btnMoveUp.Enabled = False
                        Exit Sub
                    End If
                End If

                ' A neighbour only counts as the same group when its key matches. For example, a
                ' selected row "NA5" with column 3 "P1" gives ThisKey "P1NA".
                Dim ThisKey As String = MyList.Items(intThis).SubItems(3).Text + MyList.SelectedItems(0).SubItems(0).Text.Substring(0, 2)

                Dim PreKey As String
                If intThis > 0 Then
                    ' A neighbour "NA3" with column 3 "P1" also gives "P1NA", so the button is
                    ' enabled. A neighbour whose column 0 does not start with "NA" is compared by
                    ' its full column 0 text instead.
                    If MyList.Items(intThis - 1).SubItems(0).Text.Substring(0, 2) <> "NA" Then
                        PreKey = MyList.Items(intThis - 1).SubItems(0).Text
                    Else
                        PreKey = MyList.Items(intThis - 1).SubItems(3).Text + MyList.SelectedItems(0).SubItems(0).Text.Substring(0, 2)
                    End If
                Else
                    ' "NOTHING" stands for a missing neighbour at either end of the list, so the
                    ' comparison below fails there.
                    PreKey = "NOTHING"
                End If


                Dim NexKey As String
                If intThis < MyList.Items.Count - 1 Then
                    If MyList.Items(intThis + 1).SubItems(0).Text.Substring(0, 2) <> "NA" Then
                        NexKey = MyList.Items(intThis + 1).SubItems(0).Text
                    Else
                        NexKey = MyList.Items(intThis + 1).SubItems(3).Text + MyList.SelectedItems(0).SubItems(0).Text.Substring(0, 2)
                    End If
                Else
                    NexKey = "NOTHING"
                End If

                If ThisKey = PreKey Then
                    btnMoveUp.Enabled = True
                Else
                    btnMoveUp.Enabled = False
                End If

                If ThisKey = NexKey Then
                    btnMoveDown.Enabled = True
                Else
                    btnMoveDown.Enabled = False
                End If

            ' Other list types only check bounds: Up is disabled on the first row and Down on the
            ' last.
            Case Else
                If intThis = 0 Then
                    btnMoveUp.Enabled = False
                Else
                    btnMoveUp.Enabled = True
                End If

                If intThis = MyList.Items.Count - 1 Then
                    btnMoveDown.Enabled = False
                Else
                    btnMoveDown.Enabled = True
                End If
        End Select

    End Sub


    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click

        Dim intThisNo, intThatNo As Integer
        If MyList.Items.Count > 1 Then
            If MyList.SelectedItems.Count > 0 Then

                Dim MoveItem As RicherComponents.Controls.RichListViewNS.RLVItem = Nothing
                Dim intThis As Integer = MyList.Items.IndexOf(MyList.SelectedItems(0))


                If intThis > 0 Then
                    MoveItem = MyList.Items(intThis - 1)
                    ' Substring(2, ...) drops the two-character prefix and keeps the item number,
                    ' so "NA12" becomes 12.
                    intThisNo = CInt(MyList.Items(intThis).SubItems(0).Text.Substring(2, MyList.Items(intThis).SubItems(0).Text.Length - 2))
                    intThatNo = CInt(MyList.Items(intThis - 1).SubItems(0).Text.Substring(2, MyList.Items(intThis - 1).SubItems(0).Text.Length - 2))

                    ' Removing the row above shifts the selected row up to intThis - 1. Inserting
                    ' the removed row at intThis then places it directly below, which completes
                    ' the swap.
                    MyList.Items.Remove(MoveItem)

                    MyList.Items.Insert(intThis, MoveItem)
                End If

            End If
        End If

        Dim dblThisOrder, dblThatOrder As Double
        If MyList.ItemType = RListview.MyListType.Action Then
            ' Both stored order numbers are read before either one is written. Otherwise the
            ' second read would return the value that was just overwritten.
            dblThisOrder = cMyMethod.GetData.GetActOrderNoByItemNo(intThisNo)
            dblThatOrder = cMyMethod.GetData.GetActOrderNoByItemNo(intThatNo)
            cMyMethod.SaveData.UpdateActionOrder(intThisNo, dblThatOrder)
            cMyMethod.SaveData.UpdateActionOrder(intThatNo, dblThisOrder)
        ElseIf MyList.ItemType = RListview.MyListType.Project Then
            dblThisOrder = cMyMethod.GetData.GetPrjOrderNoByItemNo(intThisNo)
            dblThatOrder = cMyMethod.GetData.GetPrjOrderNoByItemNo(intThatNo)
            cMyMethod.SaveData.UpdatePrjOrder(intThisNo, dblThatOrder)
            cMyMethod.SaveData.UpdatePrjOrder(intThatNo, dblThisOrder)
        End If
        ' UpdateMoveButtonEnabled runs after the swap, so the buttons reflect the row's new index
        ' and its new neighbours.
        TableLayoutPanel1.Focus()
        UpdateMoveButtonEnabled()

    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click

        Dim intThisNo, intThatNo As Integer
        If MyList.Items.Count > 1 Then
            If MyList.SelectedItems.Count > 0 Then

                Dim MoveItem As RicherComponents.Controls.RichListViewNS.RLVItem = Nothing
                Dim intThis As Integer = MyList.Items.IndexOf(MyList.SelectedItems(0))

                If intThis < MyList.Items.Count - 1 Then
                    MoveItem = MyList.Items(intThis + 1)
                    intThisNo = CInt(MyList.Items(intThis).SubItems(0).Text.Substring(2, MyList.Items(intThis).SubItems(0).Text.Length - 2))
                    intThatNo = CInt(MyList.Items(intThis + 1).SubItems(0).Text.Substring(2, MyList.Items(intThis + 1).SubItems(0).Text.Length - 2))

                    ' The row below is removed and reinserted at intThis, above the selected row.
                    ' This pushes the selected row down to intThis + 1.
                    MyList.Items.Remove(MoveItem)
                    MyList.Items.Insert(intThis, MoveItem)
                End If
            End If
        End If

        Dim dblThisOrder, dblThatOrder As Double
        If MyList.ItemType = RListview.MyListType.Action Then
            ' As in the Up handler, the two order values are exchanged, so the stored order
            ' follows the new list position.
            dblThisOrder = cMyMethod.GetData.GetActOrderNoByItemNo(intThisNo)
            dblThatOrder = cMyMethod.GetData.GetActOrderNoByItemNo(intThatNo)
            cMyMethod.SaveData.UpdateActionOrder(intThisNo, dblThatOrder)
            cMyMethod.SaveData.UpdateActionOrder(intThatNo, dblThisOrder)
        ElseIf MyList.ItemType = RListview.MyListType.Project Then
            dblThisOrder = cMyMethod.GetData.GetPrjOrderNoByItemNo(intThisNo)
            dblThatOrder = cMyMethod.GetData.GetPrjOrderNoByItemNo(intThatNo)
            cMyMethod.SaveData.UpdatePrjOrder(intThisNo, dblThatOrder)
            cMyMethod.SaveData.UpdatePrjOrder(intThatNo, dblThisOrder)
        End If
        TableLayoutPanel1.Focus()
        UpdateMoveButtonEnabled()

    End Sub

End Class

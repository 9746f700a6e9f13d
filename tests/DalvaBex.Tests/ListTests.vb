Imports System.Linq
Imports System.Reflection
Imports DalvaBex

''' <summary>
''' Shared by the list, workflow and view tests: rows added through the program's data classes,
''' and user actions (a row click, a dialog answered, a control event) raised as the user raises them.
''' </summary>
Friend Module TestRows
    Friend Function AddInbox(ByVal memo As String) As cInbox
        Dim rtb As New RichTextBox With {.Text = memo}
        Dim item As New cInbox With {.IbCollectDate = Now.Date, .IbMemo = memo, .IbMemoRTF = rtb.Rtf, .IbAttachLink = "None"}
        item.AddData(True)
        Return item
    End Function

    ''' <summary>An undone, untimed next action (category Unfiled, context Anywhere) due on a day.</summary>
    Friend Function AddAction(ByVal title As String, ByVal due As Date) As cAction
        Dim act As New cAction With {.NaTitle = title, .NaMemo = "", .NaMemoRTF = "", .NaCat = 1, .NaContext = 11,
            .NaCreateDate = Now.Date, .NaDatedChk = True, .NaDueDate = due, .NaStartTime = "", .NaEndTime = "",
            .NaAlarmDate = Nothing, .NaAlarmTime = "", .NaAlarmSound = "", .NaContLink = "None", .NaWFTitle = "",
            .NaWFDate = Nothing, .NaWFTime = "", .NaRepEndDate = Nothing, .NaAttachLink = "None", .NaCheckList = "None"}
        act.AddData(True)
        Return act
    End Function

    ''' <summary>
    ''' Runs a click on the dialog of type T once it is shown (ShowDialog blocks the test), and
    ''' closes it if it is still open on a later tick, so a save that fails ends the test.
    ''' </summary>
    Friend Sub WhenDialogShown(Of T As Form)(ByVal save As Action(Of T))
        Dim timer As New Timer With {.Interval = 200}
        Dim dlg As T = Nothing
        AddHandler timer.Tick,
            Sub()
                If dlg Is Nothing Then
                    dlg = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                    If dlg IsNot Nothing Then save(dlg)
                Else
                    timer.Dispose()
                    If Not dlg.IsDisposed AndAlso dlg.Visible Then dlg.Close()
                End If
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Types a file name into the next open-file dialog and presses Open, then closes the message
    ''' box that follows, if any, until the returned timer is disposed.
    ''' </summary>
    Friend Function AnswerFileDialog(ByVal fileName As String) As IDisposable
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                For Each shown As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToArray()
                    Select Case shown.GetType().Name
                        Case "DialogForm"
                            shown.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                            shown.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                        Case "MessageBoxForm"
                            shown.Close()
                    End Select
                Next
            End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>
    ''' Presses the button with this text (Yes, OK …) on the next message box that is shown.
    ''' </summary>
    Friend Sub WhenMessageBoxShown(ByVal buttonText As String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm")
                If box Is Nothing Then Return
                timer.Dispose()
                box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = buttonText).PerformClick()
            End Sub
        timer.Start()
    End Sub

    ''' <summary>The item keys (type and number, as "NA12") of a list's rows, in order.</summary>
    Friend Function Keys(ByVal lst As RListview) As String()
        Return lst.Items.Select(Function(i) i.SubItems(0).Text).ToArray()
    End Function

    ''' <summary>A left click at the right end of a shown row (away from the check boxes).</summary>
    Friend Sub ClickRow(ByVal lst As RListview, ByVal item As RicherComponents.Controls.RichListViewNS.RLVItem)
        lst.ClearSelection()
        item.Selected = True
        Dim bounds As Drawing.Rectangle = DirectCast(lst, ListView).Items.Cast(Of ListViewItem).First(Function(r) r.Tag Is item).Bounds
        Raise(lst, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, bounds.Right - 5, bounds.Y + bounds.Height \ 2, 0))
    End Sub

    ''' <summary>Raises a protected On… event method of a control, as a user action would.</summary>
    Friend Sub Raise(ByVal target As Control, ByVal onMethod As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {args.GetType()}, Nothing).Invoke(target, New Object() {args})
    End Sub
End Module

Public Class ListTests
    ' An inbox list set up as cfrmInbox's designer sets rlstInbox, on a shown form.
    Private Shared Function NewInboxList(ByVal host As Form) As RListview
        Dim lst As New RListview With {.CMenuType = RListview.ContextMenuType.Inbox, .ItemHeight = 20, .Dock = DockStyle.Fill}
        lst.ItemType = RListview.MyListType.Inbox
        host.Controls.Add(lst)
        host.Show()
        Return lst
    End Function

    <Fact>
    Public Sub ClickOnInboxRowLoadsItAndRaisesNeedToUpdateDetails()
        TestData.NewDataFile()
        Dim first As cInbox = AddInbox("Buy stamps")
        Dim second As cInbox = AddInbox("Call the plumber")
        Using host As New Form With {.Width = 400, .Height = 300}
            Dim lst As RListview = NewInboxList(host)
            Dim raised As Integer = 0
            AddHandler lst.NeedToUpdateDetails, Sub() raised += 1

            cSetItemToList.Inbox.AddInboxList(lst, RowSelection.FIRST_ROW, True)
            Assert.Equal(New String() {"IB" & first.IbNo, "IB" & second.IbNo}, lst.Items.Select(Function(i) i.SubItems(0).Text).ToArray())
            Assert.Equal(first.IbNo, mInbox.IbNo)

            ClickRow(lst, lst.Items(1))

            Assert.Equal("IB" & second.IbNo, lst.SelectedItemTypeNo)
            Assert.Equal("Call the plumber", mInbox.IbMemo)
            Assert.Equal(2, raised)
        End Using
    End Sub

    ' RowSelection.SELECTED (cfrmInbox.UpdateScreen): the remembered row is selected again after
    ' a refill; when it is gone, the first row is selected, loaded and remembered instead.
    <Fact>
    Public Sub SelectedRowSelectionKeepsTheRememberedRowOrFallsBackToTheFirst()
        TestData.NewDataFile()
        Dim first As cInbox = AddInbox("Buy stamps")
        Dim second As cInbox = AddInbox("Call the plumber")
        Using host As New Form
            Dim lst As RListview = NewInboxList(host)

            lst.SelectedItemTypeNo = "IB" & second.IbNo
            cSetItemToList.Inbox.AddInboxList(lst, RowSelection.SELECTED, True)
            Assert.Equal(New RicherComponents.Controls.RichListViewNS.RLVItem() {lst.Items(1)}, lst.SelectedItems.ToArray())
            Assert.Equal(second.IbNo, mInbox.IbNo)

            second.DeleteDataByNo(second.IbNo)
            cSetItemToList.Inbox.AddInboxList(lst, RowSelection.SELECTED, True)
            Assert.Equal(New RicherComponents.Controls.RichListViewNS.RLVItem() {lst.Items(0)}, lst.SelectedItems.ToArray())
            Assert.Equal("IB" & first.IbNo, lst.SelectedItemTypeNo)
            Assert.Equal(first.IbNo, mInbox.IbNo)
        End Using
    End Sub
End Class

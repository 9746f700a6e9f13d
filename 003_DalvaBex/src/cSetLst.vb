' Builds, sizes, labels and colours the columns and rows of RListview lists, choosing a layout
' from the list's ItemType. SetColumesToList rebuilds the column set through one of the Add
' methods, and the matching Resize method then fits date columns to the list's date pattern and
' stretches one text column over the leftover width. SetText and SetColVisiable address columns by
' the positions the Add methods create, so they only make sense after the matching Add has run.
' The colouring methods read row subitems by fixed positions, take a row kind from the first two
' characters of subitem 0, and share one cache of strikeout fonts.
Imports RicherComponents.Controls

''' <summary>
''' Every member is Shared, so callers use the class without creating an instance.
''' </summary>
Public NotInheritable Class cSetLst
    ''Set Colume To List
    Public Shared Sub SetColumesToList(ByVal MyList As RListview)
        ' Each Add method clears the columns before adding its own, so calling this again for the
        ' same type rebuilds the layout rather than appending to it.
        Select Case MyList.ItemType
            Case RListview.MyListType.Actions
                AddActionListCols(MyList)
            Case RListview.MyListType.Contacts
                AddContactListCols(MyList)
            Case RListview.MyListType.Inbox
                AddInboxListCols(MyList)
            Case RListview.MyListType.Projects
                AddProjectListCols(MyList)
            Case RListview.MyListType.SomeDay
                AddSMListCols(MyList)
            Case RListview.MyListType.Notes
                AddNoteListCols(MyList)
            Case RListview.MyListType.Habits
                AddHabitListCols(MyList)
            Case RListview.MyListType.Day
                ' A Day list ends up with no columns at all.
                MyList.Columns.Clear()
            ' None matches but does nothing, so whatever columns the list already has stay as they
            ' are.
            Case RListview.MyListType.None
        End Select
    End Sub
    ''Resize List Colume
    Public Shared Sub ResizeColume(ByVal MyList As RListview)
        ' Day and None have no case here, so their column widths are left alone. Each Resize
        ' method indexes columns by position, so it expects the layout made by the matching Add
        ' method.
        Select Case MyList.ItemType
            Case RListview.MyListType.Actions
                ResizeActionList(MyList)
            Case RListview.MyListType.Contacts
                ResizeContacttList(MyList)
            Case RListview.MyListType.Inbox
                ResizeInboxList(MyList)
            Case RListview.MyListType.Projects
                ResizeProjectList(MyList)
            Case RListview.MyListType.SomeDay
                ResizeSMList(MyList)
            Case RListview.MyListType.Notes
                ResizeNoteList(MyList)
            Case RListview.MyListType.Habits
                ResizeHabitList(MyList)
        End Select
    End Sub
    ''Set Text to Columes
    Public Shared Sub SetText(ByVal MyList As RListview)
        ' The indexes follow the Add layouts; for Actions, 1 is Project, 2 Action, 4 Due, 12
        ' Context and 13 Category. Captions come from the strLng_ arrays by index, and columns not
        ' listed, such as the icon columns, are not relabelled here.
        Select Case MyList.ItemType
            Case RListview.MyListType.Actions
                MyList.Columns(1).Text = strLng_General(6)
                MyList.Columns(2).Text = strLng_General(5)
                MyList.Columns(4).Text = strLng_Action(4)
                MyList.Columns(12).Text = strLng_Action(3)
                MyList.Columns(13).Text = strLng_Action(2)
            Case RListview.MyListType.Contacts
                MyList.Columns(1).Text = strLng_Contact(3)
                MyList.Columns(2).Text = strLng_Contact(0)
                MyList.Columns(3).Text = strLng_Contact(2)
                MyList.Columns(6).Text = strLng_Action(2)
            Case RListview.MyListType.Inbox
                MyList.Columns(1).Text = strLng_Action(1)
                MyList.Columns(2).Text = strLng_Action(0)
            Case RListview.MyListType.Projects
                MyList.Columns(1).Text = strLng_General(6)
                MyList.Columns(2).Text = strLng_Project(5)
                MyList.Columns(3).Text = strLng_Project(6)
                MyList.Columns(8).Text = strLng_Project(3)
                MyList.Columns(9).Text = strLng_Project(1)
            Case RListview.MyListType.SomeDay
                MyList.Columns(1).Text = strLng_Action(1)
                MyList.Columns(2).Text = strLng_Action(0)
                MyList.Columns(3).Text = strLng_General(30)
                MyList.Columns(6).Text = strLng_Action(2)
            Case RListview.MyListType.Notes
                MyList.Columns(1).Text = strLng_Action(1)
                MyList.Columns(2).Text = strLng_Action(0)
                MyList.Columns(3).Text = strLng_Action(30)
                MyList.Columns(6).Text = strLng_Action(2)
            Case RListview.MyListType.Habits
                MyList.Columns(1).Text = strLng_Action(1)
                MyList.Columns(2).Text = strLng_Project(5)
                MyList.Columns(3).Text = strLng_Project(6)
        End Select
    End Sub
    ''Set Columes visables with this colume of Document String
    Public Shared Sub SetColVisiable(ByVal MyList As RListview, ByVal strCol As String)
        ' strCol is a comma-separated list of flags, and flag i controls column i + 1, so column 0
        ' (the hidden IDNo) is never touched. For "1,0,1", column 1 is shown, column 2 hidden and
        ' column 3 shown. A flag other than "0" or "1" leaves its column's visibility unchanged.
        Dim MyArr() As String = Split(strCol, ",")
        Dim i As Integer
        For i = 0 To UBound(MyArr)
            Select Case MyArr(i)
                Case "0"
                    MyList.Columns(i + 1).Visible = False
                Case "1"
                    MyList.Columns(i + 1).Visible = True
            End Select
        Next
    End Sub


#Region "Actions List Columes"
    ''' <summary>
    ''' The column order set here is what SetText, ResizeActionList and the colouring methods depend
    ''' on. Subitem 2 is the checkable Action text, 3 the hidden DueC value used in date
    ''' comparisons, and 4 the displayed Due date.
    ''' </summary>
    Public Shared Sub AddActionListCols(ByVal MyList As RListview)
        MyList.Columns.Clear()
        ' The image list must be assigned before the IndexOfKey lookups below, because they search
        ' MyList.ImageList. A key that is not in the list yields -1.
        MyList.ImageList = frmIcons.imgForList
        ' IDNo and DueC are added with zero width and also hidden below, so they hold values
        ' without taking display space.
        MyList.Columns.Add("IDNo", 0)
        MyList.Columns.Add("Project", 80, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("Action", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("DueC", 0)
        MyList.Columns.Add("Due", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("Memo", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("ChkLst", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoContact", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoAttach", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoWait", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoProject", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoPrivate", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("Context", 80, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("Category", 80, ContentAlignment.MiddleLeft)

        MyList.Columns(0).Visible = False
        ' The check state of column 2 is what the colouring methods read as "completed".
        MyList.Columns(2).CheckBoxes = True
        MyList.Columns(2).CheckBoxStyle = RichListViewNS.RLVCheckBoxTypes.Standard
        MyList.Columns(3).Visible = False
        ' Columns 5 to 11 all follow the same pattern: a header image from the shared image list,
        ' centred, and excluded from sorting.
        MyList.Columns(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("Note")
        MyList.Columns(5).SortType = RLVCommon.SortTypes.None
        MyList.Columns(5).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(6).ImageIndex = MyList.ImageList.Images.IndexOfKey("ChkList")
        MyList.Columns(6).SortType = RLVCommon.SortTypes.None
        MyList.Columns(6).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(7).ImageIndex = MyList.ImageList.Images.IndexOfKey("Contact")
        MyList.Columns(7).SortType = RLVCommon.SortTypes.None
        MyList.Columns(7).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(8).ImageIndex = MyList.ImageList.Images.IndexOfKey("Attach")
        MyList.Columns(8).SortType = RLVCommon.SortTypes.None
        MyList.Columns(8).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(9).ImageIndex = MyList.ImageList.Images.IndexOfKey("WaitLink")
        MyList.Columns(9).SortType = RLVCommon.SortTypes.None
        MyList.Columns(9).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(10).ImageIndex = MyList.ImageList.Images.IndexOfKey("Project")
        MyList.Columns(10).SortType = RLVCommon.SortTypes.None
        MyList.Columns(10).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(11).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
        MyList.Columns(11).SortType = RLVCommon.SortTypes.None
        MyList.Columns(11).ImageAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' The Due column is first set to the measured width of a sample date pattern plus 8 pixels.
    ''' Action then takes the rest: the list width minus every other visible column minus 21. For
    ''' example, a 600-pixel list whose other visible columns sum to 400 gives Action 179 pixels.
    ''' </summary>
    Public Shared Sub ResizeActionList(ByVal MyList As RListview)
        Dim Width As Integer = MyList.Width
        Dim i As Integer = 0
        Dim strFormat As String = ""
        ' Each DateFormat value maps to a sample made of zeros and dashes, which is then measured
        ' in the list's font. Any other value leaves the sample empty.
        Select Case MyList.DateFormat
            Case RListview.DateFormating.form00_00
                strFormat = "00-00"
            Case RListview.DateFormating.form00_00_00
                strFormat = "00-00-00"
            Case RListview.DateFormating.form0000_00_00
                strFormat = "0000-00-00"
        End Select
        ' Using disposes the Graphics object after the single measurement. CInt rounds to the
        ' nearest integer, so a measured 61.4 plus 8 gives 69.
        Using g As Graphics = MyList.CreateGraphics
            MyList.Columns(4).Width = CInt(g.MeasureString(strFormat, MyList.Font).Width + 8)
        End Using

        ' The sum includes the Due width set just above, so the measurement must come first.
        ' Hidden columns such as IDNo and DueC do not count, and the Action column is skipped by
        ' its name.
        For Each MyCol As RichListViewNS.RLVColumn In MyList.Columns
            If MyCol.Visible AndAlso MyCol.Name <> "Action" Then i += MyCol.Width
        Next
        MyList.Columns(2).Width = Width - i - 21
    End Sub
#End Region

#Region "Project List Colume"

    ''' <summary>
    ''' Project is column 1 and is the stretchable column. StartDate and EndDate are columns 2 and
    ''' 3, Progress is column 8, and Status is column 9, whose number SetProjectListColor reads.
    ''' IDNo is added without a width but is hidden below.
    ''' </summary>
    Public Shared Sub AddProjectListCols(ByVal MyList As RListview)
        MyList.Columns.Clear()
        MyList.ImageList = frmIcons.imgForList
        MyList.Columns.Add("IDNo")
        MyList.Columns.Add("Project", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("StartDate", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("EndDate", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoMemo", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoContact", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoAttach", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoPrivate", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("Progress", 70, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("Status", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("Category", 80, ContentAlignment.MiddleLeft)

        MyList.Columns(0).Visible = False
        MyList.Columns(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("Note")
        MyList.Columns(4).SortType = RLVCommon.SortTypes.None
        MyList.Columns(4).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("Contact")
        MyList.Columns(5).SortType = RLVCommon.SortTypes.None
        MyList.Columns(5).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(6).ImageIndex = MyList.ImageList.Images.IndexOfKey("Attach")
        MyList.Columns(6).SortType = RLVCommon.SortTypes.None
        MyList.Columns(6).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(7).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
        MyList.Columns(7).SortType = RLVCommon.SortTypes.None
        MyList.Columns(7).ImageAlignment = HorizontalAlignment.Center
        ' Progress shows an embedded uc_ProcessBar control under the Subitem_Editing display
        ' condition, and sorting on this column is turned off.
        MyList.Columns(8).EmbeddedControlTemplateType = GetType(uc_ProcessBar)
        MyList.Columns(8).EmbeddedControlType = RLVCommon.GEmbeddedControlTypes.Control
        MyList.Columns(8).EmbeddedDisplayConditions = RLVCommon.GEmbeddedDisplayConditions.Subitem_Editing
        MyList.Columns(8).SortType = RLVCommon.SortTypes.None
        ' Status gets a centred header icon but keeps its default sort type, unlike the other icon
        ' columns.
        MyList.Columns(9).ImageIndex = MyList.ImageList.Images.IndexOfKey("Status")
        MyList.Columns(9).ImageAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Both date columns get the same measured width, the pattern width plus 8. Project then
    ''' receives the list width minus the other visible columns minus 21.
    ''' </summary>
    Public Shared Sub ResizeProjectList(ByVal MyList As RListview)
        Dim C As Integer = 0
        Dim strFormat As String = ""
        Select Case MyList.DateFormat
            Case RListview.DateFormating.form00_00
                strFormat = "00-00"
            Case RListview.DateFormating.form00_00_00
                strFormat = "00-00-00"
            Case RListview.DateFormating.form0000_00_00
                strFormat = "0000-00-00"
        End Select
        MyList.Columns(2).Width = CInt(MyList.CreateGraphics.MeasureString(strFormat, MyList.Font).Width + 8)
        MyList.Columns(3).Width = CInt(MyList.CreateGraphics.MeasureString(strFormat, MyList.Font).Width + 8)
        For Each MyCol As RichListViewNS.RLVColumn In MyList.Columns
            ' In VB the = comparison binds tighter than Not, so this reads as "visible and not
            ' named Project". And evaluates both sides, which makes no difference for two plain
            ' Booleans.
            If MyCol.Visible And Not MyCol.Name = "Project" Then C += MyCol.Width
        Next
        MyList.Columns(1).Width = MyList.Width - C - 21
    End Sub
#End Region

#Region "Contact List Colume"
''' <summary>
''' The Contacts layout has no date columns. ShownName, column 1, is the one the resize stretches,
''' and columns 4 and 5 are icon-only and unsortable.
''' </summary>
Public Shared Sub AddContactListCols(ByVal MyList As RListview)
    MyList.Columns.Clear()
    MyList.ImageList = frmIcons.imgForList
    MyList.Columns.Add("IDNo", 0)
    MyList.Columns.Add("ShownName", 150, ContentAlignment.MiddleLeft)
    MyList.Columns.Add("Name", 150, ContentAlignment.MiddleLeft)
    MyList.Columns.Add("Company", 150, ContentAlignment.MiddleLeft)
    MyList.Columns.Add("icoMemo", 22, ContentAlignment.MiddleLeft)
    MyList.Columns.Add("icoPrivate", 22, ContentAlignment.MiddleLeft)
    MyList.Columns.Add("Category", 80, ContentAlignment.MiddleLeft)

    MyList.Columns(0).Visible = False
    MyList.Columns(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("Note")
    MyList.Columns(4).SortType = RLVCommon.SortTypes.None
    MyList.Columns(4).ImageAlignment = HorizontalAlignment.Center
    MyList.Columns(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
    MyList.Columns(5).SortType = RLVCommon.SortTypes.None
    MyList.Columns(5).ImageAlignment = HorizontalAlignment.Center
End Sub

    ''' <summary>
    ''' Only ShownName is changed, and the other columns keep their widths. Hidden columns such as
    ''' IDNo are left out of the sum.
    ''' </summary>
    Public Shared Sub ResizeContacttList(ByVal MyList As RListview)
        Dim i As Integer = 0
        For Each MyCol As RichListViewNS.RLVColumn In MyList.Columns
            If MyCol.Visible And Not MyCol.Name = "ShownName" Then i += MyCol.Width
        Next
        MyList.Columns(1).Width = MyList.Width - i - 21
    End Sub
#End Region
#Region "Inbox List Columes"
    ''' <summary>
    ''' Title is column 1 and stretchable, and CollectDate is column 2, the only date column. Attach
    ''' and LockOn are icon-only at columns 3 and 4.
    ''' </summary>
    Public Shared Sub AddInboxListCols(ByVal MyList As RListview)
        MyList.Columns.Clear()
        MyList.ImageList = frmIcons.imgForList
        MyList.Columns.Add("IDNo", 0)
        MyList.Columns.Add("Title", 150, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("CollectDate", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoAttach", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoPrivate", 22, ContentAlignment.MiddleLeft)

        MyList.Columns(0).Visible = False
        MyList.Columns(3).ImageIndex = MyList.ImageList.Images.IndexOfKey("Attach")
        MyList.Columns(3).SortType = RLVCommon.SortTypes.None
        MyList.Columns(3).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
        MyList.Columns(4).SortType = RLVCommon.SortTypes.None
        MyList.Columns(4).ImageAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' Only CollectDate is fitted to the date pattern before Title is stretched over the remaining
    ''' width.
    ''' </summary>
    Public Shared Sub ResizeInboxList(ByVal MyList As RListview)
        Dim i As Integer = 0
        Dim strFormat As String = ""
        Select Case MyList.DateFormat
            Case RListview.DateFormating.form00_00
                strFormat = "00-00"
            Case RListview.DateFormating.form00_00_00
                strFormat = "00-00-00"
            Case RListview.DateFormating.form0000_00_00
                strFormat = "0000-00-00"
        End Select
        MyList.Columns(2).Width = CInt(MyList.CreateGraphics.MeasureString(strFormat, MyList.Font).Width + 8)
        For Each MyCol As RichListViewNS.RLVColumn In MyList.Columns
            If MyCol.Visible And Not MyCol.Name = "Title" Then i += MyCol.Width
        Next
        MyList.Columns(1).Width = MyList.Width - i - 21
    End Sub
#End Region

#Region "Note List Colume"
    ''' <summary>
    ''' Notes use the same seven-column layout as SomeDay lists: Title, two date columns, two icon
    ''' columns and Category.
    ''' </summary>
    Public Shared Sub AddNoteListCols(ByVal MyList As RListview)
        MyList.Columns.Clear()
        MyList.ImageList = frmIcons.imgForList
        MyList.Columns.Add("IDNo", 0)
        MyList.Columns.Add("Title", 150, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("InputDate", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("ModifyDate", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoAttach", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoPrivate", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("Category", 80, ContentAlignment.MiddleLeft)

        MyList.Columns(0).Visible = False
        MyList.Columns(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("Attach")
        MyList.Columns(4).SortType = RLVCommon.SortTypes.None
        MyList.Columns(4).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
        MyList.Columns(5).SortType = RLVCommon.SortTypes.None
        MyList.Columns(5).ImageAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' InputDate and ModifyDate are both fitted to the date pattern, then Title takes the remaining
    ''' width less 21.
    ''' </summary>
    Public Shared Sub ResizeNoteList(ByVal MyList As RListview)
        Dim i As Integer = 0
        Dim strFormat As String = ""
        Select Case MyList.DateFormat
            Case RListview.DateFormating.form00_00
                strFormat = "00-00"
            Case RListview.DateFormating.form00_00_00
                strFormat = "00-00-00"
            Case RListview.DateFormating.form0000_00_00
                strFormat = "0000-00-00"
        End Select
        MyList.Columns(2).Width = CInt(MyList.CreateGraphics.MeasureString(strFormat, MyList.Font).Width + 8)
        MyList.Columns(3).Width = CInt(MyList.CreateGraphics.MeasureString(strFormat, MyList.Font).Width + 8)
        For Each MyCol As RichListViewNS.RLVColumn In MyList.Columns
            If MyCol.Visible And Not MyCol.Name = "Title" Then i += MyCol.Width
        Next
        MyList.Columns(1).Width = MyList.Width - i - 21
    End Sub
#End Region

#Region "SomeDay List Columes"
    ''' <summary>
    ''' This layout is identical to the Notes layout, so ResizeSMList and ResizeNoteList compute
    ''' widths the same way.
    ''' </summary>
    Public Shared Sub AddSMListCols(ByVal MyList As RListview)
        MyList.Columns.Clear()
        MyList.ImageList = frmIcons.imgForList
        MyList.Columns.Add("IDNo", 0)
        MyList.Columns.Add("Title", 150, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("InputDate", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("ModifyDate", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoAttach", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoPrivate", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("Category", 80, ContentAlignment.MiddleLeft)

        MyList.Columns(0).Visible = False
        MyList.Columns(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("Attach")
        MyList.Columns(4).SortType = RLVCommon.SortTypes.None
        MyList.Columns(4).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
        MyList.Columns(5).SortType = RLVCommon.SortTypes.None
        MyList.Columns(5).ImageAlignment = HorizontalAlignment.Center

    End Sub
    ''' <summary>
    ''' Same steps as ResizeNoteList: columns 2 and 3 are measured, then Title, column 1, is
    ''' stretched.
    ''' </summary>
    Public Shared Sub ResizeSMList(ByVal MyList As RListview)
        Dim i As Integer = 0
        Dim strFormat As String = ""
        Select Case MyList.DateFormat
            Case RListview.DateFormating.form00_00
                strFormat = "00-00"
            Case RListview.DateFormating.form00_00_00
                strFormat = "00-00-00"
            Case RListview.DateFormating.form0000_00_00
                strFormat = "0000-00-00"
        End Select
        MyList.Columns(2).Width = CInt(MyList.CreateGraphics.MeasureString(strFormat, MyList.Font).Width + 8)
        MyList.Columns(3).Width = CInt(MyList.CreateGraphics.MeasureString(strFormat, MyList.Font).Width + 8)
        For Each MyCol As RichListViewNS.RLVColumn In MyList.Columns
            If MyCol.Visible And Not MyCol.Name = "Title" Then i += MyCol.Width
        Next
        MyList.Columns(1).Width = MyList.Width - i - 21
    End Sub
#End Region

#Region "Habit List Columes"
    ''' <summary>
    ''' Habits have Title, StartDate and EndDate, plus two icon columns at 4 and 5, with no Category
    ''' column.
    ''' </summary>
    Public Shared Sub AddHabitListCols(ByVal MyList As RListview)
        MyList.Columns.Clear()
        MyList.ImageList = frmIcons.imgForList
        MyList.Columns.Add("IDNo", 0)
        MyList.Columns.Add("Title", 150, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("StartDate", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("EndDate", 100, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoMemo", 22, ContentAlignment.MiddleLeft)
        MyList.Columns.Add("icoPrivate", 22, ContentAlignment.MiddleLeft)

        MyList.Columns(0).Visible = False
        MyList.Columns(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("Note")
        MyList.Columns(4).SortType = RLVCommon.SortTypes.None
        MyList.Columns(4).ImageAlignment = HorizontalAlignment.Center
        MyList.Columns(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
        MyList.Columns(5).SortType = RLVCommon.SortTypes.None
        MyList.Columns(5).ImageAlignment = HorizontalAlignment.Center

    End Sub
    ''' <summary>
    ''' Both habit date columns get the measured pattern width, then Title absorbs the rest.
    ''' </summary>
    Public Shared Sub ResizeHabitList(ByVal MyList As RListview)
        Dim i As Integer = 0
        Dim strFormat As String = ""
        Select Case MyList.DateFormat
            Case RListview.DateFormating.form00_00
                strFormat = "00-00"
            Case RListview.DateFormating.form00_00_00
                strFormat = "00-00-00"
            Case RListview.DateFormating.form0000_00_00
                strFormat = "0000-00-00"
        End Select
        MyList.Columns(2).Width = CInt(MyList.CreateGraphics.MeasureString(strFormat, MyList.Font).Width + 8)
        MyList.Columns(3).Width = CInt(MyList.CreateGraphics.MeasureString(strFormat, MyList.Font).Width + 8)
        For Each MyCol As RichListViewNS.RLVColumn In MyList.Columns
            If MyCol.Visible And Not MyCol.Name = "Title" Then i += MyCol.Width
        Next
        MyList.Columns(1).Width = MyList.Width - i - 21
    End Sub
#End Region

#Region "Set List Item Color"
    ''' <summary>
    ''' Font equality compares font properties, so any font equal to a cached key reuses the same
    ''' strikeout font. The cached fonts are shared by every subitem they are assigned to and are
    ''' never removed here.
    ''' </summary>
    Private Shared ReadOnly mStrikeoutFonts As New Dictionary(Of Font, Font)
    ''' <summary>
    ''' The new font keeps the base style and adds Strikeout; a Bold base gives Bold plus Strikeout.
    ''' The key is stored as a clone rather than the caller's instance.
    ''' </summary>
    Private Shared Function GetStrikeoutFont(ByVal baseFont As Font) As Font
        Dim f As Font = Nothing
        If Not mStrikeoutFonts.TryGetValue(baseFont, f) Then
            f = New Font(baseFont, baseFont.Style Or FontStyle.Strikeout)
            mStrikeoutFonts.Add(CType(baseFont.Clone(), Font), f)
        End If
        Return f
    End Function

    ''Set List Color With Use Action Color
    Public Shared Sub SetListColorWithActionColor(ByVal MyList As RListview, ByVal MyDate As Date)
        ' Due dates are compared as strings against this value, with ordinary string ordering. The
        ' order matches date order only when subitem 3 holds the same fixed-width form that
        ' DateToDBStr produces.
        Dim MyDateStr As String = cMyMethod.Change.DateToDBStr(MyDate)
        Dim strKind As String
        For Each MyItem As RichListViewNS.RLVItem In MyList.Items
            ' The row kind is the first two characters of the ID in subitem 0. An ID shorter than
            ' two characters makes Substring throw.
            strKind = MyItem.SubItems.Item(0).Text.Substring(0, 2)
            Select Case strKind
                ' NA and WF rows get a grey project column. A checked row gets the completed
                ' colour, plus strikeout when pf_StrikeoutLine is on. An unchecked row is coloured
                ' by its DueC value: empty uses the no-date colour, earlier than MyDate the past
                ' colour, equal the current colour, and later the future colour. Only the Action
                ' and Due columns change.
                Case "NA", "WF"
                    MyItem.SubItems(1).ForeColor = Color.Gray
                    If MyItem.SubItems(2).Checked Then
                        MyItem.SubItems(2).ForeColor = pf_CompleteColor
                        MyItem.SubItems(4).ForeColor = pf_CompleteColor
                        If pf_StrikeoutLine Then
                            MyItem.SubItems(2).Font = GetStrikeoutFont(MyList.Font)
                            MyItem.SubItems(4).Font = GetStrikeoutFont(MyList.Font)
                        End If
                    Else
                        If MyItem.SubItems(3).Text = "" Then
                            MyItem.SubItems(2).ForeColor = pf_NoDateColor
                            MyItem.SubItems(4).ForeColor = pf_NoDateColor
                        ElseIf MyItem.SubItems(3).Text < MyDateStr Then
                            MyItem.SubItems(2).ForeColor = pf_PastDateColor
                            MyItem.SubItems(4).ForeColor = pf_PastDateColor
                        ElseIf MyItem.SubItems(3).Text = MyDateStr Then
                            MyItem.SubItems(2).ForeColor = pf_CurrentDateColor
                            MyItem.SubItems(4).ForeColor = pf_CurrentDateColor
                        ElseIf MyItem.SubItems(3).Text > MyDateStr Then
                            MyItem.SubItems(2).ForeColor = pf_FutureDateColor
                            MyItem.SubItems(4).ForeColor = pf_FutureDateColor
                        End If
                    End If
                ' SD and CM rows recolour only the Action column. Rows of any other kind, and
                ' cases not matched, keep whatever colours they already had, because nothing is
                ' reset first.
                Case "SD"
                    MyItem.SubItems(2).ForeColor = pf_AnnColor
                Case "CM"
                    MyItem.SubItems(2).ForeColor = pf_MemoOnCal
                Case "SM"
                    ' SM rows change only when they have a due value earlier than MyDate;
                    ' otherwise their colours are left as they are.
                    If MyItem.SubItems(3).Text <> "" AndAlso MyItem.SubItems(3).Text < MyDateStr Then
                        MyItem.SubItems(2).ForeColor = pf_PastDateColor
                        MyItem.SubItems(4).ForeColor = pf_PastDateColor
                    End If
            End Select
        Next
    End Sub

    ''Set Uncheck Action Color
    Public Shared Sub SetUncheckActionColor(ByVal MyItem As RichListViewNS.RLVItem)
        Dim MyDate As Date
        Dim MyDateStr As String
        Select Case IngDisplay
            Case MyDisplay.Week
                MyDateStr = cMyMethod.Change.DateToDBStr(MainForm.ctrWeek.C_CalWeek1.CurrentDate)
            Case MyDisplay.Month
                MyDateStr = cMyMethod.Change.DateToDBStr(MyDate)
        End Select
    End Sub

    ''Set List Color With Not Use Action Color
    Public Shared Sub SetListColorWithoutActionColor(ByVal MyList As RListview, ByVal MyDate As Date)
        ' Without action colouring, SD and CM recolour column 1 rather than column 2. NA and WF
        ' rows change only when checked, so unchecked rows keep their existing colours.
        Dim MyDateStr As String = cMyMethod.Change.DateToDBStr(MyDate)
        Dim strKind As String
        For Each MyItem As RichListViewNS.RLVItem In MyList.Items
            strKind = MyItem.SubItems.Item(0).Text.Substring(0, 2)
            Select Case strKind
                Case "SD"
                    MyItem.SubItems(1).ForeColor = pf_AnnColor
                Case "CM"
                    MyItem.SubItems(1).ForeColor = pf_MemoOnCal
                Case "NA", "WF"
                    If MyItem.SubItems(2).Checked Then
                        MyItem.SubItems(2).ForeColor = pf_CompleteColor
                        MyItem.SubItems(4).ForeColor = pf_CompleteColor
                        If pf_StrikeoutLine Then
                            MyItem.SubItems(2).Font = GetStrikeoutFont(MyList.Font)
                            MyItem.SubItems(4).Font = GetStrikeoutFont(MyList.Font)
                        End If
                    End If
            End Select
        Next
    End Sub

    ''Set Action Back Color In Project List
    Public Shared Sub SetActionInPrjListColor(ByVal MyList As RListview)
        ' Rows are first coloured against today's date. Then the row whose ID equals the list's
        ' Tag gets a fixed light purple background, and other rows' backgrounds are not reset.
        SetListColorWithActionColor(MyList, Now.Date)
        For Each MyItem As RichListViewNS.RLVItem In MyList.Items
            If MyList.Tag = MyItem.SubItems(0).Text Then MyItem.BackColor = Color.FromArgb(223, 204, 223)
        Next
    End Sub

    ''Set Project in List color
    Public Shared Sub SetProjectListColor(ByVal MyList As RListview, ByVal OnlyCompleted As Boolean)
        ' With OnlyCompleted set, every project name gets the completed colour without reading Tag
        ' or Status.
        If OnlyCompleted Then
            For Each MyItem As RichListViewNS.RLVItem In MyList.Items
                MyItem.SubItems(1).ForeColor = pf_PrjCompletedColor
            Next
        Else
            For Each MyItem As RichListViewNS.RLVItem In MyList.Items
                ' A Tag of -1 means "colour by status", read from column 9 as a PrjProgress
                ' number. A Status text that is not numeric makes CInt throw, and a number
                ' matching no case leaves the colour unchanged. As an ARGB value, -1 would be
                ' opaque white, so that colour cannot be chosen through Tag.
                If CType(MyItem.Tag, Integer) = -1 Then
                    Select Case CInt(MyItem.SubItems(9).Text)
                        Case PrjProgress.Progress : MyItem.SubItems(1).ForeColor = pf_PrjProgressColor
                        Case PrjProgress.WaitFor : MyItem.SubItems(1).ForeColor = pf_PrjWFColor
                        Case PrjProgress.Reserved : MyItem.SubItems(1).ForeColor = pf_PrjReservedColor
                        Case PrjProgress.Completed : MyItem.SubItems(1).ForeColor = pf_PrjCompletedColor
                    End Select
                Else
                    ' Any other Tag is used as a packed ARGB integer; &HFFFF0000 would give opaque
                    ' red. A Tag of Nothing converts to 0, which is a fully transparent colour.
                    MyItem.SubItems(1).ForeColor = Color.FromArgb(CType(MyItem.Tag, Integer))
                End If
            Next
        End If
    End Sub
#End Region

End Class

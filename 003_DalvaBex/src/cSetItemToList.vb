''' <summary>
''' Fills RListview controls with rows read through the shared dbCon, sqlCmd and DR objects from
''' ActionTable, ProjectTable, ContactTable, InboxTable, NoteTable, SMaybeTable, HabitTable and the
''' date tables used by the day views. Each nested class owns one kind of list. Within Action, the
''' public builders compose SQL with SQLGetActionRecord, SQLGetWForRecord or SQLGetLinkedWForRecord
''' and hand it to the outer AddActionsSQL, which turns each visible row into a fixed-column item.
''' Private helpers add the date rows (anniversaries, contact special days, calendar memos and
''' reminded SM rows), and header items keyed HD1 to HD4 group the sections; AddCountDayList later
''' writes each header's row count. DR and sqlCmd are shared, so every routine closes its reader
''' before another query replaces it, and a WF list must be filled before AddActionList or
''' AddTodayList copies its items.
''' </summary>
Public NotInheritable Class cSetItemToList

    '新增行動項目 不管已完成、需要與欲執行，只以包含專項開關顯示的行動
    Private Shared Sub AddActionsSQL(ByVal Mylist As RListview, ByVal strSQL As String, ByVal Act_WFor As Integer, Optional ByVal FilterReservedProject As Boolean = True)
        ' Runs strSQL and appends one item per visible row to Mylist without clearing it, so
        ' callers can stack several queries into one list in the order they call it. Act_WFor
        ' picks the row flavour: 1 for action rows, 2 for WF rows (the same columns, but with the
        ' ActionWait icons), and 3 for linked WF data read from the NaWF* columns.
        ' FilterReservedProject switches off only the project-status test; the private-row filters
        ' always apply.
        Dim m_action As RicherComponents.Controls.RichListViewNS.RLVItem
        Dim strDueDate As String

        ' OpenDB and CloseDB bracket this routine. The date-item helpers further down read through
        ' the same dbCon without calling OpenDB themselves.
        OpenDB()

        sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
        ' DR and sqlCmd are shared fields, not locals, so nothing else may replace DR while this
        ' loop reads it; the reader is closed again before the routine returns.
        DR = sqlCmd.ExecuteReader
        '填入行動
        Mylist.BeginUpdate()
        ' The three empty branches act as filters, and a row that matches any of them adds
        ' nothing. A row is skipped when private rows are hidden and the row is private, or when
        ' private rows are hidden and its linked project reports private. It is also skipped when
        ' pf_HideReserved is on, the row has a project link, the caller allows the test, the row
        ' is not complete, and that project's status number is 3. Because And and AndAlso are
        ' evaluated left to right, the project lookups run only when the earlier conditions
        ' already hold.
        Do While DR.Read = True
            If p_HidePrivateCurrent = True And DR("NaPrivateChk") = True Then
            ElseIf p_HidePrivateCurrent = True And Not DR("NaPrjLinkNo") = 0 AndAlso cMyMethod.GetData.GetPrjPrivateByPrjNo(DR("NaPrjLinkNo")) Then
            ElseIf pf_HideReserved = True And Not DR("NaPrjLinkNo") = 0 And FilterReservedProject = True And DR("NacompleteChk") = False AndAlso cMyMethod.GetData.GetPrjStatusByPrjNo(DR("NaPrjLinkNo")) = 3 Then
            Else
                ' The key prefix is WF for linked WF rows (3) and NA otherwise, followed by NaNo.
                ' One ActionTable record can therefore appear twice in a list, once keyed NA and
                ' once keyed WF.
                If Act_WFor = 3 Then '連結的WF
                    m_action = Mylist.Items.Add("WF" & DR("NaNo").ToString)
                Else ' act or linked act
                    m_action = Mylist.Items.Add("NA" & DR("NaNo").ToString)
                End If

                ' Column 1 holds the linked project's name. It is looked up for every row,
                ' including rows whose NaPrjLinkNo is 0.
                m_action.SubItems.Add(cMyMethod.GetData.GetPrjNameByPrjNo(DR("NaPrjLinkNo")))

                ' Column 2 holds the title. When the relevant timed flag is set, the start time
                ' formatted by TimeStrToTimeStrByFormat comes first, followed by a space. The icon
                ' shows the kind of row, and the R variant is used when NaRepChk is set.
                Select Case Act_WFor
                    Case 1 '行動
                        ' For action rows, NaContext 12 swaps the Action icon family (Action,
                        ' ActionR, ActionT, ActionTR) for Tel and TelR. Under NaContext 12 the
                        ' timed flag changes only the text, not the icon.
                        If DR("NaContext") = 12 Then ' 實際 執行時間
                            If DR("NaTimedChk") = True Then
                                m_action.SubItems.Add(cMyMethod.Change.TimeStrToTimeStrByFormat(DR("NaStartTime")) & " " & DR("NaTitle")) '無時間排序
                                If DR("NaRepChk") = True Then
                                    m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("TelR")
                                Else
                                    m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("Tel")
                                End If
                            Else
                                m_action.SubItems.Add(DR("NaTitle")) '無時間排序
                                If DR("NaRepChk") = True Then
                                    m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("TelR")
                                Else
                                    m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("Tel")
                                End If
                            End If
                        Else
                            If DR("NaTimedChk") = True Then
                                m_action.SubItems.Add(cMyMethod.Change.TimeStrToTimeStrByFormat(DR("NaStartTime")) & " " & DR("NaTitle")) '無時間排序
                                If DR("NaRepChk") = True Then
                                    m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("ActionTR")
                                Else
                                    m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("ActionT")
                                End If
                            Else
                                m_action.SubItems.Add(DR("NaTitle")) '無時間排序
                                If DR("NaRepChk") = True Then
                                    m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("ActionR")
                                Else
                                    m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("Action")
                                End If
                            End If
                        End If
                        m_action.SubItems(2).ImageAlignment = HorizontalAlignment.Left
                        ' CodingChk is True only while Checked is set from NacompleteChk, so
                        ' anything that reads the flag during that assignment sees a change made
                        ' by this fill.
                        CodingChk = True
                        If DR("NacompleteChk") = True Then
                            m_action.SubItems(2).Checked = True
                        End If
                        CodingChk = False
                    ' WF rows differ from action rows only in the icon: each one uses ActionWait
                    ' or ActionWaitR whether or not it is timed, and NaContext is not consulted.
                    Case 2 '行動
                        If DR("NaTimedChk") = True Then
                            m_action.SubItems.Add(cMyMethod.Change.TimeStrToTimeStrByFormat(DR("NaStartTime")) & " " & DR("NaTitle")) '無時間排序
                            If DR("NaRepChk") = True Then
                                m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("ActionWaitR")
                            Else
                                m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("ActionWait")
                            End If
                        Else
                            m_action.SubItems.Add(DR("NaTitle")) '無時間排序
                            If DR("NaRepChk") = True Then
                                m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("ActionWaitR")
                            Else
                                m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("ActionWait")
                            End If
                        End If
                        m_action.SubItems(2).ImageAlignment = HorizontalAlignment.Left
                        CodingChk = True
                        If DR("NacompleteChk") = True Then
                            m_action.SubItems(2).Checked = True
                        End If
                        CodingChk = False
                    ' Linked WF rows take their title, time and completion state from NaWFTitle,
                    ' NaWFTime and NaWFCompleteChk. The repeat icon still follows the record's own
                    ' NaRepChk.
                    Case 3 '連結WF
                        If DR("NaWFTimeChk") = True Then
                            m_action.SubItems.Add(cMyMethod.Change.TimeStrToTimeStrByFormat(DR("NaWFTime")) & " " & DR("NaWFTitle")) '無時間排序
                            If DR("NaRepChk") = True Then
                                m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("WaitLinkR")
                            Else
                                m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("WaitLink")
                            End If
                        Else
                            m_action.SubItems.Add(DR("NaWFTitle")) '無時間排序
                            If DR("NaRepChk") = True Then
                                m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("WaitLinkR")
                            Else
                                m_action.SubItems(2).ImageIndex = Mylist.ImageList.Images.IndexOfKey("WaitLink")
                            End If
                        End If
                        m_action.SubItems(2).ImageAlignment = HorizontalAlignment.Left
                        CodingChk = True
                        If DR("NaWFCompleteChk") = True Then
                            m_action.SubItems(2).Checked = True
                        End If
                        CodingChk = False

                End Select
                ' Column 3 keeps the raw stored date string (NaWFDate for linked WF rows,
                ' NaDueDate otherwise). Column 4 holds the same date converted for display.
                ' Callers sort on column 3, so it has to stay the unformatted stored string.
                If Act_WFor = 3 Then
                    strDueDate = DR("NaWFDate").ToString
                Else
                    strDueDate = DR("NaDueDate").ToString
                End If

                m_action.SubItems.Add(strDueDate) '來源日期
                ' The display date always uses the YYYYMMDD conversion here, whatever the list's
                ' DateFormat. AddDatedSM, by contrast, picks the conversion from
                ' MyList.DateFormat.
                m_action.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(strDueDate, pf_nDateType.YYYYMMDD)) '顯示日期
                ' Columns 5 to 9 are added empty and only receive an icon when needed. Column 5
                ' gets one when NaMemo is non-empty. Columns 6, 7 and 8 (checklist, contact,
                ' attachment) get one when their link field holds anything other than the literal
                ' None.
                m_action.SubItems.Add("")
                If DR("NaMemo") <> "" Then
                    m_action.SubItems(5).ImageIndex = Mylist.ImageList.Images.IndexOfKey("Note")
                    m_action.SubItems(5).ImageAlignment = HorizontalAlignment.Center
                End If
                m_action.SubItems.Add("")
                If DR("NaCheckList") <> "None" Then
                    m_action.SubItems(6).ImageIndex = Mylist.ImageList.Images.IndexOfKey("ChkList")
                    m_action.SubItems(6).ImageAlignment = HorizontalAlignment.Center
                End If
                m_action.SubItems.Add("")
                If DR("NaContLink") <> "None" Then
                    m_action.SubItems(7).ImageIndex = Mylist.ImageList.Images.IndexOfKey("Contact")
                    m_action.SubItems(7).ImageAlignment = HorizontalAlignment.Center
                End If
                m_action.SubItems.Add("")
                If DR("NaAttachLink") <> "None" Then
                    m_action.SubItems(8).ImageIndex = Mylist.ImageList.Images.IndexOfKey("Attach")
                    m_action.SubItems(8).ImageAlignment = HorizontalAlignment.Center
                End If
                m_action.SubItems.Add("")
                ' Column 9 gets the WaitLink icon on action and WF rows whose NaWFChk is set.
                ' Linked WF rows (3) never get it here.
                If DR("NaWFChk") = True And Act_WFor <> 3 Then
                    m_action.SubItems(9).ImageIndex = Mylist.ImageList.Images.IndexOfKey("WaitLink")
                    m_action.SubItems(9).ImageAlignment = HorizontalAlignment.Center
                End If
                ' Column 10 holds the NaPrjLinkNo value itself, so the project link can be read
                ' from the item without another query. It shows the Project icon when the number
                ' is non-zero and the Blank icon when it is 0.
                m_action.SubItems.Add(DR("NaPrjLinkNo")) '連結專案序號 10
                If Not DR("NaPrjLinkNo") = 0 Then
                    m_action.SubItems(10).ImageIndex = Mylist.ImageList.Images.IndexOfKey("Project")
                    m_action.SubItems(10).ImageAlignment = HorizontalAlignment.Center
                Else
                    m_action.SubItems(10).ImageIndex = Mylist.ImageList.Images.IndexOfKey("Blank")
                    m_action.SubItems(10).ImageAlignment = HorizontalAlignment.Center
                End If
                ' Column 11 shows LockOn for private rows. While p_HidePrivateCurrent is on, such
                ' rows never reach this point.
                m_action.SubItems.Add("")
                If DR("NaPrivateChk") = True Then
                    m_action.SubItems(11).ImageIndex = Mylist.ImageList.Images.IndexOfKey("LockOn")
                    m_action.SubItems(11).ImageAlignment = HorizontalAlignment.Center
                End If
                ' Column 12 holds the context category name; it is left blank for linked WF rows
                ' and for rows with NaContext 13. Column 13 holds the NaCat category name. Each
                ' item therefore has thirteen sub-items after its key, which is why header rows
                ' span 13.
                If Act_WFor <> 3 And DR("NaContext") <> 13 Then
                    m_action.SubItems.Add(cMyMethod.GetData.GetCatNameByCatNo(DR("NaContext"))) '類別 12
                Else
                    m_action.SubItems.Add("") '類別 12
                End If
                m_action.SubItems.Add(cMyMethod.GetData.GetCatNameByCatNo(DR("NaCat"))) '類別
            End If
        Loop
        Mylist.EndUpdate()

        DR.Close()
        DR = Nothing

        CloseDB()

    End Sub

    ''' <summary>
    ''' Holds the builders for action, WF, day, week and month lists, their private date-item
    ''' helpers, and the three SQL builders they share.
    ''' </summary>
    Public NotInheritable Class Action
        ''' <summary>
        ''' Clears MyList and lists the actions related to one of three records: the current project
        ''' (RelatedType 1, mProject.PrNo), the project linked to the current action (2,
        ''' mAction.NaPrjLinkNo), or the current contact (3, mContact.CoNo). The chosen global must
        ''' already hold the current record. IncludeCompleted affects only types 1 and 2; type 3
        ''' always includes completed rows and orders them newest due date first.
        ''' </summary>
        Public Shared Sub AddActionsRelatedTo(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean, ByVal RelatedType As Integer, ByVal IncludeCompleted As Boolean)
            Dim filterLinkNo As Integer
            Dim m_action As RicherComponents.Controls.RichListViewNS.RLVItem
            Dim strSQL As String = ""
            Dim strToday As String = cMyMethod.Change.DateToDBStr(Now.Date)

            MyList.Items.Clear()
            Select Case RelatedType
                Case 1
                    filterLinkNo = mProject.PrNo
                Case 2
                    ' An action with no project has nothing to relate to. The list stays cleared,
                    ' OnlyRaise_NeedToUpdate is raised instead of running a query, and no
                    ' colouring or row selection takes place.
                    If mAction.NaPrjLinkNo = 0 Then
                        MyList.OnlyRaise_NeedToUpdate()
                        Exit Sub
                    Else
                        filterLinkNo = mAction.NaPrjLinkNo
                    End If
                Case 3
                    filterLinkNo = mContact.CoNo
            End Select

            Select Case RelatedType
                Case 1, 2
                    If IncludeCompleted Then
                        strSQL = "SELECT * "
                        strSQL = strSQL & "FROM ActionTable "
                        ' filterLinkNo is an Integer, so concatenating it puts only digits into
                        ' the SQL text. Concatenating False writes the word False into the
                        ' condition.
                        strSQL = strSQL & " WHERE NaPrjLinkNo = " & filterLinkNo
                        strSQL = strSQL & " ORDER BY NaDueDate, NaStartTime, NaOrder"
                    Else
                        strSQL = "SELECT * "
                        strSQL = strSQL & "FROM ActionTable "
                        strSQL = strSQL & " WHERE NaPrjLinkNo = " & filterLinkNo
                        strSQL = strSQL & " AND  NaCompleteChk = " & False
                        strSQL = strSQL & " ORDER BY NaDueDate, NaStartTime, NaOrder"
                    End If

                Case 3
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM ActionTable"
                    ' The $ on both sides of the number makes the match exact. For contact 12, the
                    ' pattern %$12$% matches a link list containing $12$ but not one that holds
                    ' only $112$ or $123$.
                    strSQL = strSQL & " WHERE NaContLink like '%$" & filterLinkNo.ToString & "$%' "
                    strSQL = strSQL & " ORDER BY NaDueDate DESC, NaStartTime, NaOrder"
            End Select

            ' FilterReservedProject is False here, so related lists keep rows whose project has
            ' status 3 even when pf_HideReserved is on.
            AddActionsSQL(MyList, strSQL, 1, False)

            '取消所有需要關聯物件來顯示的動作清單顯示checkbox 不含專案內清單
            If RelatedType <> 1 Then
                For Each m_action In MyList.Items
                    m_action.SubItems(2).HideCheckbox = True
                Next
            End If

            ' The project's own list uses the date-based action colouring measured against today.
            ' The other two kinds use SetActionInPrjListColor.
            If RelatedType = 1 Then
                cSetLst.SetListColorWithActionColor(MyList, Now.Date)
            Else
                cSetLst.SetActionInPrjListColor(MyList)
            End If
            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub

        ''' <summary>
        ''' Clears MyList and fills it with WF rows (NaContext 13) and linked WF rows (NaWFChk) for
        ''' category MyCatNo, where 0 means all. OnlyCompleted builds a history view bounded
        ''' DayLimit days back; otherwise the open view is built. The routine neither colours the
        ''' list nor selects a row. AddActionList copies these items into its own list under the HD2
        ''' header.
        ''' </summary>
        Public Shared Sub AddWForList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean, ByVal MyCatNo As Integer, ByVal OnlyCompleted As Boolean, ByVal DayLimit As Integer)
            Dim strWForReferDate As String
            Dim strSQL As String = ""
            Dim strLinkedWForSQL As String = ""
            ' DayLimit - DayLimit * 2 is the negation, so a positive DayLimit becomes a bound that
            ' many days before today: 7 gives AddDays(-7). A DayLimit of 0 skips the calculation
            ' and uses the fixed eight-character string as the bound instead.
            If DayLimit = 0 Then
                strWForReferDate = "00000000"
            Else '轉成負數
                DayLimit = DayLimit - DayLimit * 2
                strWForReferDate = cMyMethod.Change.DateToDBStr(Now.Date.AddDays(DayLimit))
            End If

            MyList.Items.Clear()
            If OnlyCompleted Then
                ' History view: dated WF rows with NaCompleteChk set and NaDueDate strictly after
                ' the bound, then completed linked WF rows with NaWFDate after the bound. Both
                ' groups are then sorted together on column 3 with SortDirection False.
                strSQL = SQLGetWForRecord(MyCatNo, 1, 0, 1, strWForReferDate)
                AddActionsSQL(MyList, strSQL, 2) '新增行動列

                strLinkedWForSQL = SQLGetLinkedWForRecord(MyCatNo, 0, 1, strWForReferDate)
                AddActionsSQL(MyList, strLinkedWForSQL, 3) '新增行動列
                MyList.Columns(3).SortDirection = False
                MyList.Columns(3).Sort(MyList)
            Else
                '未完成的行動WF 依時間及無時間排序
                strSQL = SQLGetWForRecord(MyCatNo, 1, 0, 2)
                ' First group of the open view: every undone dated WF row and every undone linked
                ' WF row, whatever the date, sorted together on the raw date in column 3. The sort
                ' runs before the next groups are appended, so those rows follow the sorted block.
                AddActionsSQL(MyList, strSQL, 2) '新增行動列

                strLinkedWForSQL = SQLGetLinkedWForRecord(MyCatNo, 0, 2)
                AddActionsSQL(MyList, strLinkedWForSQL, 3) '新增行動列
                MyList.Columns(3).SortDirection = False
                MyList.Columns(3).Sort(MyList)

                '依至上月一到下個月止間排序
                strSQL = SQLGetWForRecord(MyCatNo, 2, 0, 2)
                ' The open view goes on with undone WF rows that have no date, then WF rows
                ' completed with a due date of today (a between with the same date at both ends
                ' matches that day only).
                AddActionsSQL(MyList, strSQL, 2) '新增行動列
                strSQL = SQLGetWForRecord(MyCatNo, 1, 0, 1, cMyMethod.Change.DateToDBStr(Now.Date), cMyMethod.Change.DateToDBStr(Now.Date))
                AddActionsSQL(MyList, strSQL, 2) '新增行動列

                '依固定日期限制天數之WF
                strLinkedWForSQL = SQLGetLinkedWForRecord(MyCatNo, 0, 1, cMyMethod.Change.DateToDBStr(Now.Date), cMyMethod.Change.DateToDBStr(Now.Date))
                ' Last come linked WF rows completed with a WF date of today, appended after
                ' everything else and outside the earlier sort.
                AddActionsSQL(MyList, strLinkedWForSQL, 3) '新增行動列
            End If
        End Sub

        '新增行動清單
        Public Shared Sub AddActionList(ByVal MyList As RListview, _
                                        ByVal MyWFList As RListview, _
                                        ByVal RowSelection As Integer, _
                                        ByVal Selection2m_Data As Boolean, _
                                        ByVal MyCatNo As Integer, _
                                        ByVal MyAtNo As Integer, _
                                        ByVal OnlyCompleted As Boolean, _
                                        ByVal DayLimit As Integer)
            ' Builds the main action list. An HD2 section holds the items of MyWFList, which the
            ' caller must fill first, for example with AddWForList. An HD3 section holds the
            ' actions for category MyCatNo and context MyAtNo, where 0 means all. The open view
            ' adds an HD4 section of undated actions. Header counts start as (0) and are rewritten
            ' by AddCountDayList, after which the list is coloured against today and the previous
            ' row is selected again.
            Dim strDateLimit As String
            Dim strSQL As String = ""
            Dim strLinkedWForSQL As String = ""
            Dim strToday As String = cMyMethod.Change.DateToDBStr(Now.Date)

            Dim m_item, m_linkWF, m_addnew As RicherComponents.Controls.RichListViewNS.RLVItem
            If DayLimit = 0 Then
                strDateLimit = "00000000"
            Else '轉成負數
                DayLimit = DayLimit - DayLimit * 2
                ' strDateLimit is used only by the completed view, where it becomes an exclusive
                ' lower bound on NaDueDate. It follows the same negation as in AddWForList, so
                ' DayLimit 7 means after the day seven days ago.
                strDateLimit = cMyMethod.Change.DateToDBStr(Now.Date.AddDays(DayLimit))
            End If

            MyList.Items.Clear()

            If OnlyCompleted Then
                ' Header rows are keyed HD plus a digit, which is how AddCountDayList finds them.
                ' The label cell spans 13 sub-items, all the data columns of an action row, and
                ' the row is 5 units taller than MyList.ItemHeight.
                m_item = MyList.Items.Add("HD2")
                m_item.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)
                m_item.SubItems.Add(strLng_General(38) & " (0)")
                m_item.SubItems(1).Span = 13
                m_item.ItemHeight = MyList.ItemHeight + 5
                m_item.SubItems(1).TextAlignment = CType(7, RicherComponents.Controls.RLVCommon.GContentAlignment)


                ' The items are taken from MyWFList as they are, and MyWFList itself is not
                ' cleared here.
                For Each m_linkWF In MyWFList.Items
                    MyList.Items.Add(m_linkWF)
                Next

                m_item = MyList.Items.Add("HD3")
                m_item.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)
                m_item.SubItems.Add(strLng_General(39) & " (0)")
                m_item.SubItems(1).Span = 13
                m_item.ItemHeight = MyList.ItemHeight + 5
                m_item.SubItems(1).TextAlignment = CType(7, RicherComponents.Controls.RLVCommon.GContentAlignment)

                ' Completed view: every completed action, dated or not and timed or not, whose
                ' NaDueDate is after strDateLimit, placed under HD3. This view adds no HD4
                ' section.
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 0, 0, 1, strDateLimit)
                AddActionsSQL(MyList, strSQL, 1) '新增行動列
            Else

                m_item = MyList.Items.Add("HD2")
                m_item.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)
                m_item.SubItems.Add(strLng_General(38) & " (0)")
                m_item.SubItems(1).Span = 13
                m_item.ItemHeight = MyList.ItemHeight + 5
                m_item.SubItems(1).TextAlignment = CType(7, RicherComponents.Controls.RLVCommon.GContentAlignment)

                For Each m_addnew In MyWFList.Items
                    MyList.Items.Add(m_addnew)
                Next

                m_item = MyList.Items.Add("HD3")
                m_item.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)
                m_item.SubItems.Add(strLng_General(39) & " (0)")
                m_item.SubItems(1).Span = 13
                m_item.ItemHeight = MyList.ItemHeight + 5
                m_item.SubItems(1).TextAlignment = CType(7, RicherComponents.Controls.RLVCommon.GContentAlignment)

                '優先順序 1.實際有exe
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 0, 2, "", strToday)
                ' The priority groups come from one builder called with different switches. They
                ' do not overlap, because a one-sided bound is strict and a two-sided bound is
                ' inclusive. This group: undone dated actions due before today, since DateTo alone
                ' gives NaDueDate < today.
                AddActionsSQL(MyList, strSQL, 1) '新增行動列
                '優先順序 2.計劃開始到期
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 1, 2, strToday, strToday)
                ' Undone dated actions due today, timed ones first and untimed ones after, because
                ' a between with today at both ends matches exactly today.
                AddActionsSQL(MyList, strSQL, 1) '新增行動列
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 2, 2, strToday, strToday)
                AddActionsSQL(MyList, strSQL, 1) '新增行動列
                '優先順序 3.計劃到期執行中
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 1, 1, strToday, strToday)
                ' Completed dated actions due today, again timed before untimed, so today's
                ' finished items follow today's open ones.
                AddActionsSQL(MyList, strSQL, 1) '新增行動列
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 2, 1, strToday, strToday)
                AddActionsSQL(MyList, strSQL, 1) '新增行動列

                '優先順序 4.計劃到期未執行
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 0, 2, strToday)
                ' Undone dated actions due after today, since DateFrom alone gives NaDueDate >
                ' today. Together with the overdue and due-today queries, this lists each undone
                ' dated action exactly once.
                AddActionsSQL(MyList, strSQL, 1) '新增行動列

                m_item = MyList.Items.Add("HD4")
                m_item.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)
                m_item.SubItems.Add(strLng_General(40) & " (0)")
                m_item.SubItems(1).Span = 13
                m_item.ItemHeight = MyList.ItemHeight + 5
                m_item.SubItems(1).TextAlignment = CType(7, RicherComponents.Controls.RLVCommon.GContentAlignment)

                '優先順序 5.無任何計劃
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 2, 0, 2)
                ' HD4 section: undone actions with NaDatedChk false, in any timing state.
                AddActionsSQL(MyList, strSQL, 1) '新增行動列
            End If

            ' Counts are written only after every section exists, because a header's count is the
            ' number of rows up to the next header.
            AddCountDayList(MyList)

            cSetLst.SetListColorWithActionColor(MyList, Now.Date)
            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub

        ''' <summary>
        ''' Clears MyList and fills it with the WF and linked WF rows for MyDate, without colouring
        ''' or selecting a row. For today it also pulls open rows dated earlier, open rows up to
        ''' DayLimit days ahead, and undated open WF rows. For any other date it lists only that
        ''' date's rows.
        ''' </summary>
        Public Shared Sub AddDayWForList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean, ByVal MyCatNo As Integer, ByVal MyDate As Date, ByVal DayLimit As Integer)
            Dim strWForReferDate As String
            Dim strSQL As String = ""
            Dim strLinkedWForSQL As String = ""
            Dim strSelectedDate As String = cMyMethod.Change.DateToDBStr(MyDate)

            ' DayLimit matters only when MyDate is today; for any other date it is forced to 0.
            ' The look-ahead bound always counts from today, not from MyDate: DayLimit 3 gives
            ' today plus three days, inclusive.
            If MyDate.Date <> Now.Date Then DayLimit = 0
            strWForReferDate = cMyMethod.Change.DateToDBStr(Now.Date.AddDays(DayLimit))

            MyList.Items.Clear()

            If MyDate = Now.Date Then '今日
                '未完成的行動WF 依時間及無時間排序(昨天以前)
                strSQL = SQLGetWForRecord(MyCatNo, 1, 0, 2, , strSelectedDate)
                ' Today view: undone dated WF rows due strictly before today, then those due from
                ' today through the look-ahead bound. The linked WF rows get the same two ranges
                ' on NaWFDate, and all four groups are then sorted together on the raw date
                ' column.
                AddActionsSQL(MyList, strSQL, 2) '新增行動列
                strSQL = SQLGetWForRecord(MyCatNo, 1, 0, 2, strSelectedDate, strWForReferDate)
                AddActionsSQL(MyList, strSQL, 2) '新增行動列

                strLinkedWForSQL = SQLGetLinkedWForRecord(MyCatNo, 0, 2, , strSelectedDate)
                AddActionsSQL(MyList, strLinkedWForSQL, 3)
                strLinkedWForSQL = SQLGetLinkedWForRecord(MyCatNo, 0, 2, strSelectedDate, strWForReferDate)
                AddActionsSQL(MyList, strLinkedWForSQL, 3)
                MyList.Columns(3).SortDirection = False
                MyList.Columns(3).Sort(MyList)

                '未排日期的WF (其他日全部不加入, section 1 不加入必要性不高)
                strSQL = SQLGetWForRecord(MyCatNo, 2, 0, 2)
                ' Undone WF rows without a date are appended after the sorted block and are not
                ' part of that sort.
                AddActionsSQL(MyList, strSQL, 2) '新增行動列

                'WF 列出當日已完成的行動
                strSQL = SQLGetWForRecord(MyCatNo, 1, 0, 1, strSelectedDate, strSelectedDate)
                ' Next come WF rows completed with a due date of today, then linked WF rows
                ' completed with a WF date of today.
                AddActionsSQL(MyList, strSQL, 2) '新增行動列

                'WF 依固定日期限制天數之WF
                '已完成
                strLinkedWForSQL = SQLGetLinkedWForRecord(MyCatNo, 0, 1, strSelectedDate, strSelectedDate)
                AddActionsSQL(MyList, strLinkedWForSQL, 3) '新增行動列
            Else '其他日期
                'WF 列出當日未完成的行動
                strSQL = SQLGetWForRecord(MyCatNo, 1, 0, 2, strSelectedDate, strSelectedDate)
                ' Other dates: only rows whose due date or WF date equals the selected date. The
                ' open ones, sorted together on column 3, come before the completed ones.
                AddActionsSQL(MyList, strSQL, 2) '新增行動列

                'WF 依固定日期限制天數之WF
                strLinkedWForSQL = SQLGetLinkedWForRecord(MyCatNo, 0, 2, strSelectedDate, strSelectedDate)
                AddActionsSQL(MyList, strLinkedWForSQL, 3)
                MyList.Columns(3).SortDirection = False
                MyList.Columns(3).Sort(MyList)

                '列出當日已完成行動
                strSQL = SQLGetWForRecord(MyCatNo, 1, 0, 1, strSelectedDate, strSelectedDate)
                AddActionsSQL(MyList, strSQL, 2) '新增行動列

                '依固定日期限制天數之WF
                '已完成
                strLinkedWForSQL = SQLGetLinkedWForRecord(MyCatNo, 0, 1, strSelectedDate, strSelectedDate)
                AddActionsSQL(MyList, strLinkedWForSQL, 3)
            End If
        End Sub

        '新增行動清單
        Public Shared Sub AddTodayList(ByVal MyList As RListview, ByVal MyWFList As RListview, ByVal RowSelection As Integer, _
                                       ByVal Selection2m_Data As Boolean, ByVal MyCatNo As Integer, ByVal MyAtNo As Integer, _
                                       ByVal MyDate As Date, ByVal DayLimit As Integer)
            ' Builds the day list for MyDate in up to four header sections. HD1 holds the date
            ' items, HD2 the items of MyWFList, HD3 the actions, and, for today only, HD4 the
            ' undated actions. MyCatNo filters by category and MyAtNo by context, with 0 meaning
            ' all.
            Dim strDateLimit As String
            Dim strSQL As String = ""
            Dim strLinkedWForSQL As String = ""
            Dim strToday As String = cMyMethod.Change.DateToDBStr(MyDate)
            ' strTmr is the stored form of the day after MyDate. It opens the look-ahead range, so
            ' that range never overlaps the due-today queries.
            Dim strTmr As String = cMyMethod.Change.DateToDBStr(MyDate.AddDays(1))
            Dim strTodayShort, strTodayLunShort As String
            ' Characters 4 to 7 of the stored date are taken as the month-and-day part, which
            ' AddAnniversary splits into two-digit month and day. The lunar part is cut the same
            ' way from SunToLun's result for pf_LunarType.
            strTodayShort = strToday.Substring(4, 4)
            strTodayLunShort = cMyMethod.Change.SunToLun(MyDate, pf_LunarType).Substring(4, 4)

            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem
            Dim m_linkWF, m_newAct As RicherComponents.Controls.RichListViewNS.RLVItem
            '先搜尋限制日期
            strDateLimit = cMyMethod.Change.DateToDBStr(Now.Date.AddDays(DayLimit))

            MyList.Items.Clear()

            '加入週年時
            m_item = MyList.Items.Add("HD1")
            m_item.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)
            m_item.SubItems.Add(strLng_General(37) & " (0)")
            m_item.SubItems(1).Span = 13
            m_item.ItemHeight = MyList.ItemHeight + 5
            m_item.SubItems(1).TextAlignment = CType(7, RicherComponents.Controls.RLVCommon.GContentAlignment)
            '日期相關項目 行事曆備註 日期備忘錄 紀念日 聯絡人生日 及整年連慣例
            AddAnniversary(MyList, MyDate, strTodayShort, strTodayLunShort, True)
            AddContactSDay(MyList, strTodayShort, strTodayLunShort, True)
            AddCalendarMemo(MyList, strToday, MyCatNo, True)
            ' Reminded SM rows from earlier dates are included only when MyDate is today. Other
            ' dates show only the SM rows reminded for that exact date.
            If MyDate = Now.Date Then
                AddDatedSM(MyList, strToday, True, True)
            Else
                AddDatedSM(MyList, strToday, True, False)
            End If

            m_item = MyList.Items.Add("HD2")
            m_item.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)
            ' This HD2 label is written without the (0) suffix, but AddCountDayList writes the
            ' full label with its count anyway.
            m_item.SubItems.Add(strLng_General(38))
            m_item.SubItems(1).Span = 13
            m_item.ItemHeight = MyList.ItemHeight + 5
            m_item.SubItems(1).TextAlignment = CType(7, RicherComponents.Controls.RLVCommon.GContentAlignment)

            ' MyWFList is read as it stands, so it should already hold the WF rows for the same
            ' MyDate, for example from AddDayWForList.
            For Each m_linkWF In MyWFList.Items
                MyList.Items.Add(m_linkWF)
            Next

            m_item = MyList.Items.Add("HD3")
            m_item.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)
            m_item.SubItems.Add(strLng_General(39) & " (0)")
            m_item.SubItems(1).Span = 13
            m_item.ItemHeight = MyList.ItemHeight + 5
            m_item.SubItems(1).TextAlignment = CType(7, RicherComponents.Controls.RLVCommon.GContentAlignment)

            ' Today only: undone timed actions due before today, then the undone untimed ones, so
            ' overdue work leads the HD3 section.
            If MyDate = Now.Date Then
                '優先順序 2.計劃開始到期
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 1, 2, , strToday)
                AddActionsSQL(MyList, strSQL, 1) '新增行動列
            End If

            If MyDate = Now.Date Then
                '優先順序 2.計劃開始到期
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 2, 2, , strToday)
                AddActionsSQL(MyList, strSQL, 1) '新增行動列
            End If

            '優先順序 2.計劃開始到期
            strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 1, 2, strToday, strToday)
            ' For any date: undone timed actions due on MyDate, then undone untimed ones. The
            ' completed ones due that day follow further down.
            AddActionsSQL(MyList, strSQL, 1) '新增行動列
            strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 2, 2, strToday, strToday)
            AddActionsSQL(MyList, strSQL, 1) '新增行動列

            '優先順序 3.計劃到期執行中
            strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 1, 1, strToday, strToday)
            AddActionsSQL(MyList, strSQL, 1) '新增行動列
            strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 2, 1, strToday, strToday)
            AddActionsSQL(MyList, strSQL, 1) '新增行動列

            '優先順序 4.計劃到期未執行
            If MyDate = Now.Date Then
                ' Today's look-ahead: dated actions due from tomorrow through strDateLimit,
                ' whether completed or not, timed ones before untimed ones. Here strDateLimit
                ' counts DayLimit days forward from today and is not negated. The string
                ' comparison skips the query when the range is empty: DayLimit 0 puts the limit at
                ' today, tomorrow is greater, and nothing is added, while DayLimit 3 covers the
                ' next three days.
                If strTmr <= strDateLimit Then
                    strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 1, 0, strTmr, strDateLimit)
                    AddActionsSQL(MyList, strSQL, 1) '新增行動列
                End If
            End If

            If MyDate = Now.Date Then
                If strTmr <= strDateLimit Then
                    strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 2, 0, strTmr, strDateLimit)
                    AddActionsSQL(MyList, strSQL, 1) '新增行動列
                End If
            End If

            If MyDate = Now.Date Then
                ' The HD4 section is added only for today and holds undated, untimed actions in
                ' any completion state.
                m_item = MyList.Items.Add("HD4")
                m_item.Font = New Font(p_MasterFont, p_MasterFont.Style Or FontStyle.Bold)
                m_item.SubItems.Add(strLng_General(40) & " (0)")
                m_item.SubItems(1).Span = 13
                m_item.ItemHeight = MyList.ItemHeight + 5
                m_item.SubItems(1).TextAlignment = CType(7, RicherComponents.Controls.RLVCommon.GContentAlignment)

                '優先順序 5.無任何計劃
                strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 2, 2, 0)
                AddActionsSQL(MyList, strSQL, 1) '新增行動列
            End If

            ' Counts are filled in before colouring, and colouring is measured against today's
            ' date even when MyDate is another day.
            AddCountDayList(MyList)
            cSetLst.SetListColorWithActionColor(MyList, Now.Date)
            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub

        ''' <summary>
        ''' Rewrites each HD1 to HD4 label as its text plus the number of rows between that header
        ''' and the next header or the end of the list. Every item's key must have at least two
        ''' characters, because its first two are compared with HD. Example: HD2, three rows, HD3,
        ''' two rows, then HD4 as the last item gives HD2 (3) and HD3 (2), and the trailing HD4 is
        ''' set to (0) and ends the walk.
        ''' </summary>
        Public Shared Sub AddCountDayList(ByVal MyList As RListview)
            Dim strHdTitle As String = ""
            Dim i, HdIdx, j, z, Lmt As Integer
            i = 0
            ' The Select below runs for every item, not only for headers. Rows before the first
            ' header leave strHdTitle empty and match no case, and rows after a header simply
            ' rewrite that header with the same count.
            For Each itm As Object In MyList.Items
                If itm.SubItems(0).Text.Substring(0, 2) = "HD" Then
                    strHdTitle = itm.SubItems(0).Text
                    i = 0
                    HdIdx = MyList.Items.IndexOf(itm)
                    '如是HD3或4為最後項目時不處理計算
                    If strHdTitle = "HD3" And HdIdx = MyList.Items.Count - 1 Then
                        MyList.Items(HdIdx).SubItems(1).Text = strLng_General(39) & " (0)"
                        Exit Sub
                    End If
                    If strHdTitle = "HD4" And HdIdx = MyList.Items.Count - 1 Then
                        MyList.Items(HdIdx).SubItems(1).Text = strLng_General(40) & " (0)"
                        Exit Sub
                    End If

                    ' Counting stops at the next item whose key starts with HD, so each header
                    ' counts only its own section.
                    For z = HdIdx + 1 To MyList.Items.Count - 1
                        If MyList.Items(z).SubItems(0).Text.Substring(0, 2) <> "HD" Then
                            i += 1
                        Else
                            Exit For
                        End If
                    Next
                End If

                Select Case strHdTitle
                    Case "HD1"
                        MyList.Items(HdIdx).SubItems(1).Text = strLng_General(37) & " (" & i.ToString & ")"
                    Case "HD2"
                        MyList.Items(HdIdx).SubItems(1).Text = strLng_General(38) & " (" & i.ToString & ")"
                    Case "HD3"
                        MyList.Items(HdIdx).SubItems(1).Text = strLng_General(39) & " (" & i.ToString & ")"
                    Case "HD4"
                        MyList.Items(HdIdx).SubItems(1).Text = strLng_General(40) & " (" & i.ToString & ")"
                End Select
            Next
        End Sub

        ''' <summary>
        ''' Clears MyList and fills one day of the week view for MyDate, without headers. The order
        ''' is: date items, open WF and linked WF rows for the day, open actions due that day,
        ''' completed WF and linked WF rows, then completed actions. Colouring is measured against
        ''' MyDate rather than today.
        ''' </summary>
        Public Shared Sub AddWeekViewList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean, _
                                          ByVal MyCatNo As Integer, ByVal MyAtNo As Integer, ByVal MyDate As Date)
            Dim strSQL As String = ""
            Dim strLinkedWForSQL As String = ""
            Dim strToday As String = cMyMethod.Change.DateToDBStr(MyDate)
            Dim strTodayShort, strTodayLunShort As String

            strTodayShort = strToday.Substring(4, 4)
            strTodayLunShort = cMyMethod.Change.SunToLun(MyDate, pf_LunarType).Substring(4, 4)

            MyList.Items.Clear()
            ' The outer BeginUpdate and EndUpdate wrap the date helpers, which do not call them
            ' themselves; AddActionsSQL still issues its own pair inside.
            MyList.BeginUpdate()

            '日期相關項目 行事曆備註 日期備忘錄 紀念日 聯絡人生日 及整年連慣例
            AddAnniversary(MyList, MyDate, strTodayShort, strTodayLunShort, True)
            AddContactSDay(MyList, strTodayShort, strTodayLunShort, True)
            AddCalendarMemo(MyList, strToday, MyCatNo, True)
            ' Here reminded SM rows appear only on their exact reminder date, even when MyDate is
            ' today.
            AddDatedSM(MyList, strToday, True, False)

            'WF 依日期內容
            '未完成
            strSQL = SQLGetWForRecord(MyCatNo, 1, 0, 2, strToday, strToday)
            AddActionsSQL(MyList, strSQL, 2) '新增行動列
            'WF 依單一日期之WF
            strLinkedWForSQL = SQLGetLinkedWForRecord(MyCatNo, 0, 2, strToday, strToday)
            AddActionsSQL(MyList, strLinkedWForSQL, 3)

            '優先順序 2.計劃開始到期
            strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 1, 2, strToday, strToday)
            AddActionsSQL(MyList, strSQL, 1) '新增行動列
            strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 2, 2, strToday, strToday)
            AddActionsSQL(MyList, strSQL, 1) '新增行動列

            'WF 依日期內容
            '已完成
            strSQL = SQLGetWForRecord(MyCatNo, 1, 0, 1, strToday, strToday)
            AddActionsSQL(MyList, strSQL, 2) '新增行動列
            'WF 依單一日期之WF
            '已完成
            strLinkedWForSQL = SQLGetLinkedWForRecord(MyCatNo, 0, 1, strToday, strToday)
            AddActionsSQL(MyList, strLinkedWForSQL, 3)

            '優先順序 3.計劃到期執行中
            strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 1, 1, strToday, strToday)
            AddActionsSQL(MyList, strSQL, 1) '新增行動列
            strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 1, 2, 1, strToday, strToday)
            AddActionsSQL(MyList, strSQL, 1) '新增行動列
            MyList.EndUpdate()

            cSetLst.SetListColorWithActionColor(MyList, MyDate)
            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub

        ''' <summary>
        ''' Lists only undone actions without a date, in any timing state, for the given category
        ''' and context, coloured against today.
        ''' </summary>
        Public Shared Sub AddUndatedActionList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean, _
                                        ByVal MyCatNo As Integer, ByVal MyAtNo As Integer)
            Dim strSQL As String = ""

            MyList.Items.Clear()

            '優先順序 5.無任何計劃 顯示
            strSQL = SQLGetActionRecord(MyCatNo, MyAtNo, 2, 0, 2)
            AddActionsSQL(MyList, strSQL, 1) '新增行動列
            cSetLst.SetListColorWithActionColor(MyList, Now.Date)
            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub

        '聯絡人生日或特定日期資料列
        Private Shared Sub AddContactSDay(ByVal MyList As RListview, ByVal MyTodayShort As String, ByVal MyTodayLunShort As String, ByVal ActList As Boolean)
            ' Adds a row for each enabled special-day slot (1 to 4) of every contact whose stored
            ' date ends in the given month-and-day. Solar dates are matched first, then lunar
            ' ones. The query picks a contact when any slot matches, so each slot is checked again
            ' on its own Chk flag, Cal flag, lunar flag and date. Solar rows are keyed CD plus
            ' CoNo and lunar rows CO plus CoNo, and one contact can produce several rows.
            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem
            Dim strSQL As String = ""
            Dim arr() As String

            strSQL = "SELECT * "
            strSQL = strSQL & "FROM ContactTable"
            ' SQL compares RIGHT(...,4) while the code compares the four characters from index 4;
            ' the two agree for stored dates of eight characters.
            strSQL = strSQL & " WHERE RIGHT(CoSday1_Date,4) ='" & MyTodayShort & "' "
            strSQL = strSQL & " OR RIGHT(CoSday2_Date,4) ='" & MyTodayShort & "' "
            strSQL = strSQL & " OR RIGHT(CoSday3_Date,4) ='" & MyTodayShort & "' "
            strSQL = strSQL & " OR RIGHT(CoSday4_Date,4) ='" & MyTodayShort & "' "
            strSQL = strSQL & " ORDER BY CoShownName"
            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader

            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("CoPrivateChk") = True Then
                Else
                    ' ActList chooses the column layout. For action-style lists an empty column 1
                    ' is added, so the title lands in column 2 under the action title column, and
                    ' its checkbox is hidden. Otherwise the title goes straight into column 1.
                    If ActList Then
                        If DR("CoSday1_Chk") = True Then
                            ' A slot counts as solar only when its lunar flag is False, and the
                            ' lunar pass takes only slots where it is True. A slot is therefore
                            ' never listed by both passes for the same day.
                            If DR("CoSday1_Cal") = True And DR("CoSday1_Lun") = False And DR("CoSday1_Date").ToString.Substring(4, 4) = MyTodayShort Then
                                m_item = MyList.Items.Add("CD" & DR("CoNo").ToString)
                                m_item.SubItems.Add("")
                                m_item.SubItems.Add(DR("CoSday1_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                                m_item.SubItems(2).HideCheckbox = True
                            End If
                        End If
                        If DR("CoSday2_Chk") = True Then
                            If DR("CoSday2_Cal") = True And DR("CoSday2_Lun") = False And DR("CoSday2_Date").ToString.Substring(4, 4) = MyTodayShort Then
                                m_item = MyList.Items.Add("CD" & DR("CoNo").ToString)
                                m_item.SubItems.Add("")
                                m_item.SubItems.Add(DR("CoSday2_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                                m_item.SubItems(2).HideCheckbox = True
                            End If
                        End If
                        If DR("CoSday3_Chk") = True Then
                            If DR("CoSday3_Cal") = True And DR("CoSday3_Lun") = False And DR("CoSday3_Date").ToString.Substring(4, 4) = MyTodayShort Then
                                m_item = MyList.Items.Add("CD" & DR("CoNo").ToString)
                                m_item.SubItems.Add("")
                                m_item.SubItems.Add(DR("CoSday3_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                                m_item.SubItems(2).HideCheckbox = True
                            End If
                        End If
                        If DR("CoSday4_Chk") = True Then
                            If DR("CoSday4_Cal") = True And DR("CoSday4_Lun") = False And DR("CoSday4_Date").ToString.Substring(4, 4) = MyTodayShort Then
                                m_item = MyList.Items.Add("CD" & DR("CoNo").ToString)
                                m_item.SubItems.Add("")
                                m_item.SubItems.Add(DR("CoSday4_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                                m_item.SubItems(2).HideCheckbox = True
                            End If
                        End If
                    Else
                        If DR("CoSday1_Chk") = True Then
                            If DR("CoSday1_Cal") = True And DR("CoSday1_Lun") = False And DR("CoSday1_Date").ToString.Substring(4, 4) = MyTodayShort Then
                                m_item = MyList.Items.Add("CD" & DR("CoNo").ToString)
                                m_item.SubItems.Add(DR("CoSday1_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                            End If
                        End If
                        If DR("CoSday2_Chk") = True Then
                            If DR("CoSday2_Cal") = True And DR("CoSday2_Lun") = False And DR("CoSday2_Date").ToString.Substring(4, 4) = MyTodayShort Then
                                m_item = MyList.Items.Add("CD" & DR("CoNo").ToString)
                                m_item.SubItems.Add(DR("CoSday2_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                            End If
                        End If
                        If DR("CoSday3_Chk") = True Then
                            If DR("CoSday3_Cal") = True And DR("CoSday3_Lun") = False And DR("CoSday3_Date").ToString.Substring(4, 4) = MyTodayShort Then
                                m_item = MyList.Items.Add("CD" & DR("CoNo").ToString)
                                m_item.SubItems.Add(DR("CoSday3_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                            End If
                        End If
                        If DR("CoSday4_Chk") = True Then
                            If DR("CoSday4_Cal") = True And DR("CoSday4_Lun") = False And DR("CoSday4_Date").ToString.Substring(4, 4) = MyTodayShort Then
                                m_item = MyList.Items.Add("CD" & DR("CoNo").ToString)
                                m_item.SubItems.Add(DR("CoSday4_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                            End If
                        End If
                    End If
                End If
            Loop
            ' The reader is closed before the lunar query reuses sqlCmd and DR.
            DR.Close()
            DR = Nothing

            '農曆
            strSQL = "SELECT * "
            ' The lunar pass builds the same query shape with MyTodayLunShort in place of the
            ' solar month-and-day.
            strSQL = strSQL & "FROM ContactTable"
            strSQL = strSQL & " WHERE RIGHT(CoSday1_Date,4) ='" & MyTodayLunShort & "' "
            strSQL = strSQL & " OR RIGHT(CoSday2_Date,4) ='" & MyTodayLunShort & "' "
            strSQL = strSQL & " OR RIGHT(CoSday3_Date,4) ='" & MyTodayLunShort & "' "
            strSQL = strSQL & " OR RIGHT(CoSday4_Date,4) ='" & MyTodayLunShort & "' "
            strSQL = strSQL & " ORDER BY CoShownName"
            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader

            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("CoPrivateChk") = True Then
                Else
                    If ActList Then
                        If DR("CoSday1_Chk") = True Then
                            If DR("CoSday1_Cal") = True And DR("CoSday1_Lun") = True And DR("CoSday1_Date").ToString.Substring(4, 4) = MyTodayLunShort Then
                                m_item = MyList.Items.Add("CO" & DR("CoNo").ToString)
                                m_item.SubItems.Add("")
                                m_item.SubItems.Add(DR("CoSday1_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                                m_item.SubItems(2).HideCheckbox = True
                            End If
                        End If
                        If DR("CoSday2_Chk") = True Then
                            If DR("CoSday2_Cal") = True And DR("CoSday2_Lun") = True And DR("CoSday2_Date").ToString.Substring(4, 4) = MyTodayLunShort Then
                                m_item = MyList.Items.Add("CO" & DR("CoNo").ToString)
                                m_item.SubItems.Add("")
                                m_item.SubItems.Add(DR("CoSday2_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                                m_item.SubItems(2).HideCheckbox = True
                            End If
                        End If
                        If DR("CoSday3_Chk") = True Then
                            If DR("CoSday3_Cal") = True And DR("CoSday3_Lun") = True And DR("CoSday3_Date").ToString.Substring(4, 4) = MyTodayLunShort Then
                                m_item = MyList.Items.Add("CO" & DR("CoNo").ToString)
                                m_item.SubItems.Add("")
                                m_item.SubItems.Add(DR("CoSday3_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                                m_item.SubItems(2).HideCheckbox = True
                            End If
                        End If
                        If DR("CoSday4_Chk") = True Then
                            If DR("CoSday4_Cal") = True And DR("CoSday4_Lun") = True And DR("CoSday4_Date").ToString.Substring(4, 4) = MyTodayLunShort Then
                                m_item = MyList.Items.Add("CO" & DR("CoNo").ToString)
                                m_item.SubItems.Add("")
                                m_item.SubItems.Add(DR("CoSday4_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                                m_item.SubItems(2).HideCheckbox = True
                            End If
                        End If
                    Else
                        If DR("CoSday1_Chk") = True Then
                            If DR("CoSday1_Cal") = True And DR("CoSday1_Lun") = True And DR("CoSday1_Date").ToString.Substring(4, 4) = MyTodayLunShort Then
                                m_item = MyList.Items.Add("CO" & DR("CoNo").ToString)
                                m_item.SubItems.Add(DR("CoSday1_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                            End If
                        End If
                        If DR("CoSday2_Chk") = True Then
                            If DR("CoSday2_Cal") = True And DR("CoSday2_Lun") = True And DR("CoSday2_Date").ToString.Substring(4, 4) = MyTodayLunShort Then
                                m_item = MyList.Items.Add("CO" & DR("CoNo").ToString)
                                m_item.SubItems.Add(DR("CoSday2_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                            End If
                        End If
                        If DR("CoSday3_Chk") = True Then
                            If DR("CoSday3_Cal") = True And DR("CoSday3_Lun") = True And DR("CoSday3_Date").ToString.Substring(4, 4) = MyTodayLunShort Then
                                m_item = MyList.Items.Add("CO" & DR("CoNo").ToString)
                                m_item.SubItems.Add(DR("CoSday3_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                            End If
                        End If
                        If DR("CoSday4_Chk") = True Then
                            If DR("CoSday4_Cal") = True And DR("CoSday4_Lun") = True And DR("CoSday4_Date").ToString.Substring(4, 4) = MyTodayLunShort Then
                                m_item = MyList.Items.Add("CO" & DR("CoNo").ToString)
                                m_item.SubItems.Add(DR("CoSday4_Title") & " [" & DR("CoShownName") & "]")
                                m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContSDay")
                            End If
                        End If
                    End If
                End If
            Loop
            DR.Close()
            DR = Nothing
        End Sub

        '行事曆的備註
        Private Shared Sub AddCalendarMemo(ByVal MyList As RListview, ByVal strToday As String, ByVal MyCatNo As Integer, ByVal ActList As Boolean)
            ' Adds calendar memo rows for the exact date strToday, keyed CM plus CmNo and titled
            ' with GetTitle of the memo. The rows are filtered by CmCat unless MyCatNo is 0, and
            ' private memos are skipped while p_HidePrivateCurrent is set.
            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem
            Dim strSQL As String = ""

            If MyCatNo = 0 Then
                strSQL = "SELECT * "
                strSQL = strSQL & "FROM CalMemoTable"
                strSQL = strSQL & " WHERE CmDate = '" & strToday & "'"
                strSQL = strSQL & " ORDER BY CmMemo"
            ElseIf MyCatNo <> 0 Then
                strSQL = "SELECT * "
                strSQL = strSQL & "FROM CalMemoTable"
                strSQL = strSQL & " WHERE CmDate = '" & strToday & "'"
                strSQL = strSQL & " AND CmCat = " & MyCatNo
                strSQL = strSQL & " ORDER BY CmMemo"
            End If

            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader

            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("CmPrivateChk") = True Then
                Else
                    If ActList Then
                        m_item = MyList.Items.Add("CM" & DR("CmNo").ToString)
                        m_item.SubItems.Add("")
                        m_item.SubItems.Add(cMyMethod.GetData.GetTitle(DR("CmMemo")))
                        m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("CalMemo")
                        m_item.SubItems(2).HideCheckbox = True
                    Else
                        m_item = MyList.Items.Add("CM" & DR("CmNo").ToString)
                        m_item.SubItems.Add(cMyMethod.GetData.GetTitle(DR("CmMemo")))
                        m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("CalMemo")
                    End If
                End If
            Loop
            DR.Close()
            DR = Nothing
        End Sub

        '確定但未安排執行時間的行動 Cat 0 為全部
        Private Shared Sub AddDatedSM(ByVal MyList As RListview, ByVal strToday As String, ByVal ActList As Boolean, ByVal ShowPastSM As Boolean)
            ' Adds SM rows whose reminder is switched on. With ShowPastSM, rows reminded before
            ' strToday come first, then rows reminded exactly on strToday, each group ordered by
            ' memo text. No category filter is applied. In action-style lists the row also carries
            ' the raw reminder date in column 3 and a display date in column 4, matching the date
            ' columns of action rows.
            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem
            Dim strSQL As String = ""

            If ShowPastSM Then
                strSQL = "SELECT * "
                strSQL = strSQL & "FROM SMaybeTable"
                strSQL = strSQL & " WHERE SmRemindChk = " & True
                strSQL = strSQL & " AND SmRemindDate < '" & strToday & "'"
                strSQL = strSQL & " ORDER BY SmMemo"

                sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
                DR = sqlCmd.ExecuteReader
                Do While DR.Read = True
                    If p_HidePrivateCurrent = True And DR("SmPrivateChk") = True Then
                    Else
                        If ActList Then
                            m_item = MyList.Items.Add("SM" & DR("SmNo").ToString)
                            m_item.SubItems.Add("")
                            m_item.SubItems.Add(cMyMethod.GetData.GetTitle(DR("SmMemo")))
                            m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("SMChk")
                            m_item.SubItems(2).HideCheckbox = True
                            m_item.SubItems.Add(DR("SmRemindDate"))
                            ' The display conversion follows MyList.DateFormat: YMD lists use
                            ' YYYYMMDD, MDY lists use YYMMDD and DMY lists use MMDD. Any other
                            ' format adds no column 4.
                            Select Case MyList.DateFormat
                                Case RListview.DateFormating.YMDType
                                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("SmRemindDate"), pf_nDateType.YYYYMMDD))
                                Case RListview.DateFormating.MDYType
                                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("SmRemindDate"), pf_nDateType.YYMMDD))
                                Case RListview.DateFormating.DMYType
                                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("SmRemindDate"), pf_nDateType.MMDD))
                            End Select
                        Else
                            m_item = MyList.Items.Add("SM" & DR("SmNo").ToString)
                            m_item.SubItems.Add(cMyMethod.GetData.GetTitle(DR("SmMemo")))
                            m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("SMChk")
                        End If
                    End If
                Loop
                DR.Close()
                DR = Nothing
            End If

            strSQL = "SELECT * "
            strSQL = strSQL & "FROM SMaybeTable"
            strSQL = strSQL & " WHERE SmRemindChk = " & True
            strSQL = strSQL & " AND SmRemindDate = '" & strToday & "'"
            strSQL = strSQL & " ORDER BY SmMemo"

            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader
            ' The exact-date pass always runs, whether or not the past pass ran before it.
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("SmPrivateChk") = True Then
                Else
                    If ActList Then
                        m_item = MyList.Items.Add("SM" & DR("SmNo").ToString)
                        m_item.SubItems.Add("")
                        m_item.SubItems.Add(cMyMethod.GetData.GetTitle(DR("SmMemo")))
                        m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("SMChk")
                        m_item.SubItems(2).HideCheckbox = True
                        m_item.SubItems.Add(DR("SmRemindDate"))
                        Select Case MyList.DateFormat
                            Case RListview.DateFormating.YMDType
                                m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("SmRemindDate"), pf_nDateType.YYYYMMDD))
                            Case RListview.DateFormating.MDYType
                                m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("SmRemindDate"), pf_nDateType.YYMMDD))
                            Case RListview.DateFormating.DMYType
                                m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("SmRemindDate"), pf_nDateType.MMDD))
                        End Select
                    Else
                        m_item = MyList.Items.Add("SM" & DR("SmNo").ToString)
                        m_item.SubItems.Add(cMyMethod.GetData.GetTitle(DR("SmMemo")))
                        m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("SMChk")
                    End If
                End If
            Loop
            DR.Close()
            DR = Nothing
        End Sub

        ''' <summary>
        ''' Clears MyList and lists only the date items for MyDate, each source switched by its own
        ''' flag: Ann, CoAnn, CMemo and SM (exact reminder date only). ActList is False for all of
        ''' them, so titles sit in column 1. The list is coloured without action colours.
        ''' </summary>
        Public Shared Sub AddMonthViewList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean, _
                                           ByVal MyCatNo As Integer, ByVal MyDate As Date, ByVal Ann As Boolean, ByVal CoAnn As Boolean, _
                                           ByVal SM As Boolean, ByVal CMemo As Boolean)
            Dim strSQL As String = ""
            Dim strToday As String = cMyMethod.Change.DateToDBStr(MyDate)
            Dim strTodayShort, strTodayLunShort As String

            strTodayShort = strToday.Substring(4, 4)
            strTodayLunShort = cMyMethod.Change.SunToLun(MyDate, pf_LunarType).Substring(4, 4)

            MyList.Items.Clear()
            MyList.BeginUpdate()

            If Ann Then AddAnniversary(MyList, MyDate, strTodayShort, strTodayLunShort, False)
            If CoAnn Then AddContactSDay(MyList, strTodayShort, strTodayLunShort, False)
            If CMemo Then AddCalendarMemo(MyList, strToday, MyCatNo, False)
            If SM Then AddDatedSM(MyList, strToday, False, False)

            MyList.EndUpdate()
            cSetLst.SetListColorWithoutActionColor(MyList, Now.Date)
            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub

#Region "private Sub"
        ''' <summary>
        ''' Adds SDayItemTable rows that fall on Mydate, in three passes: fixed solar month and day,
        ''' fixed lunar month and day, and week-of-month rules. Lunar titles get strLng_Contact(12)
        ''' appended in parentheses. A row is shown only when its SiLinkNo appears between $ signs
        ''' in GetSDayShowNo's result: link 4 needs $4$ in that text. Every row is keyed SD plus
        ''' SiNo.
        ''' </summary>
        Private Shared Sub AddAnniversary(ByVal MyList As RListview, ByVal Mydate As Date, ByVal MyTodayShort As String, ByVal MyTodayLunShort As String, ByVal ActList As Boolean)
            Dim strSQL As String = ""
            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem
            Dim sDate, sMonth, strMemo As String
            Dim iDate, iMonth As Integer
            Dim strChecked As String

            ' strChecked is read once and reused by all three passes.
            strChecked = CStr(cMyMethod.GetData.GetSDayShowNo)
            sMonth = MyTodayShort.Substring(0, 2)
            sDate = MyTodayShort.Substring(2, 2)
            ' CInt turns the two-digit text into numbers, so a leading zero disappears before the
            ' comparison with SiMonth and SiDay: 05 becomes 5.
            iMonth = CInt(sMonth)
            iDate = CInt(sDate)

            strSQL = "SELECT * "
            strSQL = strSQL & "FROM SDayItemTable"
            strSQL = strSQL & " WHERE SiByDate =" & True
            strSQL = strSQL & " AND SiMonth =" & iMonth
            strSQL = strSQL & " AND SiDay =" & iDate
            strSQL = strSQL & " AND SiLunar =" & False
            strSQL = strSQL & " ORDER BY SiTitle"

            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader
            Do While DR.Read = True
                If strChecked.Contains("$" & DR("SiLinkNo").ToString & "$") = False Then
                Else
                    If ActList Then
                        m_item = MyList.Items.Add("SD" & DR("SiNo").ToString)
                        m_item.SubItems.Add("")
                        m_item.SubItems.Add(DR("SiTitle")) 'No time order
                        m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("SDay")
                        m_item.SubItems(2).HideCheckbox = True
                    Else
                        m_item = MyList.Items.Add("SD" & DR("SiNo").ToString)
                        m_item.SubItems.Add(DR("SiTitle")) 'No time order
                        m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("SDay")
                    End If
                End If
            Loop
            DR.Close()
            DR = Nothing
            '農曆
            sMonth = MyTodayLunShort.Substring(0, 2)
            sDate = MyTodayLunShort.Substring(2, 2)
            iMonth = CInt(sMonth)
            iDate = CInt(sDate)

            strSQL = "SELECT * "
            strSQL = strSQL & "FROM SDayItemTable"
            strSQL = strSQL & " WHERE SiByDate =" & True
            strSQL = strSQL & " AND SiMonth =" & iMonth
            strSQL = strSQL & " AND SiDay =" & iDate
            strSQL = strSQL & " AND SiLunar =" & True
            strSQL = strSQL & " ORDER BY SiTitle"

            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader
            Do While DR.Read = True
                If strChecked.Contains("$" & DR("SiLinkNo").ToString & "$") = False Then
                Else
                    If ActList Then
                        m_item = MyList.Items.Add("SD" & DR("SiNo").ToString)
                        m_item.SubItems.Add("")
                        m_item.SubItems.Add(DR("SiTitle") & "(" & strLng_Contact(12) & ")") 'No time order
                        m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("SDay")
                        m_item.SubItems(2).HideCheckbox = True
                    Else
                        m_item = MyList.Items.Add("SD" & DR("SiNo").ToString)
                        m_item.SubItems.Add(DR("SiTitle") & "(" & strLng_Contact(12) & ")") 'No time order
                        m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("SDay")
                    End If
                End If
            Loop
            DR.Close()
            DR = Nothing

            '依星期選項
            sMonth = MyTodayShort.Substring(0, 2)
            sDate = MyTodayShort.Substring(2, 2)
            iMonth = CInt(sMonth)
            iDate = CInt(sDate)

            strSQL = "SELECT * "
            strSQL = strSQL & "FROM SDayItemTable"
            strSQL = strSQL & " WHERE SiByDate =" & False
            strSQL = strSQL & " AND SiMonth =" & iMonth
            ' DayOfWeek counts Sunday as 0, so SiWeekName is compared on a 1-to-7 scale: a
            ' Wednesday, 3, looks for 4. The month used here is the solar month.
            strSQL = strSQL & " AND SiWeekName =" & CInt(Mydate.DayOfWeek) + 1
            strSQL = strSQL & " ORDER BY SiTitle"

            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader
            Dim LinkedWeekDate As Date
            Dim str As String
            Do While DR.Read = True
                If strChecked.Contains("$" & DR("SiLinkNo").ToString & "$") = False Then
                Else
                    If ActList Then
                        ' The query matches only month and weekday. GetDateFromWeek then resolves
                        ' SiWeekNo within Mydate's year, with the weekday shifted back to 0-based,
                        ' and the row is kept only when the resulting date is Mydate itself.
                        LinkedWeekDate = cMyMethod.GetData.GetDateFromWeek(Mydate.Year, CInt(DR("SiMonth")), CInt(DR("SiWeekNo")), CInt(DR("SiWeekName")) - 1)
                        If LinkedWeekDate.Date = Mydate.Date Then
                            m_item = MyList.Items.Add("SD" & DR("SiNo").ToString)
                            m_item.SubItems.Add("")
                            m_item.SubItems.Add(DR("SiTitle")) 'No time order
                            m_item.SubItems(2).ImageIndex = MyList.ImageList.Images.IndexOfKey("SDay")
                            m_item.SubItems(2).HideCheckbox = True
                        End If
                    Else
                        LinkedWeekDate = cMyMethod.GetData.GetDateFromWeek(Mydate.Year, CInt(DR("SiMonth")), CInt(DR("SiWeekNo")), CInt(DR("SiWeekName")) - 1)
                        If LinkedWeekDate.Date = Mydate.Date Then
                            m_item = MyList.Items.Add("SD" & DR("SiNo").ToString)
                            m_item.SubItems.Add(DR("SiTitle")) 'No time order
                            m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("SDay")
                        End If
                    End If
                End If
            Loop

            DR.Close()
            DR = Nothing
        End Sub
#End Region

#Region "Get SQL String"
        '新增行動     MyCatNo:0 全部 / MyAtNo 0 全部 / Dated 0 全部 1 Dated 2 Undated / Completed 0 全部 1 Completed 2 Undone / Timed 0 全部 1 Timed 2 UnTimed
        Private Shared Function SQLGetActionRecord(ByVal MyCatNo As Integer, ByVal MyAtNo As Integer, ByVal Dated As Integer, ByVal Timed As Integer, ByVal Completed As Integer, Optional ByVal DateFrom As String = "", Optional ByVal DateTo As String = "") As String
            ' Builds the ActionTable query for every context except 13, which SQLGetWForRecord
            ' selects instead. A switch value of 0 leaves its condition out, while 1 and 2 add the
            ' flag as True or False. Date bounds work on NaDueDate: both bounds give an inclusive
            ' between, DateFrom alone gives > DateFrom, DateTo alone gives < DateTo, and none
            ' gives no date condition.
            Dim str As String = ""
            Dim CatSQL, Dated_SQL, Completed_SQL, Timed_SQL, DatedSQL As String
            Dim AtSQL As String = ""

            CatSQL = ""
            Select Case MyCatNo
                Case 0
                    CatSQL = ""
                Case Else
                    CatSQL = " AND NaCat = " & MyCatNo
            End Select

            AtSQL = ""
            Select Case MyAtNo
                Case 0
                    AtSQL = ""
                Case Else
                    AtSQL = " AND NaContext = " & MyAtNo
            End Select

            Dated_SQL = ""
            Select Case Dated
                Case 0
                    Dated_SQL = ""
                Case 1
                    Dated_SQL = " AND  NaDatedChk = " & True
                Case 2
                    Dated_SQL = " AND  NaDatedChk = " & False
            End Select

            Timed_SQL = ""
            Select Case Timed
                Case 0
                    Timed_SQL = ""
                Case 1
                    Timed_SQL = " AND  NaTimedChk = " & True
                Case 2
                    Timed_SQL = " AND  NaTimedChk = " & False
            End Select

            Completed_SQL = ""
            Select Case Completed
                Case 0
                    Completed_SQL = ""
                Case 1
                    Completed_SQL = " AND  NaCompleteChk = " & True
                Case 2
                    Completed_SQL = " AND  NaCompleteChk = " & False
            End Select

            DatedSQL = ""
            If Not DateFrom = "" And Not DateTo = "" Then
                DatedSQL = " AND NaDueDate between '" & DateFrom & "' AND '" & DateTo & "'"
            ElseIf Not DateFrom = "" And DateTo = "" Then
                DatedSQL = " AND NaDueDate > '" & DateFrom & "'"
            ElseIf DateFrom = "" And Not DateTo = "" Then
                DatedSQL = " AND NaDueDate < '" & DateTo & "'"
            ElseIf DateFrom = "" And DateTo = "" Then
                DatedSQL = ""
            End If

            ' Example: the switches 0, 0, 1, 1, 2 with date D at both ends give SELECT * FROM
            ' ActionTable WHERE NaContext <> 13 AND  NaDatedChk = True AND  NaTimedChk = True AND
            ' NaCompleteChk = False AND NaDueDate between 'D' AND 'D' ORDER BY NaDueDate,
            ' NaStartTime, NaOrder, NaTitle.
            str = "SELECT * "
            str = str & "FROM ActionTable"
            str = str & " WHERE NaContext <> " & 13
            str = str & CatSQL
            str = str & AtSQL
            str = str & Dated_SQL
            str = str & Timed_SQL
            str = str & Completed_SQL
            str = str & DatedSQL
            str = str & " ORDER BY NaDueDate, NaStartTime, NaOrder, NaTitle"

            Return str
        End Function

        '新增WF     MyCatNo:0 全部 / Dated 0 全部 1 Dated 2 Undated / Completed 0 全部 1 Completed 2 Undone / Timed 0 全部 1 Timed 2 UnTimed
        Private Shared Function SQLGetWForRecord(ByVal MyCatNo As Integer, ByVal Dated As Integer, ByVal Timed As Integer, ByVal Completed As Integer, Optional ByVal DateFrom As String = "", Optional ByVal DateTo As String = "") As String
            ' Uses the same switches as SQLGetActionRecord, but is fixed to NaContext 13 and has
            ' no context filter. Completion and date bounds apply to NaCompleteChk and NaDueDate,
            ' while rows are ordered by NaWFDate, then NaWFTime descending, then NaWFTitle.
            Dim str As String = ""
            Dim CatSQL, Dated_SQL, Completed_SQL, Timed_SQL, DatedSQL As String

            CatSQL = ""
            Select Case MyCatNo
                Case 0
                    CatSQL = ""
                Case Else
                    CatSQL = " AND NaCat = " & MyCatNo
            End Select

            Dated_SQL = ""
            Select Case Dated
                Case 0
                    Dated_SQL = ""
                Case 1
                    Dated_SQL = " AND  NaDatedChk = " & True
                Case 2
                    Dated_SQL = " AND  NaDatedChk = " & False
            End Select

            Timed_SQL = ""
            Select Case Timed
                Case 0
                    Timed_SQL = ""
                Case 1
                    Timed_SQL = " AND  NaTimedChk = " & True
                Case 2
                    Timed_SQL = " AND  NaTimedChk = " & False
            End Select

            Completed_SQL = ""
            Select Case Completed
                Case 0
                    Completed_SQL = ""
                Case 1
                    Completed_SQL = " AND  NaCompleteChk = " & True
                Case 2
                    Completed_SQL = " AND  NaCompleteChk = " & False
            End Select

            DatedSQL = ""
            If Not DateFrom = "" And Not DateTo = "" Then
                DatedSQL = " AND NaDueDate between '" & DateFrom & "' AND '" & DateTo & "'"
            ElseIf Not DateFrom = "" And DateTo = "" Then
                DatedSQL = " AND NaDueDate > '" & DateFrom & "'"
            ElseIf DateFrom = "" And Not DateTo = "" Then
                DatedSQL = " AND NaDueDate < '" & DateTo & "'"
            ElseIf DateFrom = "" And DateTo = "" Then
                DatedSQL = ""
            End If

            str = "SELECT * "
            str = str & "FROM ActionTable"
            str = str & " WHERE NaContext = " & 13
            str = str & CatSQL
            str = str & Dated_SQL
            str = str & Timed_SQL
            str = str & Completed_SQL
            str = str & DatedSQL
            str = str & " ORDER BY NaWFDate, NaWFTime DESC, NaWFTitle"
            Return str
        End Function

        '連結WF     MyCatNo:0 全部 / Dated 全部 / Completed: 0 全部 1 Completed 2 Undone / Timed: 0 全部 1 Timed 2 UnTimed
        Private Shared Function SQLGetLinkedWForRecord(ByVal MyCatNo As Integer, ByVal Timed As Integer, ByVal Completed As Integer, Optional ByVal DateFrom As String = "", Optional ByVal DateTo As String = "") As String
            ' Selects every ActionTable row with NaWFChk set, whatever its context. Completion is
            ' read from NaWFCompleteChk and date bounds from NaWFDate, with the same one-bound and
            ' two-bound rules. There is no dated switch.
            Dim str As String = ""
            Dim CatSQL, Timed_SQL, Completed_SQL, WFDateSQL As String

            CatSQL = ""
            Select Case MyCatNo
                Case 0
                    CatSQL = ""
                Case Else
                    CatSQL = " AND NaCat = " & MyCatNo
            End Select

            Timed_SQL = ""
            Select Case Timed
                Case 0
                    Timed_SQL = ""
                Case 1
                    Timed_SQL = " AND  NaTimedChk = " & True
                Case 2
                    Timed_SQL = " AND  NaTimedChk = " & False
            End Select

            Completed_SQL = ""
            Select Case Completed
                Case 0
                    Completed_SQL = ""
                Case 1
                    Completed_SQL = " AND  NaWFCompleteChk = " & True
                Case 2
                    Completed_SQL = " AND  NaWFCompleteChk = " & False
            End Select

            WFDateSQL = ""
            If Not DateFrom = "" And Not DateTo = "" Then
                WFDateSQL = " AND NaWFDate between '" & DateFrom & "' AND '" & DateTo & "'"
            ElseIf Not DateFrom = "" And DateTo = "" Then
                WFDateSQL = " AND NaWFDate > '" & DateFrom & "'"
            ElseIf DateFrom = "" And Not DateTo = "" Then
                WFDateSQL = " AND NaWFDate < '" & DateTo & "'"
            ElseIf DateFrom = "" And DateTo = "" Then
                WFDateSQL = ""
            End If

            str = "SELECT * "
            str = str & "FROM ActionTable"
            str = str & " WHERE NaWFChk = " & True
            str = str & CatSQL
            str = str & Timed_SQL
            str = str & Completed_SQL
            str = str & WFDateSQL
            str = str & " ORDER BY NaWFDate, NaWFTime DESC, NaWFTitle"
            Return str
        End Function

#End Region
    End Class

    Public NotInheritable Class Project
        ''' <summary>
        ''' Clears MyList and lists ProjectTable rows. With OnlyCompleted False it takes every
        ''' status except 4; with True it takes only status 4, newest start date first within
        ''' PrOrder. MyCatNo 0 lists all categories, and private projects are skipped while
        ''' p_HidePrivateCurrent is set.
        ''' </summary>
        Public Shared Sub AddProjectList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean, ByVal MyCatNo As Integer, ByVal OnlyCompleted As Boolean, ByVal DayLimit As Integer)
            Dim strSQL As String = ""
            Dim strDateLimit As String
            Dim strToday As String = cMyMethod.Change.DateToDBStr(Now.Date)
            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem

            If DayLimit = 0 Then
                strDateLimit = "00000000"
            Else '轉成負數
                DayLimit = DayLimit - DayLimit * 2
                strDateLimit = cMyMethod.Change.DateToDBStr(Now.Date.AddDays(DayLimit))
            End If

            MyList.Items.Clear()

            If OnlyCompleted = False Then
                If MyCatNo = 0 Then
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM ProjectTable"
                    strSQL = strSQL & " WHERE  PrStatus <> " & 4
                    strSQL = strSQL & " ORDER BY PrOrder, PrStartDate, PrTitle"
                Else
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM ProjectTable"
                    strSQL = strSQL & " WHERE  PrStatus <> " & 4
                    strSQL = strSQL & " AND PrCat = " & MyCatNo
                    strSQL = strSQL & " ORDER BY PrOrder, PrStartDate, PrTitle"
                End If
            Else
                If MyCatNo = 0 Then
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM ProjectTable"
                    strSQL = strSQL & " WHERE  PrStatus = " & 4
                    strSQL = strSQL & " ORDER BY PrOrder, PrStartDate DESC, PrTitle"
                Else
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM ProjectTable"
                    strSQL = strSQL & " WHERE  PrStatus = " & 4
                    strSQL = strSQL & " AND PrCat = " & MyCatNo
                    strSQL = strSQL & " ORDER BY PrOrder, PrStartDate DESC, PrTitle"
                End If
            End If

            OpenDB()

            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader
            '填入項目
            MyList.BeginUpdate()
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("PrPrivateChk") = True Then
                Else
                    ' Column layout: 1 is the title with the Project icon, 2 and 3 are the start
                    ' and end dates in MMDD form, 4 to 6 are the memo, contact and attachment
                    ' icons, 7 is the lock, 8 is the progress, 9 is the raw status with its icon,
                    ' and 10 is the category name. PrColor is kept in the item's Tag.
                    m_item = MyList.Items.Add("PR" & DR("PrNo").ToString)
                    m_item.SubItems.Add(DR("PrTitle"))
                    m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("Project")
                    m_item.SubItems(1).ImageAlignment = HorizontalAlignment.Left
                    m_item.SubItems(1).TextAlignment = CType(0, RicherComponents.Controls.RLVCommon.GContentAlignment)
                    m_item.Tag = DR("PrColor")
                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("PrStartDate"), pf_nDateType.MMDD))
                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("PrEndDate"), pf_nDateType.MMDD))
                    m_item.SubItems.Add("")
                    If DR("PrMemo") <> "" Then
                        m_item.SubItems(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("Note")
                        m_item.SubItems(4).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add("")
                    If DR("PrContLink") <> "None" Then
                        m_item.SubItems(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("Contact")
                        m_item.SubItems(5).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add("")
                    If DR("PrAttachLink") <> "None" Then
                        m_item.SubItems(6).ImageIndex = MyList.ImageList.Images.IndexOfKey("Attach")
                        m_item.SubItems(6).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add("")
                    If DR("PrPrivateChk") = True Then
                        m_item.SubItems(7).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
                        m_item.SubItems(7).ImageAlignment = HorizontalAlignment.Center
                    End If

                    ' When PrAutoCalc is set, progress is recalculated by
                    ' CalculateProjectProgress; otherwise the stored PrProgress is shown.
                    ' SubItems.Add(8) creates the column from the value 8 and its Text is then
                    ' replaced.
                    If DR("PrAutoCalc") = True Then
                        m_item.SubItems.Add(8).Text = cMyMethod.GetData.CalculateProjectProgress(DR("PrNo"))
                    Else
                        m_item.SubItems.Add(8).Text = DR("PrProgress")
                    End If
                    m_item.SubItems.Add(DR("PrStatus"))
                    ' A status that matches no ProjectStatus case leaves column 9 without an icon,
                    ' but the raw status value stays as the column text either way.
                    Select Case DR("PrStatus")
                        Case ProjectStatus.Progress
                            m_item.SubItems(9).ImageIndex = MyList.ImageList.Images.IndexOfKey("Progress")
                        Case ProjectStatus.Waiting
                            m_item.SubItems(9).ImageIndex = MyList.ImageList.Images.IndexOfKey("Waiting")
                        Case ProjectStatus.Reserved
                            m_item.SubItems(9).ImageIndex = MyList.ImageList.Images.IndexOfKey("Stop")
                        Case ProjectStatus.Complete
                            m_item.SubItems(9).ImageIndex = MyList.ImageList.Images.IndexOfKey("Complete")
                    End Select
                    m_item.SubItems(9).ImageAlignment = HorizontalAlignment.Center
                    m_item.SubItems.Add(cMyMethod.GetData.GetCatNameByCatNo(DR("PrCat")))
                    m_item.SubItems(10).TextAlignment = CType(0, RicherComponents.Controls.RLVCommon.GContentAlignment)
                End If
            Loop
            MyList.EndUpdate()

            DR.Close()
            DR = Nothing

            CloseDB()

            ' SetProjectListColor is told which of the two views was built.
            cSetLst.SetProjectListColor(MyList, OnlyCompleted)
            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub
    End Class


    Public NotInheritable Class Contact

        ''' <summary>
        ''' Clears MyList and lists contacts ordered by shown name, optionally limited to category
        ''' MyCatNo and to a filter text. The filter goes in as a parameter wrapped in % on both
        ''' sides. It is matched against company, shown name, both name parts and memo joined into
        ''' one string with no separator, so a match can run across two adjacent fields.
        ''' </summary>
        Public Shared Sub AddContactList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean, ByVal MyCatNo As Integer, ByVal strFilter As String)
            Dim strSQL As String = ""
            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem

            MyList.Items.Clear()

            If MyCatNo = 0 Then
                If strFilter = "" Then
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM ContactTable"
                    strSQL = strSQL & " ORDER BY CoShownName"
                    sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
                Else
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM ContactTable"
                    strSQL = strSQL & " WHERE CoCompany & CoShownName & CoName1 & CoName2 & CoMemo like ?"
                    strSQL = strSQL & " ORDER BY CoShownName"
                    sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = "%" & strFilter & "%"
                End If
            Else
                If strFilter = "" Then
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM ContactTable"
                    strSQL = strSQL & " WHERE CoCat = " & MyCatNo
                    strSQL = strSQL & " ORDER BY CoShownName"
                    sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
                Else
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM ContactTable"
                    strSQL = strSQL & " WHERE CoCat = " & MyCatNo
                    strSQL = strSQL & " AND CoCompany & CoShownName & CoName1 & CoName2 & CoMemo like ?"
                    strSQL = strSQL & " ORDER BY CoShownName"
                    sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = "%" & strFilter & "%"
                End If
            End If
            ' The command is built before OpenDB, because it needs an open connection only when
            ' ExecuteReader runs.
            OpenDB()

            DR = sqlCmd.ExecuteReader

            MyList.BeginUpdate()
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("CoPrivateChk") = True Then
                Else
                    ' Column layout: 1 is the shown name with the Contact icon, or ContPhoto when
                    ' CoPicture is set; 2 is the full name from MakeFullName; 3 is the company; 4
                    ' is the memo icon; 5 is the lock; 6 is the category name.
                    m_item = MyList.Items.Add("CO" & DR("CoNo").ToString)
                    m_item.SubItems.Add(DR("CoShownName"))
                    If DR("CoPicture") = False Then
                        m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("Contact")
                    Else
                        m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("ContPhoto")
                    End If
                    m_item.SubItems(1).ImageAlignment = HorizontalAlignment.Left
                    m_item.SubItems(1).TextAlignment = CType(0, RicherComponents.Controls.RLVCommon.GContentAlignment)
                    m_item.SubItems.Add(MakeFullName(DR("CoName1"), DR("CoName2")))
                    m_item.SubItems(2).TextAlignment = CType(0, RicherComponents.Controls.RLVCommon.GContentAlignment)
                    m_item.SubItems.Add(DR("CoCompany"))
                    m_item.SubItems(3).TextAlignment = CType(0, RicherComponents.Controls.RLVCommon.GContentAlignment)
                    m_item.SubItems.Add("")
                    If DR("CoMemo") <> "" Then
                        m_item.SubItems(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("Note")
                        m_item.SubItems(4).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add("")
                    If DR("CoPrivateChk") = True Then
                        m_item.SubItems(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
                        m_item.SubItems(5).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add(cMyMethod.GetData.GetCatNameByCatNo(DR("CoCat")))
                    m_item.SubItems(6).TextAlignment = CType(0, RicherComponents.Controls.RLVCommon.GContentAlignment)
                End If
            Loop
            MyList.EndUpdate()
            DR.Close()
            DR = Nothing
            CloseDB()

            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub

        ''' <summary>
        ''' Joins the two name parts with the exact separator of a space followed by a comma, so A
        ''' and B give A ,B. When only one part is non-empty it is returned alone, and two empty
        ''' parts give an empty string.
        ''' </summary>
        Private Shared Function MakeFullName(ByVal Name1 As String, ByVal Name2 As String) As String
            Dim str As String = ""
            If Not Name1 = "" And Not Name2 = "" Then
                str = Name1 & " ," & Name2
            ElseIf Name1 = "" And Not Name2 = "" Then
                str = Name2
            ElseIf Not Name1 = "" And Name2 = "" Then
                str = Name1
            ElseIf Name1 = "" And Name2 = "" Then
                str = ""
            End If

            Return str
        End Function

    End Class
    Public NotInheritable Class Inbox

        ''' <summary>
        ''' Clears MyList and lists every inbox row, oldest collect date first, keyed IB plus IbNo.
        ''' The columns are the title from GetTitle, the collect date, an attachment icon and the
        ''' lock. Private rows are skipped while p_HidePrivateCurrent is set, and there is no
        ''' category filter.
        ''' </summary>
        Public Shared Sub AddInboxList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean)
            Dim strSQL As String = ""
            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem

            MyList.Items.Clear()
            strSQL = "SELECT * "
            strSQL = strSQL & "FROM InboxTable"
            strSQL = strSQL & " ORDER BY IbCollectDate, IbMemo"

            OpenDB()

            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader

            MyList.BeginUpdate()
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("IbPrivateChk") = True Then
                Else
                    m_item = MyList.Items.Add("IB" & DR("IbNo").ToString)
                    m_item.SubItems.Add(cMyMethod.GetData.GetTitle(DR("IbMemo")))
                    m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("Inbox")
                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("IbCollectDate"), pf_nDateType.YYYYMMDD))
                    m_item.SubItems.Add("")
                    If DR("IbAttachLink") <> "None" Then
                        m_item.SubItems(3).ImageIndex = MyList.ImageList.Images.IndexOfKey("Attach")
                        m_item.SubItems(3).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add("")
                    If DR("IbPrivateChk") = True Then
                        m_item.SubItems(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
                        m_item.SubItems(4).ImageAlignment = HorizontalAlignment.Center
                    End If
                End If
            Loop
            MyList.EndUpdate()

            DR.Close()
            DR = Nothing

            CloseDB()

            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub
    End Class

    Public NotInheritable Class Note

        ''' <summary>
        ''' Lists notes ordered by memo text and then modified date, optionally by category and
        ''' filter. The search wraps the parameter in % inside the SQL ('%'+?+'%'), so strFilter is
        ''' passed unchanged, and only NtMemo is searched.
        ''' </summary>
        Public Shared Sub AddNoteList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean, ByVal MyCatNo As Integer, ByVal strFilter As String)
            Dim strSQL As String = ""
            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem

            MyList.Items.Clear()

            If MyCatNo = 0 Then
                If strFilter = "" Then
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM NoteTable"
                    strSQL = strSQL & " ORDER BY NtMemo, NtModifiedDate"
                    sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
                Else
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM NoteTable"
                    strSQL = strSQL & " WHERE NtMemo like '%'+?+'%'"
                    strSQL = strSQL & " ORDER BY NtMemo, NtModifiedDate"
                    sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFilter
                End If
            Else

                If strFilter = "" Then
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM NoteTable"
                    strSQL = strSQL & " WHERE NtCat = " & MyCatNo
                    strSQL = strSQL & " ORDER BY NtMemo, NtModifiedDate"
                    sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
                Else
                    strSQL = "SELECT * "
                    strSQL = strSQL & "FROM NoteTable"
                    strSQL = strSQL & " WHERE NtCat = " & MyCatNo
                    strSQL = strSQL & " AND NtMemo like '%'+?+'%'"
                    strSQL = strSQL & " ORDER BY NtMemo, NtModifiedDate"
                    sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
                    sqlCmd.Parameters.Add("?", Data.OleDb.OleDbType.VarWChar).Value = strFilter
                End If

            End If
            OpenDB()

            DR = sqlCmd.ExecuteReader

            MyList.BeginUpdate()
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("NtPrivateChk") = True Then
                Else
                    ' Columns: 1 is the title with the refNote icon, 2 the created date, 3 the
                    ' modified date, 4 the attachment icon, 5 the lock and 6 the category name.
                    m_item = MyList.Items.Add("NT" & DR("NtNo").ToString)
                    m_item.SubItems.Add(cMyMethod.GetData.GetTitle(DR("NtMemo")))
                    m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("refNote")
                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("NtCreateDate"), pf_nDateType.YYYYMMDD))
                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("NtModifiedDate"), pf_nDateType.YYYYMMDD))
                    m_item.SubItems.Add("")
                    If DR("NtAttachLink") <> "None" Then
                        m_item.SubItems(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("Attach")
                        m_item.SubItems(4).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add("")
                    If DR("NtPrivateChk") = True Then
                        m_item.SubItems(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
                        m_item.SubItems(5).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add(cMyMethod.GetData.GetCatNameByCatNo(DR("NtCat")))
                End If
            Loop
            MyList.EndUpdate()
            DR.Close()
            DR = Nothing

            CloseDB()

            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub
    End Class

    Public NotInheritable Class SMaybe

        ''' <summary>
        ''' Lists every SM row, or only those of category MyCatNo, ordered by memo and then reminder
        ''' date, keyed SM plus SmNo.
        ''' </summary>
        Public Shared Sub AddSMList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean, ByVal MyCatNo As Integer)
            Dim strSQL As String = ""
            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem

            MyList.Items.Clear()

            If MyCatNo = 0 Then
                strSQL = "SELECT * "
                strSQL = strSQL & "FROM SMaybeTable"
                strSQL = strSQL & " ORDER BY SmMemo, SmRemindDate"
            Else
                strSQL = "SELECT * "
                strSQL = strSQL & "FROM SMaybeTable"
                strSQL = strSQL & " WHERE SmCat = " & MyCatNo
                strSQL = strSQL & " ORDER BY SmMemo, SmRemindDate"
            End If
            OpenDB()

            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader

            MyList.BeginUpdate()
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("SmPrivateChk") = True Then
                Else
                    m_item = MyList.Items.Add("SM" & DR("SmNo").ToString)
                    m_item.SubItems.Add(cMyMethod.GetData.GetTitle(DR("SmMemo")))
                    ' The icon is SMChk when the reminder flag is set and SM otherwise. The
                    ' reminder date column below is left blank while the flag is off, so a stored
                    ' date is never shown for a reminder that is switched off.
                    If DR("SmRemindChk") = True Then
                        m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("SMChk")
                    Else
                        m_item.SubItems(1).ImageIndex = MyList.ImageList.Images.IndexOfKey("SM")
                    End If
                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("SmCreateDate"), pf_nDateType.YYYYMMDD))
                    If DR("SmRemindChk") = True Then
                        m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("SmRemindDate"), pf_nDateType.YYYYMMDD))
                    Else
                        m_item.SubItems.Add("")
                    End If
                    m_item.SubItems.Add("")
                    If DR("SmAttachLink") <> "None" Then
                        m_item.SubItems(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("Attach")
                        m_item.SubItems(4).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add("")
                    If DR("SmPrivateChk") = True Then
                        m_item.SubItems(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
                        m_item.SubItems(5).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add(cMyMethod.GetData.GetCatNameByCatNo(DR("SmCat")))
                End If
            Loop
            MyList.EndUpdate()
            DR.Close()
            DR = Nothing

            CloseDB()

            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub
    End Class


    Public NotInheritable Class Chklist

        ''' <summary>
        ''' Lists every habit ordered by title, keyed HB plus HbNo, with start and end dates, a memo
        ''' icon and the lock. Private habits are skipped while p_HidePrivateCurrent is set.
        ''' </summary>
        Public Shared Sub ShowHabitList(ByVal MyList As RListview, ByVal RowSelection As Integer, ByVal Selection2m_Data As Boolean)
            Dim strSQL As String = ""
            Dim m_item As RicherComponents.Controls.RichListViewNS.RLVItem

            MyList.Items.Clear()
            strSQL = "SELECT * "
            strSQL = strSQL & "FROM HabitTable"
            strSQL = strSQL & " ORDER BY HbTitle"

            OpenDB()

            sqlCmd = New Data.OleDb.OleDbCommand(strSQL, dbCon)
            DR = sqlCmd.ExecuteReader

            MyList.BeginUpdate()
            Do While DR.Read = True
                If p_HidePrivateCurrent = True And DR("HbPrivateChk") = True Then
                Else
                    m_item = MyList.Items.Add("HB" & DR("HbNo").ToString)
                    m_item.SubItems.Add(DR("HbTitle"))
                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("HbStartDate"), pf_nDateType.YYYYMMDD))
                    m_item.SubItems.Add(cMyMethod.Change.DBStrToDateStrBySystemFormat(DR("HbEndDate"), pf_nDateType.YYYYMMDD))
                    m_item.SubItems.Add("")
                    If DR("HbMemo") <> "" Then
                        m_item.SubItems(4).ImageIndex = MyList.ImageList.Images.IndexOfKey("Note")
                        m_item.SubItems(4).ImageAlignment = HorizontalAlignment.Center
                    End If
                    m_item.SubItems.Add("")
                    If DR("HbPrivateChk") = True Then
                        m_item.SubItems(5).ImageIndex = MyList.ImageList.Images.IndexOfKey("LockOn")
                        m_item.SubItems(5).ImageAlignment = HorizontalAlignment.Center
                    End If
                End If
            Loop
            MyList.EndUpdate()

            DR.Close()
            DR = Nothing

            CloseDB()

            MyList.SelectRowAfterListing(RowSelection, Selection2m_Data)
        End Sub
    End Class


End Class

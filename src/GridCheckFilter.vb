Option Compare Text

Public NotInheritable Class GridCheckFilter

    ''' <summary>
    ''' Hooks the grid's right-click handling through SetGrid. The operation row is loaded only when
    ''' an operation id above 0 is given.
    ''' </summary>
    Public Sub New(dataGrid As DataGridView, Optional column As String = "", Optional loadItems As Boolean = True, Optional actionButton As Button = Nothing, Optional idOperation As Integer = 0, Optional idParent As Integer = 0)
        SetGrid(dataGrid)
        columnName = column
        loadLists = loadItems
        linkedButton = actionButton
        operationId = idOperation
        parentId = idParent

        If operationId > 0 Then
            operation = DataAccess.GetOperazioniTable().FindById(operationId)
        End If
    End Sub


    '********** DESIGN *********************
    Public Event SelectionChanged As SelectionChangedHandler
    '********** PROPRIETA *********************
    Private grid As DataGridView = Nothing


    '********** CAMPI *********************
    Private checkedListBoxes As List(Of CheckedListBox) = New List(Of CheckedListBox)

    ''' <summary>
    ''' One drop-down exists at a time. ConfigureDropDown disposes and rebuilds it around whichever
    ''' list is being shown.
    ''' </summary>
    Private dropDown As ToolStripDropDown
    Private controlHost As ToolStripControlHost
    Private selectionListBox As ListBox
    Private linkedButton As Button

    '********** PARAMETRI *********************
    Private selections As List(Of ListBoxSelection) = New List(Of ListBoxSelection)
    ''' <summary>
    ''' Fixed width of every list, and the base height before 15 per item is added.
    ''' </summary>
    Private listWidth As Integer = 150
    Private listBaseHeight As Integer = 19

    Private columnName As String
    Private currentKey, currentListName As String
    ''' <summary>
    ''' currentRow is set on each right-click and read again when the drop-down closes, so the count
    ''' goes back to the row that opened it.
    ''' </summary>
    Private currentRow, operationId, currentObjectId, parentId As Integer
    Private listReady, loadLists, itemsChanged As Boolean
    Private operation As ApplicationVALTATROChampionsLeague.DBARF_DataSet.OperazioniRow


    '********** FUNZIONI PROPRIETA *********************
    Public Function GetCheckedListBoxes() As List(Of CheckedListBox)
        ' Returns the live collection, not a copy, so changes made by callers affect the lists
        ' this instance reuses by name.
        Return checkedListBoxes
    End Function
    Public Sub SetCheckedListBoxes(ByVal value As List(Of CheckedListBox))
        checkedListBoxes = value
    End Sub
    Private Function GetGrid() As System.Windows.Forms.DataGridView
        Return grid
    End Function
    ''' <summary>
    ''' Unhooks the previous grid before hooking the new one, so one grid never receives this
    ''' instance's handler twice.
    ''' </summary>
    Private Sub SetGrid(ByVal value As DataGridView)
        If grid IsNot Nothing Then
            RemoveHandler grid.CellMouseClick, AddressOf Grid_CellMouseClick
        End If
        grid = value
        If grid IsNot Nothing Then
            AddHandler grid.CellMouseClick, AddressOf Grid_CellMouseClick
        End If
    End Sub

    'event click dell'elemento
    Private Sub Grid_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim objectFilter, query As String
        Dim listIndex As Integer
        Dim isNew As Boolean
        Dim selectedKeys As String
        Try
            ' Acts only on a right-click in the configured column on a data row. Header clicks
            ' have a RowIndex of -1.
            If e.Button = MouseButtons.Right And e.ColumnIndex = GetGrid().Columns(columnName).Index AndAlso e.RowIndex >= 0 Then
                currentRow = e.RowIndex

                'resetto per associazione in modo da impedire che non iniziali il mancatoRinnovo a .checked
                itemsChanged = False
                If loadLists Then
                    listReady = False
                    ' Two ways to open a list. On the grid with this resource name, the list is
                    ' keyed by the row's object id under the parent id. On any other grid, the
                    ' list is keyed by the row's own key column.
                    If GetGrid().Name = StringResources.ResolveString(803256861) Then

                        selectedKeys = String.Empty

                        ' For this grid the query key is always the constructor's parent id, not a
                        ' value from the clicked row.
                        currentKey = parentId.ToString
                        currentObjectId = CInt(GetGrid().Item(StringResources.ResolveString(803256834), currentRow).Value.ToString)

                        objectFilter = StringResources.ResolveString(803257333) & currentObjectId

                        ' The list name is the ObjectId key text followed by the id, so id 42
                        ' gives that text plus "42". Lists are later found again by comparing
                        ' these names.
                        currentListName = ApplicationUtilities.LookupKey.ObjectId.ToString() & currentObjectId.ToString

                        ' Gathers the checked items of every other object-based list into one
                        ' delimited text, each item quoted and followed by a separator. The list
                        ' for the current name is skipped so its own choices are not included.
                        For otherIndex As Integer = 0 To GetCheckedListBoxes().Count - 1
                            Dim otherList As CheckedListBox = GetCheckedListBoxes().Item(otherIndex)
                            If otherList.Name = currentListName Then
                            ElseIf otherList.Name.Contains(ApplicationUtilities.LookupKey.ObjectId.ToString()) Then
                                For checkedIndex As Integer = 0 To otherList.CheckedItems.Count - 1
                                    selectedKeys = selectedKeys & DateFormatHelper.QuoteText(otherList.CheckedItems(checkedIndex).ToString()) & StringResources.ResolveString(803257299)
                                Next
                            End If
                            otherList = Nothing
                        Next

                        ' Three query shapes. With an operation id, the query uses the operation,
                        ' parent and object filter. With no checked items in other lists, it uses
                        ' only the parent id. Otherwise it also passes the collected keys.
                        If operationId > 0 Then
                            query = StringResources.ResolveString(803257291) & currentKey & StringResources.ResolveString(803257276) & operationId & StringResources.ResolveString(803256559) & currentKey & StringResources.ResolveString(803256521) & parentId & StringResources.ResolveString(803256503) & objectFilter & StringResources.ResolveString(803256353)
                        ElseIf selectedKeys = String.Empty Then
                            query = StringResources.ResolveString(803257291) & parentId.ToString
                        Else
                            ' Removes the final character of the text built above, trimming the
                            ' end of the separator appended after the last key.
                            selectedKeys = selectedKeys.Remove(selectedKeys.Length - 1, 1)
                            query = StringResources.ResolveString(803257291) & currentKey & StringResources.ResolveString(803256351) & selectedKeys & StringResources.ResolveString(803256827)
                        End If
                    Else
                        ' For other grids the key comes from the clicked row, and the object id is
                        ' reset to 0. The list name uses the SquadCode key text instead of
                        ' ObjectId, so the two kinds of list names stay apart.
                        currentKey = GetGrid().Item(StringResources.ResolveString(803256819), currentRow).Value.ToString
                        query = StringResources.ResolveString(803257291) & currentKey
                        objectFilter = StringResources.ResolveString(803256813)
                        currentObjectId = 0

                        currentListName = ApplicationUtilities.LookupKey.SquadCode.ToString() & currentKey.ToString
                    End If

                    ' Looks for a list already built under this name. Under Option Compare Text
                    ' the name comparison ignores case. After Exit For, listIndex holds the match,
                    ' which the reuse branch below relies on. Without a match it ends at Count and
                    ' is not used.
                    isNew = True

                    For listIndex = 0 To GetCheckedListBoxes().Count - 1
                        Dim existingList As CheckedListBox = GetCheckedListBoxes().Item(listIndex)
                        If existingList.Name = currentListName Then
                            isNew = False
                            Exit For
                        End If
                        existingList = Nothing
                    Next

                    Dim lists As List(Of CheckedListBox) = GetCheckedListBoxes()
                    If isNew Then

                        ' The first time a name is seen, a new list is appended and filled, then
                        ' hosted at index Count - 1.
                        lists.Add(New CheckedListBox)
                        With GetCheckedListBoxes().Item(lists.Count - 1)
                            .Name = currentListName
                            ' The item rows are read here, before the next OperazioneQuery call,
                            ' whose rows are then read through the same GetQueryResult.
                            DataAccess.OperazioneQuery(StringResources.ResolveString(803256782) & query & StringResources.ResolveString(803256658))
                            If DataAccess.GetQueryResult().Rows.Count > 0 Then

                                For Each itemRow As DataRow In DataAccess.GetQueryResult().Rows
                                    .Items.Add(itemRow.Item(StringResources.ResolveString(803256638)), False)
                                Next

                                ' Asks for the items already stored as checked for this operation,
                                ' key and object filter.
                                DataAccess.OperazioneQuery(StringResources.ResolveString(803256619) & operationId & StringResources.ResolveString(803256559) & currentKey & StringResources.ResolveString(803255872) & objectFilter)

                                If DataAccess.GetQueryResult().Rows.Count > 0 Then

                                    For Each checkedRow As DataRow In DataAccess.GetQueryResult().Rows

                                        .SetItemChecked(.Items.IndexOf(checkedRow.Item(StringResources.ResolveString(803256638))), True)
                                    Next
                                Else
                                    ' With no stored checks, lists on the object-based grid start
                                    ' with nothing checked. On other grids every item starts
                                    ' checked.
                                    If GetGrid().Name = StringResources.ResolveString(803256861) Then
                                    Else
                                        For itemIndex As Integer = 0 To .Items.Count - 1
                                            .SetItemChecked(itemIndex, True)
                                        Next
                                    End If

                                End If
                                ' Height grows 15 per item from the base, so 4 items give 19 + 15
                                ' * 4 = 79.
                                .Height = listBaseHeight + 15 * .Items.Count

                                'assegncazione
                                GetGrid().Item(columnName, currentRow).Value = .CheckedItems.Count

                            End If
                            ' With an operation whose start date differs from the default date,
                            ' the list is shown read-only. The operation row is loaded only when
                            ' operationId > 0, and this guard checks that first.
                            If operationId > 0 AndAlso DateFormatHelper.ToSafeDate(operation.DataInizio) <> DateFormatHelper.GetDefaultDate() Then
                                .Enabled = False
                            End If
                        End With

                        ConfigureDropDown(lists.Count - 1)
                    Else
                        ' For a name already seen, a fresh list is filled from the query. Checks
                        ' are then copied from the old list by item value, so choices made in
                        ' earlier openings survive the reload.
                        Dim newList As CheckedListBox
                        newList = New CheckedListBox
                        With newList
                            .Name = currentListName
                            DataAccess.OperazioneQuery(StringResources.ResolveString(803256782) & query & StringResources.ResolveString(803256658))
                            If DataAccess.GetQueryResult().Rows.Count > 0 Then

                                For Each itemRow As DataRow In DataAccess.GetQueryResult().Rows
                                    .Items.Add(itemRow.Item(StringResources.ResolveString(803256638)), False)
                                Next

                                For Each checkedItem As Object In GetCheckedListBoxes().Item(listIndex).CheckedItems
                                    .SetItemChecked(.Items.IndexOf(checkedItem), True)
                                Next

                                .Height = listBaseHeight + 15 * .Items.Count

                                'assegncazione
                                GetGrid().Item(columnName, currentRow).Value = .CheckedItems.Count

                            End If
                            If operationId > 0 AndAlso DateFormatHelper.ToSafeDate(operation.DataInizio) <> DateFormatHelper.GetDefaultDate() Then
                                .Enabled = False
                            End If

                        End With

                        ' The old list is disposed and its slot reused. The name and index stay
                        ' the same, so later lookups by name still find it.
                        GetCheckedListBoxes().Item(listIndex).Dispose()
                        GetCheckedListBoxes().Item(listIndex) = newList

                        ConfigureDropDown(listIndex)
                    End If


                    listReady = True

                    lists = Nothing
                End If


                ' Shows the last built drop-down at the click point, converted to screen
                ' coordinates. With loadLists off, nothing is rebuilt, and the drop-down built
                ' earlier (if any) is reused.
                If dropDown IsNot Nothing Then dropDown.Show(GetGrid().PointToScreen(New Point(e.X, e.Y)))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ' Logs the message with the file line number of the last frame of the exception's
            ' stack trace.
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803255868) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub


    ''' <summary>
    ''' Builds a new drop-down around the list at index. The list is set to toggle on a single
    ''' click, sort its items and keep a fixed width.
    ''' </summary>
    Private Sub ConfigureDropDown(ByVal index As Integer)

        Dim list As CheckedListBox = GetCheckedListBoxes()(index)

        list.CheckOnClick = True
        list.HorizontalScrollbar = True
        list.Width = listWidth
        list.Sorted = True

        ' The list gets this handler each time it is hosted. Lists are replaced rather than
        ' re-hosted on reuse, so each list instance is hooked once here.
        AddHandler list.ItemCheck, AddressOf CheckedList_ItemCheck
        list = Nothing

        controlHost = New ToolStripControlHost(GetCheckedListBoxes()(index))
        With controlHost
            .Padding = Padding.Empty
            .Margin = Padding.Empty

            .AutoSize = False
        End With


        ' Clearing the items first detaches the old host, so disposing the old drop-down does not
        ' dispose its list, which stays in checkedListBoxes.
        If dropDown IsNot Nothing Then
            dropDown.Items.Clear()
            dropDown.Dispose()
        End If
        dropDown = New ToolStripDropDown
        With dropDown
            .Padding = Padding.Empty
            .Items.Add(controlHost)
            ' Each new drop-down gets its own Closed handler, which writes the result back to the
            ' grid.
            AddHandler .Closed, AddressOf DropDown_Closed
        End With
    End Sub

    ''' <summary>
    ''' Any check toggle marks the selection as changed. The flag is reset on each right-click that
    ''' opens a list, so it covers one opening only.
    ''' </summary>
    Private Sub CheckedList_ItemCheck(ByVal sender As [Object], ByVal e As ItemCheckEventArgs)

        itemsChanged = True

    End Sub

    ''' <summary>
    ''' Finds the list for the last opened name. It returns 0 when no name matches, so the first
    ''' list is read instead.
    ''' </summary>
    Private Function FindCurrentListIndex() As Integer
        For index As Integer = 0 To GetCheckedListBoxes().Count - 1
            If GetCheckedListBoxes().Item(index).Name = currentListName Then
                Return index
            End If
        Next
        Return 0
    End Function
    ''' <summary>
    ''' On close, writes the checked count of the current list into the cell of the row that was
    ''' clicked. SelectionChanged is raised only if a check was toggled during this opening.
    ''' </summary>
    Private Sub DropDown_Closed(ByVal sender As [Object], ByVal e As ToolStripDropDownClosedEventArgs)
        Try
            GetGrid().Item(columnName, currentRow).Value = GetCheckedListBoxes().Item(FindCurrentListIndex()).CheckedItems.Count
            If itemsChanged Then RaiseEvent SelectionChanged()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803255817) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Signature of SelectionChanged. It carries no arguments, so handlers must ask for the lists
    ''' through GetCheckedListBoxes.
    ''' </summary>
    Public Delegate Sub SelectionChangedHandler()

End Class

Imports RT2_Editor
Imports System.Runtime.InteropServices
'------------------------------------------------------------------------------------------------- myListView列表框控件类 <
Namespace Global.RT2_Editor : Friend Class myListView : Inherits ListView
    ''' <summary>
    ''' SelectedCol holds the sub-item index from the last mouse-down, or the column from the last
    ''' header click. SelectedItem holds the last selected or clicked item's Name converted to
    ''' Integer, so every item's Name must be numeric text or the assignment throws. Both are Friend
    ''' so the owning form can read them once the events below fire.
    ''' </summary>
    Friend SelectedCol As Integer, SelectedItem As Integer
    ''' <summary>
    ''' A column width of -2 sizes the column to its header text.
    ''' </summary>
    Enum ColHeaderAutoResize
        HeaderSize = -2
    End Enum
    ''' <summary>
    ''' Double buffering lets the bulk width changes and re-sorts below repaint without flicker.
    ''' </summary>
    Public Sub New()
        DoubleBuffered = True
    End Sub

    '----------------------------------------------------------------------- 自动列宽
    Public Sub AutoResizeColumns()
        ' Only the columns for the current object kind and tab get a width. The chosen columns
        ' receive ColHeaderAutoResize.HeaderSize and all others get 0, which hides them but keeps
        ' every column and sub-item at a fixed index, so SubItems(col) means the same thing on
        ' every tab. BeginUpdate here and EndUpdate at the end stop a repaint after each single
        ' width change.
        BeginUpdate()
        ' Only the main list gets per-kind, per-tab layouts; every other instance of this control
        ' takes the single rule in the Else branch.
        If Me Is frmMain.lvw Then '注意：必须依序：item0是index0，而不是显示的item0，否则改变列序后选择会出现我们不希望的结果
            ' The outer switch picks the object kind and the inner one picks the tab. On tab 0 a
            ' leading block of columns is shown. On each later tab, columns 0 and 1 stay visible
            ' beside that tab's own block, so rows keep their identifying columns. A kind outside
            ' 0–17, or a tab with no case, changes no widths and leaves the previous layout
            ' showing.
            Select Case frmMain.SelectedObject
                Case Is = 0
                    For Each c As ColumnHeader In Columns
                        With c
                            Select Case frmMain.tab.SelectedIndex
                                Case Is = 0
                                    Select Case .Index
                                        Case 0 To 7 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 1
                                    Select Case .Index
                                        ' The bound Columns.Count - 2 follows the actual column
                                        ' count, so tab 1 shows every column from 8 on except the
                                        ' last, which stays at width 0 on both tabs.
                                        Case 0, 1, 8 To Columns.Count - 2 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                            End Select
                        End With
                    Next : Exit Select
                Case Is = 1
                    For Each c As ColumnHeader In Columns
                        With c
                            ' Example for kind 1 on tab 3: columns 0, 1 and 17–25 are sized and
                            ' all others drop to 0. Column 16 belongs to tabs 2 and 4 and column
                            ' 25 to tabs 3 and 4, so one column can appear on more than one tab.
                            Select Case frmMain.tab.SelectedIndex
                                Case Is = 0
                                    Select Case .Index
                                        Case Is = 0, 1, 2, 3, 4, 5, 6 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 1
                                    Select Case .Index
                                        Case Is = 0, 1, 7, 8, 9, 10 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 2
                                    Select Case .Index
                                        Case Is = 0, 1, 11, 12, 13, 14, 15, 16 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 3
                                    Select Case .Index
                                        Case Is = 0, 1, 17, 18, 19, 20, 21, 22, 23, 24, 25 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 4
                                    Select Case .Index
                                        Case Is = 0, 1, 16, 25, 26 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 5
                                    Select Case .Index
                                        Case Is = 0, 1, 27, 28, 29, 30, 31, 32, 33, 34, 35 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 6
                                    Select Case .Index
                                        Case Is = 0, 1, 36, 37, 38, 39 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                            End Select
                        End With
                    Next : Exit Select
                Case Is = 2
                    For Each c As ColumnHeader In Columns
                        With c
                            Select Case frmMain.tab.SelectedIndex
                                Case Is = 0
                                    Select Case .Index
                                        Case 0 To 10 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 1
                                    Select Case .Index
                                        Case Is = 0, 1, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 2
                                    Select Case .Index
                                        Case Is = 0, 1, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 3
                                    Select Case .Index
                                        Case Is = 0, 1, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 4
                                    Select Case .Index
                                        Case Is = 0, 1, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                            End Select
                        End With
                    Next : Exit Select
                Case Is = 3
                    For Each c As ColumnHeader In Columns
                        With c
                            Select Case frmMain.tab.SelectedIndex
                                Case Is = 0
                                    Select Case .Index
                                        Case 0 To 10 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 1
                                    Select Case .Index
                                        Case Is = 0, 1, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 2
                                    Select Case .Index
                                        ' Tabs 2 and 3 of kind 3 each show one 43-column block
                                        ' (34–76 and 77–119), the same two ranges the comparer
                                        ' treats alike.
                                        Case Is = 0, 1, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68, 69, 70, 71, 72, 73, 74, 75, 76 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 3
                                    Select Case .Index
                                        Case Is = 0, 1, 77, 78, 79, 80, 81, 82, 83, 84, 85, 86, 87, 88, 89, 90, 91, 92, 93, 94, 95, 96, 97, 98, 99, 100, 101, 102, 103, 104, 105, 106, 107, 108, 109, 110, 111, 112, 113, 114, 115, 116, 117, 118, 119 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                            End Select
                        End With
                    Next : Exit Select
                Case Is = 4
                    For Each c As ColumnHeader In Columns
                        With c
                            Select Case frmMain.tab.SelectedIndex
                                Case Is = 0
                                    Select Case .Index
                                        Case 0 To 8 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 1
                                    Select Case .Index
                                        Case Is = 0, 1, 9, 10, 11, 12, 13, 14, 15, 16 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 2
                                    Select Case .Index
                                        Case Is = 0, 1, 17, 18, 19, 20, 21 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 3
                                    Select Case .Index
                                        Case Is = 0, 1, 22, 23, 24, 25, 26, 27, 28 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                            End Select
                        End With
                    Next : Exit Select
                Case Is = 5
                    For Each c As ColumnHeader In Columns
                        With c
                            ' Kinds with only one layout test for tab 0 alone; with any other tab
                            ' selected the loop still runs but sets no widths.
                            If frmMain.tab.SelectedIndex = 0 Then
                                Select Case .Index
                                    Case 0 To 7 : .Width = ColHeaderAutoResize.HeaderSize
                                    Case Else : .Width = 0
                                End Select
                            End If
                        End With
                    Next : Exit Select
                Case Is = 6
                    For Each c As ColumnHeader In Columns
                        With c
                            Select Case frmMain.tab.SelectedIndex
                                Case Is = 0
                                    Select Case .Index
                                        Case 0 To 7 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 1
                                    Select Case .Index
                                        Case Is = 0, 1, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                            End Select
                        End With
                    Next : Exit Select
                Case Is = 7
                    For Each c As ColumnHeader In Columns
                        With c
                            If frmMain.tab.SelectedIndex = 0 Then
                                Select Case .Index
                                    Case Is = 0, 1, 2, 3 : .Width = ColHeaderAutoResize.HeaderSize
                                    Case Else : .Width = 0
                                End Select
                            End If
                        End With
                    Next : Exit Select
                Case Is = 8
                    For Each c As ColumnHeader In Columns
                        With c
                            If frmMain.tab.SelectedIndex = 0 Then
                                Select Case .Index
                                    Case Is = 0, 1, 2, 3, 4, 5, 6 : .Width = ColHeaderAutoResize.HeaderSize
                                    Case Else : .Width = 0
                                End Select
                            End If
                        End With
                    Next : Exit Select
                Case Is = 9
                    For Each c As ColumnHeader In Columns
                        With c
                            If frmMain.tab.SelectedIndex = 0 Then
                                Select Case .Index
                                    Case 0 To 10 : .Width = ColHeaderAutoResize.HeaderSize
                                    Case Else : .Width = 0
                                End Select
                            End If
                        End With
                    Next : Exit Select
                Case Is = 10
                    For Each c As ColumnHeader In Columns
                        With c
                            If frmMain.tab.SelectedIndex = 0 Then
                                Select Case .Index
                                    Case 0 To 9 : .Width = ColHeaderAutoResize.HeaderSize
                                    Case Else : .Width = 0
                                End Select
                            End If
                        End With
                    Next : Exit Select
                Case Is = 11
                    For Each c As ColumnHeader In Columns
                        With c
                            If frmMain.tab.SelectedIndex = 0 Then
                                Select Case .Index
                                    Case 0 To 7 : .Width = ColHeaderAutoResize.HeaderSize
                                    Case Else : .Width = 0
                                End Select
                            End If
                        End With
                    Next : Exit Select
                Case Is = 12
                    For Each c As ColumnHeader In Columns
                        With c
                            If frmMain.tab.SelectedIndex = 0 Then
                                Select Case .Index
                                    Case Is = 0, 1, 2, 3, 4, 5 : .Width = ColHeaderAutoResize.HeaderSize
                                    Case Else : .Width = 0
                                End Select
                            End If
                        End With
                    Next : Exit Select
                Case Is = 13
                    For Each c As ColumnHeader In Columns
                        With c
                            Select Case frmMain.tab.SelectedIndex
                                Case Is = 0
                                    Select Case .Index
                                        Case 0 To 8 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 1
                                    Select Case .Index
                                        Case Is = 0, 1, 9, 10, 11, 12, 13, 14, 15 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                            End Select
                        End With
                    Next : Exit Select
                Case Is = 14
                    For Each c As ColumnHeader In Columns
                        With c
                            If frmMain.tab.SelectedIndex = 0 Then
                                Select Case .Index
                                    Case 0 To 9 : .Width = ColHeaderAutoResize.HeaderSize
                                    Case Else : .Width = 0
                                End Select
                            End If
                        End With
                    Next : Exit Select
                Case Is = 15
                    For Each c As ColumnHeader In Columns
                        With c
                            If frmMain.tab.SelectedIndex = 0 Then
                                Select Case .Index
                                    Case 0 To 7 : .Width = ColHeaderAutoResize.HeaderSize
                                    Case Else : .Width = 0
                                End Select
                            End If
                        End With
                    Next : Exit Select
                Case Is = 16
                    For Each c As ColumnHeader In Columns
                        With c
                            Select Case frmMain.tab.SelectedIndex
                                Case Is = 0
                                    Select Case .Index
                                        Case Is = 0, 1, 2, 3, 4 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 1
                                    Select Case .Index
                                        Case Is = 0, 1, 5, 6, 7, 8, 9, 10 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 2
                                    Select Case .Index
                                        Case Is = 0, 1, 11, 12, 13, 14, 15, 16 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 3
                                    Select Case .Index
                                        Case Is = 0, 1, 17, 18, 19, 20, 21, 22 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                                Case Is = 4
                                    Select Case .Index
                                        Case Is = 0, 1, 23, 24, 25, 26, 27, 28 : .Width = ColHeaderAutoResize.HeaderSize
                                        Case Else : .Width = 0
                                    End Select
                            End Select
                        End With
                    Next : Exit Select
                Case Is = 17
                    For Each c As ColumnHeader In Columns
                        With c
                            If frmMain.tab.SelectedIndex = 0 Then
                                Select Case .Index
                                    Case Is = 0, 1, 2 : .Width = ColHeaderAutoResize.HeaderSize
                                    Case Else : .Width = 0
                                End Select
                            End If
                        End With
                    Next : Exit Select
            End Select
        Else
            ' Other lists show every column except the last, which is always hidden. With a single
            ' column, index 0 lies above Columns.Count - 2 = -1, so that column gets width 0 as
            ' well.
            For Each c As ColumnHeader In Columns
                Select Case c.Index
                    Case 0 To Columns.Count - 2 : c.Width = ColHeaderAutoResize.HeaderSize
                    Case Else : c.Width = 0
                End Select
            Next
        End If
        EndUpdate()
    End Sub

    '----------------------------------------------------------------------- ItemSelected事件
    Public Event ItemSelected(ByVal sender As myListView, ByVal e As ListViewItemSelectionChangedEventArgs)
    ''' <summary>
    ''' Focus follows selection. A newly selected item is focused and its Name stored in
    ''' SelectedItem before ItemSelected is raised, so handlers see the updated value. The base call
    ''' runs first, so plain ItemSelectionChanged handlers run before ItemSelected.
    ''' </summary>
    Protected Overrides Sub OnItemSelectionChanged(ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
        MyBase.OnItemSelectionChanged(e)
        If e.IsSelected Then
            With e.Item
                ' This Focused flag is what OnMouseDown tests to tell a press on the current item
                ' from a press on another one.
                .Focused = True
                SelectedItem = .Name
                RaiseEvent ItemSelected(Me, e)
            End With
        Else
            ' On deselection, whatever item holds focus loses it, so a later press on that item is
            ' not treated as a press on the focused item.
            If FocusedItem IsNot Nothing Then FocusedItem.Focused = False
        End If
    End Sub

    '----------------------------------------------------------------------- MouseDownOnFocusedItem事件
    Public Event MouseDownOnFocusedItem(ByVal sender As myListView, ByVal e As MouseEventArgs)
    ''' <summary>
    ''' MyBase runs first, then HitTest finds the item and sub-item under the pointer.
    ''' SubItems.IndexOf turns the sub-item into its column index; sub-item 0 is the item's own
    ''' text, so the index lines up with the column. Presses on empty space change nothing.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseDown(e)
        Dim n As ListViewHitTestInfo = Me.HitTest(e.Location)
        With n
            If .Item IsNot Nothing Then
                ' MouseDownOnFocusedItem fires only when the pressed item is the FocusedItem and
                ' its Focused flag is still set from OnItemSelectionChanged. In that case only
                ' SelectedCol changes, because SelectedItem already names this item.
                If n.Item Is Me.FocusedItem AndAlso Me.FocusedItem.Focused Then
                    SelectedCol = .Item.SubItems.IndexOf(.SubItem)
                    RaiseEvent MouseDownOnFocusedItem(Me, e)
                Else
                    ' Pressing any other item records both the column and the item, with the same
                    ' Integer conversion of Name as the selection path. No event is raised here;
                    ' notification comes from the selection change.
                    SelectedCol = .Item.SubItems.IndexOf(.SubItem)
                    SelectedItem = .Item.Name
                End If
            End If
        End With
    End Sub

    '----------------------------------------------------------------------- RightMouseUp事件
    Public Event RightMouseUp(ByVal sender As myListView, ByVal e As MouseEventArgs)
    ''' <summary>
    ''' RightMouseUp is raised only when the right button is released over an item, after the base
    ''' handler; releases over empty space or with other buttons are ignored.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
        Dim hc As ListViewHitTestInfo = Me.HitTest(e.Location)
        If hc.Item IsNot Nothing Then
            If e.Button = Windows.Forms.MouseButtons.Right Then RaiseEvent RightMouseUp(Me, e)
        End If
    End Sub

    '----------------------------------------------------------------------- 点击列标题排序
    Protected Overrides Sub OnColumnClick(ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' Each click on a header cycles that column through ascending, descending and back to the
        ' original order. The state lives in the column's Tag: Nothing, then 0, then 1, then
        ' Nothing again. SelectedCol is set for every list, but only the main list sorts.
        MyBase.OnColumnClick(e)
        SelectedCol = e.Column
        If Me Is frmMain.lvw Then
            BeginUpdate()
            ' Every other column loses its arrow and has its Tag cleared. Moving to a new column
            ' therefore always starts at ascending, and at most one arrow shows.
            For Each c As ColumnHeader In Columns
                With c
                    If .Index = e.Column Then
                        If .Tag Is Nothing Then
                            DrawSortArrow(.Index, Windows.Forms.SortOrder.Ascending)
                            ' Assigning ListViewItemSorter sorts the list at once with the new
                            ' comparer. Example, column 3: first click gives an up arrow,
                            ' ascending order and Tag 0; second click gives descending and Tag 1;
                            ' third click gives SortOrder.None, which myComparer answers by
                            ' comparing Names, and Tag returns to Nothing.
                            ListViewItemSorter = DirectCast(New myComparer(Me, .Index, Windows.Forms.SortOrder.Ascending), IComparer)
                            .Tag = 0
                        ElseIf .Tag = 0 Then
                            DrawSortArrow(.Index, Windows.Forms.SortOrder.Descending)
                            ListViewItemSorter = DirectCast(New myComparer(Me, .Index, Windows.Forms.SortOrder.Descending), IComparer)
                            .Tag = 1
                        Else
                            DrawSortArrow(.Index, Windows.Forms.SortOrder.None)
                            ListViewItemSorter = DirectCast(New myComparer(Me, .Index, Windows.Forms.SortOrder.None), IComparer)
                            .Tag = Nothing
                        End If
                    Else
                        DrawSortArrow(.Index, Windows.Forms.SortOrder.None) : .Tag = Nothing
                    End If
                End With
            Next
            ' The sorter is detached once the sort is done, so the order just produced stays and
            ' the comparer is not kept for later changes to the list.
            ListViewItemSorter = Nothing : EndUpdate()
        End If
        ' After a reorder the focused item is scrolled back into view; this runs for every list,
        ' not just the main one.
        If FocusedItem IsNot Nothing Then FocusedItem.EnsureVisible()
    End Sub '每次切换tab时，可以通过ClearSortArrow()清除列标题箭头
    '自定义排序类
    Public Class myComparer : Implements IComparer
        ''' <summary>
        ''' The list, column and direction are fixed at construction, so OnColumnClick builds a
        ''' fresh comparer for each click.
        ''' </summary>
        Private lvw As myListView, sorting As SortOrder, col As Integer
        Public Sub New(ByVal l As myListView, ByVal c As Integer, ByVal s As SortOrder)
            lvw = l : col = c : sorting = s
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' Each item's Name, converted to Integer, is the object's index. It decides the
            ' unsorted order and selects the game object read for columns whose shown text is a
            ' poor sort key. Non-numeric Names throw here. Outside the main list no branch
            ' returns, so the function gives its default 0.
            Dim n As Integer = 0, nx As ListViewItem = TryCast(x, ListViewItem), ny As ListViewItem = TryCast(y, ListViewItem), name_x As Integer = nx.Name, name_y As Integer = ny.Name
            If lvw Is frmMain.lvw Then
                ' SortOrder.None compares Names directly and returns before the descending flip,
                ' which restores the ascending-index order the list started with.
                If sorting = Windows.Forms.SortOrder.None Then n = name_x.CompareTo(name_y) : Return n '初始排序
                ' Equal Names mean the same object, so this answers without any lookup or text
                ' parsing.
                If name_x = name_y Then Return 0 '相同对象不需要任何比较

                ' There is one case per object kind, matching AutoResizeColumns, and each fetches
                ' both objects by Name before the column picks a key. Keys come from one of these
                ' sources: the cell text compared as a culture-aware string; the text parsed with
                ' CInt or CSng; a × flag; or a field of the object where the displayed text would
                ' sort badly. Every numeric key ends up as a Double so one CompareTo serves them
                ' all.
                Select Case frmMain.SelectedObject
                    Case Is = 0
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c玩家 = i玩家(name_x), q2 As c玩家 = i玩家(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            ' A cell showing × becomes 0 and any other text becomes 1, so
                            ' ascending order puts the × rows first.
                            Case Is = 2 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            Case Is = 3 : d1 = q1.公司 : d2 = q2.公司 : n = d1.CompareTo(d2)
                            ' The cell text converts to Double implicitly, so text that is not a
                            ' number throws in the middle of the sort.
                            Case 4 To 7 : d1 = nx.SubItems(col).Text : d2 = ny.SubItems(col).Text : n = d1.CompareTo(d2)
                            ' CInt rounds to a whole number before the comparison, so two cells
                            ' differing only in a fraction compare equal; text that cannot be
                            ' parsed throws.
                            Case 8 To lvw.Columns.Count - 2 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 1
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c公司 = i公司(name_x), q2 As c公司 = i公司(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            Case Is = 2 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            Case Is = 3 : d1 = q1.董事长 : d2 = q2.董事长 : n = d1.CompareTo(d2)
                            ' Select Case takes the first matching case, so each column here must
                            ' appear in exactly one list. Column 36 is rounded by CInt, while
                            ' column 38 (next case) converts its text straight to Double.
                            Case Is = 4, Is = 6, Is = 7, Is = 8, Is = 9, Is = 10, Is = 36 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                            Case Is = 5 : d1 = q1.经理 : d2 = q2.经理 : n = d1.CompareTo(d2)
                            Case Is = 11, Is = 12, Is = 13, Is = 14, Is = 15, Is = 16, Is = 17, Is = 18, Is = 19, Is = 20, Is = 21, Is = 22, Is = 23, Is = 24, Is = 25, Is = 26, Is = 27, Is = 28, Is = 29, Is = 30, Is = 31, Is = 32, Is = 33, Is = 34, Is = 35, Is = 38
                                d1 = nx.SubItems(col).Text : d2 = ny.SubItems(col).Text : n = d1.CompareTo(d2)
                            ' Columns 37 and 39 go through CSng, so fractional text keeps its
                            ' fraction instead of being rounded as in the CInt columns.
                            Case Is = 37, Is = 39 : d1 = CSng(nx.SubItems(col).Text) : d2 = CSng(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 2
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c城市 = i城市(name_x), q2 As c城市 = i城市(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            Case Is = 2 : d1 = q1.类型 : d2 = q2.类型 : n = d1.CompareTo(d2)
                            ' A coordinate packs as X * 65536 + Y, so X decides and Y breaks ties
                            ' as long as Y stays below 65536. Example: (3, 10) gives 196618 and
                            ' (2, 60000) gives 191072, so the first sorts after the second.
                            Case Is = 3 : d1 = q1.中心坐标.X * 65536 + q1.中心坐标.Y : d2 = q2.中心坐标.X * 65536 + q2.中心坐标.Y : n = d1.CompareTo(d2)
                            Case Is = 4 : d1 = q1.城市尺寸 : d2 = q2.城市尺寸 : n = d1.CompareTo(d2)
                            Case Is = 7, Is = 8 : d1 = CSng(nx.SubItems(col).Text) : d2 = CSng(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                            ' Column 7 and 8 were already claimed by the CSng case above, so this
                            ' range only covers 5, 6 and 9–58.
                            Case 5, 6, 9 To 58 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 3
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c车站 = i车站(name_x), q2 As c车站 = i车站(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            ' Column 2 and columns 11–33 are all × flag columns, using the same
                            ' 0/1 mapping.
                            Case 2, 11 To 33 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            Case Is = 3 : d1 = q1.所属公司 : d2 = q2.所属公司 : n = d1.CompareTo(d2)
                            Case Is = 4 : d1 = q1.连接城市 : d2 = q2.连接城市 : n = d1.CompareTo(d2)
                            Case Is = 5 : d1 = q1.中心坐标.X * 65536 + q1.中心坐标.Y : d2 = q2.中心坐标.X * 65536 + q2.中心坐标.Y : n = d1.CompareTo(d2)
                            Case Is = 6 : d1 = q1.尺寸 : d2 = q2.尺寸 : n = d1.CompareTo(d2)
                            Case 7 To 10 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                            ' Columns 34–119 may be blank, and a blank cell counts as 0, so ""
                            ' ties with "0" and sorts before "5". Non-empty text must still parse
                            ' with CInt.
                            Case 34 To 76, 77 To 119 : d1 = If(nx.SubItems(col).Text = "", 0, CInt(nx.SubItems(col).Text)) : d2 = If(ny.SubItems(col).Text = "", 0, CInt(ny.SubItems(col).Text)) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 4
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c火车 = i火车(name_x), q2 As c火车 = i火车(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : d1 = q1.首节车厢 : d2 = q2.首节车厢 : n = d1.CompareTo(d2)
                            Case Is = 2 : d1 = q1.公司 : d2 = q2.公司 : n = d1.CompareTo(d2)
                            Case Is = 3 : d1 = q1.始发站 : d2 = q2.始发站 : n = d1.CompareTo(d2)
                            ' When 首节车厢 is zero or below, the key is 0 and no c路线 is built; column
                            ' 5 guards its i车厢 lookup the same way. Those trains sort first in
                            ' ascending order.
                            Case Is = 4 : d1 = If(q1.首节车厢 <= 0, 0, New c路线(q1.路线, q1.下一站).目的站) : d2 = If(q2.首节车厢 <= 0, 0, New c路线(q2.路线, q2.下一站).目的站) : n = d1.CompareTo(d2)
                            Case Is = 5 : d1 = If(q1.首节车厢 <= 0, 0, i车厢(q1.首节车厢).坐标.X * 65536 + i车厢(q1.首节车厢).坐标.Y) : d2 = If(q2.首节车厢 <= 0, 0, i车厢(q2.首节车厢).坐标.X * 65536 + i车厢(q2.首节车厢).坐标.Y) : n = d1.CompareTo(d2)
                            Case Is = 6 : d1 = q1.速度 : d2 = q2.速度 : n = d1.CompareTo(d2)
                            Case Is = 7, Is = 13, Is = 14, Is = 15, Is = 16 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            Case Is = 8 : d1 = q1.停车原因 : d2 = q2.停车原因 : n = d1.CompareTo(d2)
                            ' Columns 9–12 are parsed with CSng, so fractional values stay
                            ' distinct.
                            Case 9 To 12 : d1 = CSng(nx.SubItems(col).Text) : d2 = CSng(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                            Case 17 To 22 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                            Case Is = 23 '路线
                            Case Is = 24 '车厢
                            Case Is = 25 '发光
                            Case Is = 26 '货物
                            Case Is = 27 '乘客
                            Case Is = 28 '停靠
                        End Select

                    Case Is = 5
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String
                        Dim q1 As c车厢 = i车厢(name_x), q2 As c车厢 = i车厢(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : d1 = q1.车厢 : d2 = q2.车厢 : n = d1.CompareTo(d2)
                            Case Is = 2, Is = 7 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            ' This uses the same X * 65536 + Y packing as the city and station
                            ' coordinates.
                            Case Is = 3 : d1 = q1.坐标.X * 65536 + q1.坐标.Y : d2 = q2.坐标.X * 65536 + q2.坐标.Y : n = d1.CompareTo(d2)
                            Case Is = 4 : d1 = q1.火车 : d2 = q2.火车 : n = d1.CompareTo(d2)
                            Case Is = 5 : d1 = q1.上一车厢 : d2 = q2.上一车厢 : n = d1.CompareTo(d2)
                            Case Is = 6 : d1 = q1.下一车厢 : d2 = q2.下一车厢 : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 6
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c产业建筑 = i产业建筑(name_x), q2 As c产业建筑 = i产业建筑(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : d1 = q1.产业建筑 : d2 = q2.产业建筑 : n = d1.CompareTo(d2)
                            Case Is = 2 : d1 = q1.坐落地 : d2 = q2.坐落地 : n = d1.CompareTo(d2)
                            Case Is = 3 : d1 = q1.坐标.X * 65536 + q1.坐标.Y : d2 = q2.坐标.X * 65536 + q2.坐标.Y : n = d1.CompareTo(d2)
                            Case Is = 4 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            Case Is = 5 : d1 = q1.拥有者 : d2 = q2.拥有者 : n = d1.CompareTo(d2)
                            Case 6 To 19 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 7
                        Dim d1 As Double, d2 As Double, q1 As c供需组合 = i供需组合(name_x), q2 As c供需组合 = i供需组合(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : d1 = q1.组号 : d2 = q2.组号 : n = d1.CompareTo(d2)
                            Case Is = 2 : d1 = q1.产业建筑 : d2 = q2.产业建筑 : n = d1.CompareTo(d2)
                            ' Column 3 goes from the 产业建筑 value to the matching i产业建筑 entry and
                            ' compares its 对应车站, which costs two extra lookups per comparison.
                            Case Is = 3 : d1 = i产业建筑(q1.产业建筑).对应车站 : d2 = i产业建筑(q2.产业建筑).对应车站 : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 8
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c资源 = i资源(name_x), q2 As c资源 = i资源(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : d1 = q1.货物 : d2 = q2.货物 : n = d1.CompareTo(d2)
                            Case Is = 2 : d1 = q1.供货地 : d2 = q2.供货地 : n = d1.CompareTo(d2)
                            Case Is = 3 : d1 = q1.装货车站 : d2 = q2.装货车站 : n = d1.CompareTo(d2)
                            ' A 装货车厢 of 0 gives key 0 without a lookup; otherwise the key is the
                            ' 火车 of that i车厢 entry.
                            Case Is = 4 : d1 = If(q1.装货车厢 <> 0, i车厢(q1.装货车厢).火车, 0) : d2 = If(q2.装货车厢 <> 0, i车厢(q2.装货车厢).火车, 0) : n = d1.CompareTo(d2)
                            Case Is = 5 : d1 = q1.装货车厢 : d2 = q2.装货车厢 : n = d1.CompareTo(d2)
                            Case Is = 6 : d1 = q1.寄存车站 : d2 = q2.寄存车站 : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 9
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c领土 = i领土(name_x), q2 As c领土 = i领土(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            Case Is = 2, Is = 7, Is = 10 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                            ' Six scattered columns are × flags; columns 2, 7 and 10 above them
                            ' are parsed as whole numbers.
                            Case Is = 3, Is = 4, Is = 5, Is = 6, Is = 8, Is = 9 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 10
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c董事长 = i董事长(name_x), q2 As c董事长 = i董事长(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            Case Is = 2 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            Case 3 To 9 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 11
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c经理 = i经理(name_x), q2 As c经理 = i经理(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            Case Is = 2 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            Case Is = 3 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                            ' Columns 4–7 map to index col - 4, that is 0–3. The key is q1(index)
                            ' * 256 + 奖励值(index), so the first part decides and 奖励值 breaks ties
                            ' while it stays below 256. Example: 3 and 10 give 778, while 2 and
                            ' 255 give 767.
                            Case 4 To 7 : d1 = q1(col - 4) * 256 + q1.奖励值(col - 4) : d2 = q2(col - 4) * 256 + q2.奖励值(col - 4) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 12
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c车站设施 = i车站设施(name_x), q2 As c车站设施 = i车站设施(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            Case Is = 2 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            Case 3 To 5 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 13
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String
                        Dim q1 As c机车 = i机车(name_x), q2 As c机车 = i机车(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            Case Is = 2, Is = 14 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            ' Column 5 is left out here because it sorts by the 动力 field in the
                            ' next case, not by its text.
                            Case Is = 3, Is = 4, Is = 6, Is = 7, Is = 8, Is = 9, Is = 10, Is = 11, Is = 12, Is = 13, Is = 15 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                            Case Is = 5 : d1 = q1.动力 : d2 = q2.动力 : n = d1.CompareTo(d2)
                        End Select
                    Case Is = 14
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c货物 = i货物(name_x), q2 As c货物 = i货物(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            Case Is = 2 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            Case Is = 3, Is = 6, Is = 7 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                            ' The key packs 城市拒收年份 * 65536 + 城镇拒收年份, so the first value decides
                            ' and the second only breaks ties. Example: 5 and 7 give 327687.
                            Case Is = 4 : d1 = q1.城市拒收年份 * 65536 + q1.城镇拒收年份 : d2 = q2.城市拒收年份 * 65536 + q2.城镇拒收年份 : n = d1.CompareTo(d2)
                            Case Is = 5 : d1 = q1.储存设施 : d2 = q2.储存设施 : n = d1.CompareTo(d2)
                            ' Columns 8 and 9 keep fractions through CSng; columns 3, 6 and 7 are
                            ' rounded by CInt.
                            Case Is = 8, Is = 9 : d1 = CSng(nx.SubItems(col).Text) : d2 = CSng(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 15
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c车厢类型 = i车厢类型(name_x), q2 As c车厢类型 = i车厢类型(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : d1 = q1.类型 : d2 = q2.类型 : n = d1.CompareTo(d2)
                            Case Is = 2 : d1 = q1.机车 : d2 = q2.机车 : n = d1.CompareTo(d2)
                            Case Is = 3 : d1 = q1.货物 : d2 = q2.货物 : n = d1.CompareTo(d2)
                            Case 4 To 7 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 16
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c产业类型 = i产业类型(name_x), q2 As c产业类型 = i产业类型(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : s1 = nx.SubItems(col).Text : s2 = ny.SubItems(col).Text : n = s1.CompareTo(s2)
                            ' Column 2 and the first column of each six-column group are × flags.
                            Case Is = 2, Is = 4, Is = 7, Is = 13, Is = 19, Is = 25 : d1 = If(nx.SubItems(col).Text = "×", 0, 1) : d2 = If(ny.SubItems(col).Text = "×", 0, 1) : n = d1.CompareTo(d2)
                            Case Is = 3, Is = 5, Is = 6, Is = 11, Is = 12, Is = 17, Is = 18, Is = 23, Is = 24 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                            ' Columns 8, 14, 20 and 26 start four groups of six. (col - 8) / 6
                            ' gives 0, 1, 2 and 3, always whole, so CInt never rounds. The key is
                            ' 产品 * 256 + 供给 at that index. The next two lines do the same starting
                            ' from 9 and 10 for the 原料Ⅰ and 原料Ⅱ pairs.
                            Case Is = 8, Is = 14, Is = 20, Is = 26 : d1 = q1.产品(CInt((col - 8) / 6)) * 256 + q1.供给(CInt((col - 8) / 6)) : d2 = q2.产品(CInt((col - 8) / 6)) * 256 + q2.供给(CInt((col - 8) / 6)) : n = d1.CompareTo(d2)
                            Case Is = 9, Is = 15, Is = 21, Is = 27 : d1 = q1.原料Ⅰ(CInt((col - 9) / 6)) * 256 + q1.需求Ⅰ(CInt((col - 9) / 6)) : d2 = q2.原料Ⅰ(CInt((col - 9) / 6)) * 256 + q2.需求Ⅰ(CInt((col - 9) / 6)) : n = d1.CompareTo(d2)
                            Case Is = 10, Is = 16, Is = 22, Is = 28 : d1 = q1.原料Ⅱ(CInt((col - 10) / 6)) * 256 + q1.需求Ⅱ(CInt((col - 10) / 6)) : d2 = q2.原料Ⅱ(CInt((col - 10) / 6)) * 256 + q2.需求Ⅱ(CInt((col - 10) / 6)) : n = d1.CompareTo(d2)
                        End Select

                    Case Is = 17
                        Dim d1 As Double, d2 As Double, s1 As String, s2 As String, q1 As c产业建筑类型 = i产业建筑类型(name_x), q2 As c产业建筑类型 = i产业建筑类型(name_y)
                        Select Case col
                            Case Is = 0 : d1 = name_x : d2 = name_y : n = d1.CompareTo(d2) '排序
                            Case Is = 1 : d1 = q1.产业 : d2 = q2.产业 : n = d1.CompareTo(d2)
                            Case Is = 2 : d1 = CInt(nx.SubItems(col).Text) : d2 = CInt(ny.SubItems(col).Text) : n = d1.CompareTo(d2)
                        End Select

                End Select
                ' Descending only flips the sign, making it the exact reverse of ascending;
                ' columns with equal keys stay equal in both directions.
                If sorting = Windows.Forms.SortOrder.Descending Then n = -n
                Return n
            End If
        End Function
    End Class
    ''' <summary>
    ''' Removes every arrow and clears every Tag, so the next header click starts at ascending
    ''' again; the current item order is not changed.
    ''' </summary>
    Public Sub ClearSortArrow()
        For Each c As ColumnHeader In Columns : DrawSortArrow(c.Index, Windows.Forms.SortOrder.None) : c.Tag = Nothing : Next
    End Sub
    ''' <summary>
    ''' The sort arrow is drawn with Win32 header messages. The code gets the header control's
    ''' handle from the list, reads the item's format, changes only the HDF_SORTUP and HDF_SORTDOWN
    ''' bits, and writes the format back.
    ''' </summary>
    Public Sub DrawSortArrow(ByVal col As Integer, ByVal sorting As SortOrder)
        Const HDI_FORMAT As Integer = &H4, LVM_GETHEADER As Integer = &H1000 + 31, HDM_GETITEM As Integer = &H1200 + 3, HDM_SETITEM As Integer = &H1200 + 4
        Const HDF_SORTDOWN As Integer = &H200, HDF_SORTUP As Integer = &H400
        ' Setting mask to HDI_FORMAT limits both the read and the write to the fmt field, so the
        ' header item's text, width and other fields are left untouched.
        Dim hwndHeader As Integer = mWin32.SendMessage(Me.Handle, LVM_GETHEADER, 0, 0), hdi As mWin32.HDITEM : hdi.mask = HDI_FORMAT
        ' Reading the current format first keeps bits such as text alignment that writing a fresh
        ' value would wipe out.
        mWin32.SendMessage(hwndHeader, HDM_GETITEM, col, hdi)
        Select Case sorting
            ' Each order clears the opposite bit before setting its own, so a header never shows
            ' both arrows. Example: a column at ascending (&H400 set) switched to descending ends
            ' with only &H200; None clears both.
            Case Is = Windows.Forms.SortOrder.None : hdi.fmt = hdi.fmt And Not (HDF_SORTDOWN Or HDF_SORTUP)
            Case Is = Windows.Forms.SortOrder.Descending : hdi.fmt = (hdi.fmt And Not HDF_SORTUP) Or HDF_SORTDOWN
            Case Is = Windows.Forms.SortOrder.Ascending : hdi.fmt = (hdi.fmt And Not HDF_SORTDOWN) Or HDF_SORTUP
        End Select
        ' The item index sent with HDM_SETITEM is the same col used for the read, so only this one
        ' header changes.
        mWin32.SendMessage(hwndHeader, HDM_SETITEM, col, hdi)
    End Sub
End Class
End Namespace

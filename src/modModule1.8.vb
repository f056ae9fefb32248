' Shared helper classes inside the module manage ListView rows, route window commands, enforce
' edition limits and write debug logs. The ListView helpers treat each row as one string per
' column. Every new row gets a subitem for each column, and moving, shuffling and swapping copy
' cell text between rows instead of moving ListViewItem objects, so indexing SubItems by column
' stays valid. Command.Send joins a command and its data into one string and enqueues it on the
' queue of the target window type and ID, and TotalCommandsWaiting sums those queues. Edition
' compares open window counts and the current sample bank with per-edition limit tables indexed by
' EditionCode, and LimitEdition hides surplus windows. Errors found by the list and command
' helpers go through DebugControl.LogError, which appends to the debug file in beta builds and
' queues a message for the user.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Net.Sockets
Imports System.Messaging
Imports AudioDjStudio
Imports Microsoft.Win32

Partial Module modModule1


    Partial Public Class ListViewControl


        ''' <summary>
        ''' The four fixed headers always come first, so custom columns begin at index 4, and
        ''' DatabaseColumns is read in order. A name in the list below never gets a column of its
        ''' own. When one is skipped, a column's position no longer equals its DatabaseColumns index
        ''' plus four. For example, with DatabaseColumns ("Artist", "Rating", "Genre"), Genre lands
        ''' at column 5, not 6.
        ''' </summary>
        Public Shared Sub AddDatabaseColumns(ByVal lvw As ListView)
            'Fills an empty listview with a series of fixed and custom table headers based on the current spreadsheet columns

            lvw.Clear()
            ' Four fixed columns take indexes 0 to 3. Duration, at 3, is read from the database like
            ' the custom columns after it, and the windows show the time in it.
            lvw.Columns.Add("Media", 100, HorizontalAlignment.Left)
            lvw.Columns.Add("File", 100, HorizontalAlignment.Left)
            lvw.Columns.Add("Play", 100, HorizontalAlignment.Left)
            lvw.Columns.Add("Duration", 100, HorizontalAlignment.Left)

            If DatabaseColumns.Count > 0 Then

                Dim i As Integer

                For i = 0 To DatabaseColumns.Count - 1
                    If DatabaseColumns.Item(i) = "Duration" _
                      Or DatabaseColumns.Item(i) = "LastPlayed" _
                      Or DatabaseColumns.Item(i) = "FirstPlayed" _
                      Or DatabaseColumns.Item(i) = "Played" _
                      Or DatabaseColumns.Item(i) = "PlayedAsSample" _
                      Or DatabaseColumns.Item(i) = "Rating" _
                      Or DatabaseColumns.Item(i) = "Notes" Then

                        'Don't add duplicates

                    Else
                        lvw.Columns.Add(DatabaseColumns.Item(i), 100, HorizontalAlignment.Left)
                    End If
                Next

            End If

        End Sub

        Public Shared Sub AddBlankRow(ByVal lvw As ListView)
            'Add a blank row to the bottom of the listview

            lvw.Items.Add("")

            ' Each row gets one subitem per column after the first. ClearAllDBFields, Shuffle and
            ' the move routines index SubItems up to Columns.Count - 1 without checking.
            Dim i As Integer
            For i = 1 To lvw.Columns.Count - 1
                lvw.Items.Item(lvw.Items.Count - 1).SubItems.Add("")
            Next

        End Sub

        Public Shared Sub AddBlankRowAt(ByVal lvw As ListView, ByVal PositionInList As Integer)
            'Insert a blank row into a position within the listview

            If lvw.Items.Count = 0 Or PositionInList < 0 Then AddBlankRow(lvw) : Exit Sub

            ' Empty lists and negative positions fall back to appending above. Otherwise
            ' PositionInList must lie between 0 and the row count, as Items.Insert requires.
            lvw.Items.Insert(PositionInList, "")

            Dim i As Integer
            For i = 1 To lvw.Columns.Count - 1
                lvw.Items.Item(PositionInList).SubItems.Add("")
            Next

        End Sub

        Public Shared Sub RemoveSelectedItems(ByVal List As ListView)
            'Remove all currently selected items in the given listview

            Dim i As Integer
            ' Walking from the last row down keeps the indexes still to be visited valid when a
            ' row is removed. A forward loop would skip the row that slides into the removed one's
            ' place.
            For i = List.Items.Count - 1 To 0 Step -1
                If List.Items.Item(i).Selected = True Then
                    List.Items.Item(i).Remove()
                End If
            Next

        End Sub

        Public Shared Sub AutoSize(ByVal lvw As ListView)
            'Adjust the column width to fit its contents

            Dim column As ColumnHeader

            For Each column In lvw.Columns
                ' Columns of width zero are left alone, so hidden columns stay hidden; -2 asks the
                ' ListView to size the column automatically.
                If column.Width <> 0 Then column.Width = -2
            Next

        End Sub

        ''' <summary>
        ''' Returns the lowest selected index, or -1 when the list is empty or nothing is selected.
        ''' LastSelectedItem mirrors it from the bottom with the same -1 result.
        ''' </summary>
        Public Shared Function FirstSelectedItem(ByVal lvw As ListView) As Integer
            'Find the topmost selected item in a listview

            Dim i As Integer
            Dim ItemNumber As Integer = -1

            If lvw.Items.Count <= 0 Then Return ItemNumber

            For i = 0 To lvw.Items.Count - 1
                If lvw.Items(i).Selected = True Then
                    ItemNumber = i
                    Exit For
                End If
            Next

            Return ItemNumber

        End Function

        Public Shared Function LastSelectedItem(ByVal lvw As ListView) As Integer
            'Find the bottom most selected item in a listview

            Dim i As Integer
            Dim ItemNumber As Integer = -1

            If lvw.Items.Count <= 0 Then Return ItemNumber

            For i = lvw.Items.Count - 1 To 0 Step -1
                If lvw.Items(i).Selected = True Then
                    ItemNumber = i
                    Exit For
                End If
            Next

            Return ItemNumber

        End Function

        ''' <summary>
        ''' Moves every selected row to the top in its original relative order. Nothing happens when
        ''' the top row is already selected. Example: rows A, B*, C, D* get two blanks inserted,
        ''' giving _, _, A, B*, C, D*. B and D are copied into the blanks, and the selected
        ''' originals are removed, leaving B, D, A, C. Rows 0 and 1 are then selected.
        ''' </summary>
        Public Shared Sub SendSelectedToTop(ByVal lvw As ListView)

            If lvw.SelectedItems.Count = 0 Then Exit Sub
            If lvw.Items.Count < 2 Then Exit Sub
            If lvw.Items(0).Selected = True Then Exit Sub

            Dim i As Integer
            Dim SelectedCount As Integer = lvw.SelectedItems.Count
            Dim j As Integer
            For i = 1 To SelectedCount
                ' The inserted rows start unselected, so the later RemoveSelectedItems call
                ' removes only the originals and keeps the copies.
                lvw.Items.Insert(0, "")
                For j = 1 To lvw.Columns.Count - 1
                    lvw.Items.Item(0).SubItems.Add("")
                Next
            Next

            Dim p As Integer = 0
            ' Scanning starts after the inserted blanks, and p advances only on a copy. The copies
            ' therefore fill rows 0 to SelectedCount - 1 in their top-down order.
            For i = SelectedCount + 1 To lvw.Items.Count - 1
                If lvw.Items.Item(i).Selected = True Then
                    lvw.Items.Item(p).Text = lvw.Items.Item(i).Text
                    For j = 1 To lvw.Columns.Count - 1
                        lvw.Items.Item(p).SubItems(j).Text = lvw.Items.Item(i).SubItems(j).Text
                    Next
                    p = p + 1
                End If
            Next

            RemoveSelectedItems(lvw)

            For i = 0 To SelectedCount - 1
                lvw.Items.Item(i).Selected = True
            Next

        End Sub

        ''' <summary>
        ''' Mirror of SendSelectedToTop. Blanks are appended, selected rows are copied into them in
        ''' top-down order, the originals are removed, and the last SelectedCount rows are selected.
        ''' Nothing happens when the bottom row is already selected.
        ''' </summary>
        Public Shared Sub SendSelectedToBottom(ByVal lvw As ListView)

            If lvw.SelectedItems.Count = 0 Then Exit Sub
            If lvw.Items.Count < 2 Then Exit Sub
            If lvw.Items.Item(lvw.Items.Count - 1).Selected = True Then Exit Sub

            Dim p, i As Integer
            Dim SelectedCount As Object = lvw.SelectedItems.Count
            Dim j As Integer
            For i = 1 To SelectedCount
                lvw.Items.Add("")
                For j = 1 To lvw.Columns.Count - 1
                    lvw.Items.Item(lvw.Items.Count - 1).SubItems.Add("")
                Next
            Next

            ' p starts at the first appended blank, and the scan stops before the blanks so no
            ' copy is copied again. For example, with six rows after appending two, p = 4 and the
            ' scan covers rows 0 to 3.
            p = lvw.Items.Count - SelectedCount

            For i = 0 To lvw.Items.Count - SelectedCount - 1
                If lvw.Items.Item(i).Selected = True Then
                    lvw.Items.Item(p).Text = lvw.Items.Item(i).Text
                    For j = 1 To lvw.Columns.Count - 1
                        lvw.Items.Item(p).SubItems(j).Text = lvw.Items.Item(i).SubItems(j).Text
                    Next
                    p = p + 1
                End If
            Next

            RemoveSelectedItems(lvw)

            ' After the removal the copies are the last SelectedCount rows. For example, four
            ' remaining rows and two copies select rows 2 and 3.
            For i = lvw.Items.Count - SelectedCount To lvw.Items.Count - 1
                lvw.Items.Item(i).Selected = True
            Next

        End Sub

        Public Shared Sub SendSelectedUp(ByVal lvw As ListView)
            'Send any selected items up one step

            If lvw.SelectedItems.Count = 0 Then Exit Sub

            If lvw.Items.Count < 2 Then Exit Sub

            Dim StringHolder As String
            Dim BooleanHolder As Boolean
            Dim i As Integer
            Dim j As Integer

            ' Each selected row whose upper neighbour is unselected swaps text and selection with
            ' it. Scanning downwards moves a block as one: A, B*, C* becomes B*, A, C* at i = 1,
            ' then B*, C*, A at i = 2. A selected top row, and any selected rows directly under
            ' it, stay put.
            For i = 0 + 1 To lvw.Items.Count - 1
                If lvw.Items.Item(i).Selected = True And i > 0 And lvw.Items.Item(i - 1).Selected = False Then
                    StringHolder = lvw.Items.Item(i - 1).Text
                    BooleanHolder = lvw.Items.Item(i - 1).Selected
                    lvw.Items.Item(i - 1).Text = lvw.Items.Item(i).Text
                    lvw.Items.Item(i - 1).Selected = True
                    lvw.Items.Item(i).Text = StringHolder
                    lvw.Items.Item(i).Selected = BooleanHolder
                    ' Subitem texts are swapped column by column so the whole row travels. Item
                    ' properties other than Text and Selected, such as ForeColor, stay with the
                    ' position.
                    For j = 1 To lvw.Columns.Count - 1
                        StringHolder = lvw.Items.Item(i - 1).SubItems.Item(j).Text
                        lvw.Items.Item(i - 1).SubItems.Item(j).Text = lvw.Items.Item(i).SubItems.Item(j).Text
                        lvw.Items.Item(i).SubItems.Item(j).Text = StringHolder
                    Next j
                End If
            Next

        End Sub

        Public Shared Sub SendSelectedDown(ByVal lvw As ListView)
            'Send any selected items down one step

            If lvw.SelectedItems.Count = 0 Then Exit Sub

            If lvw.Items.Count < 2 Then Exit Sub

            Dim StringHolder As String
            Dim BooleanHolder As Boolean
            Dim i As Integer
            Dim j As Integer

            ' Starts at the second-to-last row and walks upwards, mirroring SendSelectedUp. A
            ' selected block slides down together, and a selected bottom row stays where it is.
            For i = lvw.Items.Count - 2 To 0 Step -1

                If lvw.Items.Item(i).Selected = True And i < lvw.Items.Count - 1 And lvw.Items.Item(i + 1).Selected = False Then
                    StringHolder = lvw.Items.Item(i + 1).Text
                    BooleanHolder = lvw.Items.Item(i + 1).Selected
                    lvw.Items.Item(i + 1).Text = lvw.Items.Item(i).Text
                    lvw.Items.Item(i + 1).Selected = True
                    lvw.Items.Item(i).Text = StringHolder
                    lvw.Items.Item(i).Selected = BooleanHolder
                    For j = 1 To lvw.Columns.Count - 1
                        StringHolder = lvw.Items.Item(i + 1).SubItems.Item(j).Text
                        lvw.Items.Item(i + 1).SubItems.Item(j).Text = lvw.Items.Item(i).SubItems.Item(j).Text
                        lvw.Items.Item(i).SubItems.Item(j).Text = StringHolder
                    Next j
                End If
            Next

        End Sub

        Public Shared Sub SelectAll(ByVal lvw As ListView)
            'Select everything in a particular listview

            If lvw.Items.Count > 0 Then

                Dim i As Integer

                For i = 0 To lvw.Items.Count - 1
                    lvw.Items.Item(i).Selected = True
                Next

            End If

        End Sub

        Public Shared Sub SelectNone(ByVal lvw As ListView)
            'Deselect everything in a listview

            If lvw.Items.Count > 0 Then

                Dim i As Integer

                For i = 0 To lvw.Items.Count - 1
                    lvw.Items.Item(i).Selected = False
                Next

            End If

        End Sub

        Public Shared Sub SelectInvert(ByVal lvw As ListView)
            'Invert the selection of a listview

            If lvw.Items.Count > 0 Then

                Dim i As Integer

                For i = 0 To lvw.Items.Count - 1
                    If lvw.Items.Item(i).Selected = True Then
                        lvw.Items.Item(i).Selected = False
                    Else
                        lvw.Items.Item(i).Selected = True
                    End If
                Next

            End If

        End Sub

        Public Shared Sub SelectFind(ByVal lvw As ListView, ByVal StringToFind() As String)
            'Select any item in the listview containing a string

            If lvw.Items.Count > 0 Then

                Dim i As Integer

                For i = 0 To lvw.Items.Count - 1
                    ' Only the first column's text is tested. Matches are added to the existing
                    ' selection rather than replacing it.
                    If Processor.CompareSearchString(lvw.Items.Item(i).Text, StringToFind) Then lvw.Items.Item(i).Selected = True
                Next

            End If

        End Sub

        Public Shared Sub SelectRandom(ByVal lvw As ListView, ByVal NumberOfItemsToSelect As Integer)
            'Randomly selects a number of items in a listbox

            If NumberOfItemsToSelect > lvw.Items.Count Then
                DebugControl.LogError("The number of random items to select exceeds the number of items in the list", 161)
                Exit Sub
            End If

            If lvw.Items.Count > 0 Then

                ' Rows already selected count towards the target, so the loop only adds the
                ' difference. The guard above keeps the target reachable; otherwise this loop
                ' could not finish.
                Do While lvw.SelectedItems.Count < NumberOfItemsToSelect
                    ' Rnd returns a value from 0 up to but not including 1, so the index stays in
                    ' range. With 5 rows, 0.99 * 5 = 4.95 truncates to 4.
                    Dim NewItem As Integer = Int(Rnd() * lvw.Items.Count)
                    If lvw.Items.Item(NewItem).Selected = True Then GoTo SelectNextItem
                    lvw.Items.Item(NewItem).Selected = True
SelectNextItem:
                Loop

            End If

        End Sub

        Public Shared Sub Shuffle(ByVal lvw As ListView, ByVal SelectedOnly As Boolean)

            If lvw.Items.Count > 0 Then

                If SelectedOnly = False Then
                    SelectAll(lvw)
                End If

                ' Two or fewer selected rows return unchanged. When SelectedOnly is False, every
                ' row was selected above and stays selected afterwards.
                If lvw.SelectedItems.Count <= 2 Then Exit Sub

                Proc.Show("Shuffling list")

                Dim i As Integer
                Dim FirstNumber As Integer
                Dim SecondNumber As Integer
                ' The loop makes three successful swaps per selected row, so 10 selected rows give
                ' 30 swaps. A draw that hits an unselected row, or the same row twice, is retried
                ' and not counted.
                Dim Iterations As Integer = lvw.SelectedItems.Count * 3
                Dim n As Integer = 0
                Dim FirstTrack(lvw.Columns.Count - 1) As String
                Dim SecondTrack(lvw.Columns.Count - 1) As String

EnsureZeroIterations:
                ' DoEvents lets the window repaint and respond during the loop, whose number of
                ' draws is random.
                System.Windows.Forms.Application.DoEvents()
                FirstNumber = Int(Rnd() * lvw.Items.Count)
                SecondNumber = Int(Rnd() * lvw.Items.Count)

                If lvw.Items.Item(FirstNumber).Selected = True And lvw.Items.Item(SecondNumber).Selected = True And FirstNumber <> SecondNumber Then

                    ' All cell texts are exchanged while the items stay in place, so the selection
                    ' pattern is unchanged and unselected rows never move.
                    For i = 0 To lvw.Columns.Count - 1
                        FirstTrack(i) = lvw.Items.Item(FirstNumber).SubItems(i).Text
                        SecondTrack(i) = lvw.Items.Item(SecondNumber).SubItems(i).Text
                    Next

                    For i = 0 To lvw.Columns.Count - 1
                        lvw.Items.Item(FirstNumber).SubItems.Item(i).Text = SecondTrack(i)
                        lvw.Items.Item(SecondNumber).SubItems.Item(i).Text = FirstTrack(i)
                    Next

                    n = n + 1

                End If

                ' Progress is reported after every draw, including draws that made no swap.
                Proc.Progress("Shuffling list", Iterations, n)
                If n < Iterations Then GoTo EnsureZeroIterations

                Proc.Hide("Shuffling list")

            End If

        End Sub

        Public Shared Sub RowForeColour(ByVal lvw As ListView, ByVal RowID As Integer, ByVal Colour As Color)
            'Colour the text of a whole row

            ' The item's colour covers its subitems while UseItemStyleForSubItems keeps its default
            ' of True.
            lvw.Items.Item(RowID).ForeColor = Colour

        End Sub

        ''' <summary>
        ''' Sorts by the clicked column in the order the caller keeps in SortOrderMem. The sorter is
        ''' removed again afterwards, so rows added or moved later keep the place they are given.
        ''' </summary>
        Public Shared Sub Sort(ByVal lvw As ListView, ByVal SortOrderMem As SortOrder, ByVal e As ColumnClickEventArgs)

            lvw.ListViewItemSorter = New ListViewComparer(e.Column, SortOrderMem)
            lvw.Sort()
            lvw.ListViewItemSorter = Nothing

        End Sub

        ''' <summary>
        ''' Removes every row whose text in ColumnID repeats an earlier row, so the first copy stays.
        ''' Without CaseSensitive, "A.mp3" and "a.mp3" count as the same.
        ''' </summary>
        Public Shared Sub RemoveDuplicates(ByVal lvw As ListView, ByVal ColumnID As Integer, ByVal CaseSensitive As Boolean)

            Dim i, j As Integer
            i = 0
            Do While i < lvw.Items.Count
                ' The later copies of row i are walked backwards, so a removal does not shift the
                ' rows still to be checked.
                For j = lvw.Items.Count - 1 To i + 1 Step -1
                    ' Each row is compared with every later row, so the work grows with the square
                    ' of the row count. ColumnID must be a valid subitem index for every row.
                    If String.Compare(lvw.Items.Item(j).SubItems(ColumnID).Text, lvw.Items.Item(i).SubItems(ColumnID).Text, Not CaseSensitive) = 0 Then
                        lvw.Items.Item(j).Remove()
                    End If
                Next
                ' Every removal happens after row i, so i still points at the same row and can
                ' advance.
                i = i + 1
            Loop

        End Sub

        Public Shared Sub ClearAllDBFields(ByVal lvw As ListView)
            'Blank the database columns of every row so they can be read again

            Dim i, j As Integer
            ' The database columns start at index 3, after the fixed columns of AddDatabaseColumns.
            For i = 0 To lvw.Items.Count - 1
                For j = 3 To lvw.Columns.Count - 1
                    lvw.Items.Item(i).SubItems(j).Text = ""
                Next
            Next

        End Sub

        ''' <summary>
        ''' Puts ReplaceText in ColumnID of every row whose text there is FindText, and returns the
        ''' number of rows changed.
        ''' </summary>
        Public Shared Function ReplaceInRow(ByVal lvw As ListView, ByVal FindText As String, ByVal ReplaceText As String, ByVal ColumnID As Integer) As Integer

            Dim i As Integer
            Dim Replaced As Integer = 0
            For i = 0 To lvw.Items.Count - 1
                ' The whole cell must equal FindText; a cell that only contains it is left
                ' unchanged. With no match the result is 0.
                If lvw.Items.Item(i).SubItems(ColumnID).Text = FindText Then
                    lvw.Items.Item(i).SubItems(ColumnID).Text = ReplaceText
                    Replaced = Replaced + 1
                End If
            Next

            Return Replaced

        End Function

        ''' <summary>
        ''' True when any row holds ItemText in ColumnID. Without CaseSensitive the comparison
        ''' ignores case.
        ''' </summary>
        Public Shared Function IsItemAlreadyInList(ByVal lvw As ListView, ByVal ColumnID As Integer, ByVal ItemText As String, ByVal CaseSensitive As Boolean) As Boolean

            Dim i As Integer
            For i = 0 To lvw.Items.Count - 1
                ' Returns on the first match, and an empty list gives False.
                If String.Compare(lvw.Items.Item(i).SubItems(ColumnID).Text, ItemText, Not CaseSensitive) = 0 Then Return True
            Next

            Return False

        End Function

        ''' <summary>
        ''' Orders two ListViewItems by the text in one column for ListView.Sort. A row with too few
        ''' subitems counts as empty text, so it comes first in ascending order. Values compare as
        ''' strings, so "10" sorts before "9".
        ''' </summary>
        Public Class ListViewComparer
            Implements IComparer
            Private m_ColumnNumber As Integer
            Private m_SortOrder As SortOrder

            Public Sub New( _
            ByVal column_number As Integer, _
            ByVal sort_order As SortOrder)
                m_ColumnNumber = column_number
                m_SortOrder = sort_order
            End Sub

            ' Compare the items in the appropriate column
            ' for objects x and y.
            Public Function Compare(ByVal x As Object, _
            ByVal y As Object) As Integer Implements _
            System.Collections.IComparer.Compare
                Dim item_x As ListViewItem = DirectCast(x, _
                ListViewItem)
                Dim item_y As ListViewItem = DirectCast(y, _
                ListViewItem)

                ' Get the sub-item values.
                Dim string_x As String
                If item_x.SubItems.Count <= m_ColumnNumber Then
                    string_x = ""
                Else
                    string_x = item_x.SubItems(m_ColumnNumber).Text
                End If

                Dim string_y As String
                If item_y.SubItems.Count <= m_ColumnNumber Then
                    string_y = ""
                Else
                    string_y = item_y.SubItems(m_ColumnNumber).Text
                End If

                ' Compare them.
                If m_SortOrder = SortOrder.Ascending Then
                    Return String.Compare(string_x, string_y)
                Else
                    Return String.Compare(string_y, string_x)
                End If
            End Function
        End Class

    End Class

    Public Class Command


        ''' <summary>
        ''' Sums the per-window queues of Players, Sample Players, Playlists, Queries, Mixers and
        ''' Filters. The key select, main and media info queues are not counted. Each queue array is
        ''' indexed with the same i, so each needs at least as many entries as PlayerQueue.
        ''' </summary>
        Public Shared Function TotalCommandsWaiting() As Integer
            'Returns the total Commands waiting to be processed in each queue

            Dim i As Integer
            Dim TotalNumber As Integer
            For i = 0 To PlayerQueue.Length - 1
                TotalNumber = TotalNumber + PlayerQueue(i).Count
                TotalNumber = TotalNumber + SamplePlayerQueue(i).Count
                TotalNumber = TotalNumber + PlaylistQueue(i).Count
                TotalNumber = TotalNumber + QueryQueue(i).Count
                TotalNumber = TotalNumber + MixerQueue(i).Count
                TotalNumber = TotalNumber + FilterQueue(i).Count
            Next

            Return TotalNumber

        End Function


        Public Shared Sub Send(ByVal WindowType As String, ByVal Command As String, ByVal Data As String, ByVal WindowID As Integer)
            'Adds a command to the command queue

            'WindowID refers to the PlayerID, PlaylistID etc
            'Command comes from language.ini
            'Data is any additional information

            WindowType = LCase(WindowType)

            ' WindowType was lower-cased above, so any casing matches. The three single-window
            ' types take no ID, so only they pass with a negative WindowID.
            If WindowType <> "keyselect" _
            And WindowType <> "main" _
            And WindowType <> "mediainfo" _
            And WindowID < 0 Then
                DebugControl.LogError("Command.Send variable WindowID was less than zero. Could not send command '" & Command & "' to windowtype '" & WindowType & "' with data '" & Data & "'", 183)
                Exit Sub
            End If

            Dim sCommand As String
            ' The queued entry is the command and its data joined by a pipe; Command "PLAY" with
            ' Data "1" becomes "PLAY|1".
            sCommand = Command & "|" & Data

            If WindowType = "player" Then
                If WindowID <= Player.GetUpperBound(0) Then
                    ' A command for a closed window is dropped without logging. An ID above the
                    ' window array's upper bound jumps to WindowIDTooBig and is logged.
                    If Window.IsPlayerOpen(WindowID) = False Then Exit Sub
                    PlayerQueue(WindowID).Enqueue(sCommand)
                Else
                    GoTo WindowIDTooBig
                End If
            ElseIf WindowType = "sampleplayer" Then
                If WindowID <= SamplePlayer.GetUpperBound(0) Then
                    If Window.IsSamplePlayerOpen(WindowID) = False Then Exit Sub
                    SamplePlayerQueue(WindowID).Enqueue(sCommand)
                Else
                    GoTo WindowIDTooBig
                End If
            ElseIf WindowType = "playlist" Then
                If WindowID <= Playlist.GetUpperBound(0) Then
                    If Window.IsPlaylistOpen(WindowID) = False Then Exit Sub
                    PlaylistQueue(WindowID).Enqueue(sCommand)
                Else
                    GoTo WindowIDTooBig
                End If
            ElseIf WindowType = "query" Then
                If WindowID <= Query.GetUpperBound(0) Then
                    If Window.IsQueryOpen(WindowID) = False Then Exit Sub
                    QueryQueue(WindowID).Enqueue(sCommand)
                Else
                    GoTo WindowIDTooBig
                End If
            ElseIf WindowType = "mixer" Then
                If WindowID <= Mixer.GetUpperBound(0) Then
                    If Window.IsMixerOpen(WindowID) = False Then Exit Sub
                    MixerQueue(WindowID).Enqueue(sCommand)
                Else
                    GoTo WindowIDTooBig
                End If
            ElseIf WindowType = "filter" Then
                If WindowID <= Filter.GetUpperBound(0) Then
                    If Window.IsFilterOpen(WindowID) = False Then Exit Sub
                    FilterQueue(WindowID).Enqueue(sCommand)
                Else
                    GoTo WindowIDTooBig
                End If
            ElseIf WindowType = "keyselect" Then
                KeySelectQueue.Enqueue(sCommand)
            ElseIf WindowType = "main" Then
                MainQueue.Enqueue(sCommand)
            ElseIf WindowType = "mediainfo" Then
                MediaInfoQueue.Enqueue(sCommand)
            Else
                DebugControl.LogError("'Send' command ignored because WindowType '" & WindowType & "' does not exist", 184)
                Exit Sub
            End If

            'Don't go any further
            Exit Sub

' Reached only by GoTo. The Exit Sub before it keeps successful sends from logging this error.
WindowIDTooBig:
            DebugControl.LogError("Command.Send variable WindowID was higher than its Upperbound. Could not send command '" & Command & "' to windowtype '" & WindowType & "' with data '" & Data & "'", 186)

        End Sub

        Public Shared Sub SendToAll(ByVal WindowType As String, ByVal Command As String, ByVal Data As String, ByVal WindowIDException As Integer)
            'Sends a command to all WindowIDs apart from the one stated

            Dim i As Integer
            ' IDs run over the Player array's bounds for every WindowType. Send then drops IDs
            ' whose window is closed and logs IDs past that type's own upper bound. A
            ' WindowIDException of -1 skips no ID.
            For i = 0 To Player.GetUpperBound(0)
                If WindowIDException = i Then Continue For
                Send(WindowType, Command, Data, i)
            Next

        End Sub

        ''' <summary>
        ''' The key select, main and media info queues receive nothing from this call.
        ''' </summary>
        Public Shared Sub SendToAllTypes(ByVal Command As String, ByVal Data As String)
            'Sends a command to every type in every ID

            'Fixed windows
            'KeySelect - type ignored
            'Main - type ignored

            'Player window types
            SendToAll("player", Command, Data, -1)
            SendToAll("sampleplayer", Command, Data, -1)
            SendToAll("playlist", Command, Data, -1)
            SendToAll("query", Command, Data, -1)
            SendToAll("mixer", Command, Data, -1)
            SendToAll("filter", Command, Data, -1)

        End Sub

    End Class

    Public Class Edition


        ''' <summary>
        ''' For each window type, hides windows starting from the highest index while the open count
        ''' exceeds the edition's limit. The count is read again on each pass, so hiding stops as
        ''' soon as it fits.
        ''' </summary>
        Public Shared Function LimitEdition()
            Dim i As Integer

            For i = Player.GetUpperBound(0) To 0 Step -1
                If Window.CountPlayers <= EditionPlayer(EditionCode) Then Exit For
                Player(i).Hide()
            Next

            For i = SamplePlayer.GetUpperBound(0) To 0 Step -1
                If Window.CountSamplePlayers <= EditionSamplePlayer(EditionCode) Then Exit For
                SamplePlayer(i).Hide()
            Next

            For i = Playlist.GetUpperBound(0) To 0 Step -1
                If Window.CountPlaylists <= EditionPlaylist(EditionCode) Then Exit For
                Playlist(i).Hide()
            Next

            For i = Query.GetUpperBound(0) To 0 Step -1
                If Window.CountQueries <= EditionQuery(EditionCode) Then Exit For
                Query(i).Hide()
            Next

            For i = Mixer.GetUpperBound(0) To 0 Step -1
                If Window.CountMixers <= EditionMixer(EditionCode) Then Exit For
                Mixer(i).Hide()
            Next

            For i = Filter.GetUpperBound(0) To 0 Step -1
                If Window.CountFilters <= EditionFilter(EditionCode) Then Exit For
                Filter(i).Hide()
            Next

            ' An EditionSampleBanks value of -1 means no bank limit. Otherwise a current bank past
            ' the limit is set to the limit, and every sample player is sent BANKREMOVED; with
            ' limit 4, bank 6 becomes 4.
            If EditionSampleBanks(EditionCode) <> -1 And Setting(SettingName.Sampler_CurrentSampleBank) > EditionSampleBanks(EditionCode) Then
                Setting(SettingName.Sampler_CurrentSampleBank) = EditionSampleBanks(EditionCode)
                Command.SendToAll("sampleplayer", "BANKREMOVED", "", -1)
            End If

        End Function

        Public Shared Function MaxPlayersReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
            'Returns true if maximum number of windows has been reached

            MaxPlayersReached = False

            ' The limit counts as reached once the count equals it: with a limit of 2 and two
            ' Players open, a third is refused. The other window checks below use the same >=
            ' test.
            If Window.CountPlayers >= EditionPlayer(EditionCode) Then
                If ShowMessageIfMaxReached Then
                    Info.QueueMessage("The maximum number of Players for the " & EditionName & " Edition has been reached", 1022)
                End If
                Return True
            End If

        End Function

        Public Shared Function MaxSamplePlayersReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
            'Returns true if maximum number of windows has been reached

            MaxSamplePlayersReached = False

            If Window.CountSamplePlayers >= EditionSamplePlayer(EditionCode) Then
                If ShowMessageIfMaxReached Then
                    Info.QueueMessage("The maximum number of Sample Players for the " & EditionName & " Edition has been reached", 1024)
                End If
                Return True
            End If

        End Function

        Public Shared Function MaxPlaylistsReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
            'Returns true if maximum number of windows has been reached

            MaxPlaylistsReached = False

            If Window.CountPlaylists >= EditionPlaylist(EditionCode) Then
                If ShowMessageIfMaxReached Then
                    Info.QueueMessage("The maximum number of Playlists for the " & EditionName & " Edition has been reached", 1039)
                End If
                Return True
            End If

        End Function

        Public Shared Function MaxQueriesReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
            'Returns true if maximum number of windows has been reached

            MaxQueriesReached = False

            If Window.CountQueries >= EditionQuery(EditionCode) Then
                If ShowMessageIfMaxReached Then
                    Info.QueueMessage("The maximum number of Query Windows for the " & EditionName & " Edition has been reached", 1040)
                End If
                Return True
            End If

        End Function

        Public Shared Function MaxMixersReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
            'Returns true if maximum number of windows has been reached

            MaxMixersReached = False

            If Window.CountMixers >= EditionMixer(EditionCode) Then
                If ShowMessageIfMaxReached Then
                    Info.QueueMessage("The maximum number of Mixer Windows for the " & EditionName & " Edition has been reached", 1041)
                End If
                Return True
            End If

        End Function

        Public Shared Function MaxFiltersReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
            'Returns true if maximum number of windows has been reached

            MaxFiltersReached = False

            If Window.CountFilters >= EditionFilter(EditionCode) Then
                If ShowMessageIfMaxReached Then
                    Info.QueueMessage("The maximum number of Filter Windows for the " & EditionName & " Edition has been reached", 1042)
                End If
                Return True
            End If

        End Function

        Public Shared Function MaxUsersReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
            'Returns true if maximum number of users has been reached

            MaxUsersReached = False

            Dim UserList As ArrayList = User.GetUserList(False)

            ' -1 is no limit, as in GetUserList.
            If EditionUser(EditionCode) >= 0 And UserList.Count >= EditionUser(EditionCode) Then
                If ShowMessageIfMaxReached Then
                    Info.QueueMessage("The maximum number of Users for the " & EditionName & " Edition has been reached", 1120)
                End If
                Return True
            End If

        End Function

        Public Shared Function MaxSampleBanksReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
            'Returns true if maximum number of sample banks has been reached

            MaxSampleBanksReached = False

            ' The current bank index is compared with the limit directly, so bank 4 with a limit
            ' of 4 gives True.
            If Setting(SettingName.Sampler_CurrentSampleBank) >= EditionSampleBanks(EditionCode) Then
                If ShowMessageIfMaxReached Then
                    Info.QueueMessage("The maximum number of Sample Banks for the " & EditionName & " Edition has been reached", 1121)
                End If
                Return True
            End If

        End Function

    End Class

    Partial Public Class DebugControl

#Region "Methods"
        Public Shared Sub Write(ByVal TextToAdd As String)
            'Writes the text to the debug file, adding a new line

            Try
                ' Each call opens the file in append mode and closes it again, so each line is
                ' written before the next call. Any exception, such as a locked file or an invalid
                ' DebugFile path, is swallowed, so logging never raises into the caller.
                Using fsFileStream As New FileStream(DebugFile, FileMode.Append, FileAccess.Write)
                    Dim StreamWriter As New StreamWriter(fsFileStream)
                    StreamWriter.WriteLine(TextToAdd)
                    StreamWriter.Close()
                End Using
            Catch e As Exception
            End Try

        End Sub

        Public Shared Sub LogError(ByVal Message As String, ByVal HelpTopicID As Integer)

            ' Only beta builds write errors to the debug file, with product, build and time. Every
            ' build queues the message for the user with its help topic ID.
            If AppBETA = True Then
                Write("Error, Prod:" & FullProductName & ", Build:" & AppBuild & ", Beta?:" & AppBETA & ", When:" & Now & ", Message:" & Message)
            End If

            Info.QueueMessage("Error: " & Message, HelpTopicID)

        End Sub

        Public Shared Sub LogText(ByVal Message As String)

            ' Unlike LogError, the text is written whatever AppBETA is, and nothing is shown to
            ' the user.
            Write(Message)

        End Sub
#End Region
    End Class

End Module

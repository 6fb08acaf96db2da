''' <summary>
''' Edits vocabulary lists stored as files in the Lists folder under the application's startup path,
''' one entry ID per line. On load the combo box is filled with the folder's file names. Choosing a
''' list reads its IDs, looks them up in the database in batches and shows the rows in the grid.
''' Delete and rename change the file and then update the combo box items to match. Remove rewrites
''' the file with only the unticked rows and reloads it through the same selection handler, and the
''' window position is restored on load and saved on closing.
''' </summary>
Public Class frmVocabularyListsEdit

    Private Sub frmVocabularyListsEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The caption is the key for the stored position, the same key SavePosition receives when
        ' the form closes.
        Dim Position As Point = GetPosition(Me.Text)

        Me.Left = Position.X
        Me.Top = Position.Y

        ShowLists()

    End Sub

    Private Sub frmVocabularyListsEdit_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' The grid fills the form less 115 pixels of height and 25 of width, so a 600-high form
        ' gives a 485-high grid, with the panel placed 8 pixels below it.
        dgvEntries.Height = Me.Height - 115
        dgvEntries.Width = Me.Width - 25

        pnlLists.Top = dgvEntries.Top + dgvEntries.Height + 8

    End Sub

    Private Sub frmVocabularyListsEdit_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        SavePosition(Me.Text, Me.Left, Me.Top)

    End Sub

    Private Sub frmVocabularyListsEdit_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        SaveOpenState(Me.Text)

    End Sub

    Private Sub cmdDeleteList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeleteList.Click

        Dim Answer As MsgBoxResult

        Try

            If cboLists.Text <> String.Empty Then

                ' DefaultButton2 makes No the default, so pressing Enter does not delete the file.
                Answer = MsgBox("Delete selected list?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete list")

                If Answer = MsgBoxResult.Yes Then

                    System.IO.File.Delete(Application.StartupPath & "\Lists\" & cboLists.Text)

                    cboLists.Items.Remove(cboLists.Text)

                    ' Removing the chosen item and resetting the index raises
                    ' SelectedIndexChanged, which returns at its -1 check, so the deleted file is
                    ' not reopened.
                    cboLists.SelectedIndex = -1

                    ' No reload happens here, so the grid's table is emptied in place.
                    CType(dgvEntries.DataSource, DataTable).Clear()

                End If

            Else

                MsgBox("Please select a list to delete.")
                Exit Sub

            End If

        Catch ex As Exception
            ReportError(Me.Name & ".NewList", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds every file in the folder with no filter on extension; items are appended, not replaced.
    ''' </summary>
    Private Sub ShowLists()
        'Show the available lists

        Dim di As New IO.DirectoryInfo(Application.StartupPath & "\Lists\")
        Dim fiArr As IO.FileInfo() = di.GetFiles()
        Dim fi As IO.FileInfo

        'List the names of all files in the specified directory:
        For Each fi In fiArr
            cboLists.Items.Add(fi.Name)
        Next

    End Sub

    Private Sub cmdRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRemove.Click

        Dim SelectedEntryIDs() As String = Nothing
        Dim Selection As Boolean
        Dim EntryIDCount As Integer

        Try

            If cboLists.Text = String.Empty Then

                MsgBox("Please select a list to edit.")
                Exit Sub

            End If

            ' Each row's Include column acts as a tick box: ticked rows are unticked and left out,
            ' unticked rows keep their EntryID, and Selection records whether any row was ticked.
            If CType(dgvEntries.DataSource, DataTable).Rows.Count > 0 Then

                For Count = 0 To CType(dgvEntries.DataSource, DataTable).Rows.Count - 1

                    If CType(dgvEntries.DataSource, DataTable).Rows(Count)("Include") Then
                        Selection = True
                        CType(dgvEntries.DataSource, DataTable).Rows(Count)("Include") = False
                    Else
                        ' The array grows by one slot per kept ID and stays Nothing if every row
                        ' was ticked.
                        ReDim Preserve SelectedEntryIDs(EntryIDCount)
                        SelectedEntryIDs(EntryIDCount) = CType(dgvEntries.DataSource, DataTable).Rows(Count)("EntryID")
                        EntryIDCount += 1
                    End If

                Next

            End If

            If Selection = True Then

                ' False overwrites the file, so it holds only the kept IDs, or nothing if every
                ' row was ticked.
                Dim sw As New System.IO.StreamWriter(Application.StartupPath & "\Lists\" & cboLists.Text, False)

                If SelectedEntryIDs IsNot Nothing Then

                    For Count = 0 To SelectedEntryIDs.Length - 1

                        sw.WriteLine(SelectedEntryIDs(Count))

                    Next

                End If

                sw.Close()
                sw.Dispose()

                ' Calls the selection handler directly to reread the rewritten file and refresh
                ' the grid and count.
                cboLists_SelectedIndexChanged(New Object, New EventArgs)

            Else

                MsgBox("There are no entries selected to remove.")

            End If

        Catch ex As Exception
            ReportError(Me.Name & ".AddToList", ex)
        End Try

    End Sub

    Private Sub cmdRename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRename.Click

        Dim NewListName As String
        Dim ListPath As String

        Try

            If cboLists.Text <> String.Empty Then

                ' The current name is offered as the default; Cancel returns an empty string,
                ' which leaves the file untouched.
                NewListName = InputBox("Enter new list name", "Rename list", cboLists.Text)

                If NewListName <> String.Empty Then

                    ListPath = Application.StartupPath & "\Lists\"
                    System.IO.File.Move(ListPath & cboLists.Text, ListPath & NewListName)

                    ' The old item goes and the new name is added at the end, then setting Text
                    ' selects it.
                    cboLists.Items.Remove(cboLists.Text)
                    cboLists.Items.Add(NewListName)
                    cboLists.Text = NewListName

                End If

            Else

                MsgBox("Please select a list to rename.")

            End If

        Catch ex As Exception
            ReportError(Me.Name & ".NewList", ex)
        End Try

    End Sub

    Private Sub cboLists_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLists.SelectedIndexChanged

        Dim DT As DataTable
        Dim DT2 As DataTable
        Dim SQL As String
        Dim F As IO.FileStream
        Dim RS As IO.StreamReader
        Dim EntryString As String = String.Empty
        Dim Entry As String
        Dim EntryNumber As Long

        ' Removing the chosen list (rename, delete) leaves no list chosen and no file to read.
        If cboLists.SelectedIndex = -1 Then Exit Sub
        F = New IO.FileStream(Application.StartupPath & "\Lists\" & cboLists.Text, IO.FileMode.Open)
        RS = New IO.StreamReader(F)

        ' EntryID -1 gives a table with the query's columns for each later batch to be merged
        ' into.
        SQL = "SELECT Entries.EntryID, Entries.Romaji, Entries.Kana, Entries.Kanji, Meanings.Meaning FROM (Entries INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID) INNER JOIN Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID WHERE Entries.EntryID = -1 Order By Romaji;"
        DT = GetDataTable(SQL, False, True, True, True, True, True, True, True, True, True, True)

        Do

            ' At end of file ReadLine gives Nothing, which equals String.Empty in VB, so the loop
            ' stops there and also at the first blank line.
            Entry = RS.ReadLine

            ' Only lines that parse as a Long reach the SQL, each appended as "id, ".
            If Entry <> String.Empty AndAlso Long.TryParse(Entry, EntryNumber) Then EntryString &= EntryNumber & ", "

            ' A batch is sent once the ID string passes 500 characters: five-digit IDs add 7
            ' characters each, so 71 IDs make 497 and the 72nd makes 504, sending 72 IDs in one IN
            ' list. Order By Kana sorts only within a batch.
            If EntryString.Length > 500 Then

                SQL = "SELECT Entries.EntryID, Entries.Romaji, Entries.Kana, Entries.Kanji, Meanings.Meaning FROM (Entries INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID) INNER JOIN Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID WHERE Entries.EntryID In (" & EntryString.TrimEnd(","c, " "c) & ") Order By Kana;"
                DT2 = GetDataTable(SQL, False, True, True, True, True, True, True, True, True, True, True)

                DT.Merge(DT2)

                EntryString = String.Empty

            End If

        Loop Until Entry = String.Empty

        ' Sends the last partial batch left when reading stops.
        If EntryString <> String.Empty Then

            SQL = "SELECT Entries.EntryID, Entries.Romaji, Entries.Kana, Entries.Kanji, Meanings.Meaning FROM (Entries INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID) INNER JOIN Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID WHERE Entries.EntryID In (" & EntryString.TrimEnd(","c, " "c) & ") Order By Kana;"
            DT2 = GetDataTable(SQL, False, True, True, True, True, True, True, True, True, True, True)

            DT.Merge(DT2)

        End If

        RS.Close()
        F.Close()

        dgvEntries.DataSource = DT
        ' The join returns one row per entry and meaning pair, so an entry with several meanings
        ' adds several to this count.
        lblCount.Text = DT.Rows.Count & " entries"

        dgvEntries.Focus()

    End Sub

End Class

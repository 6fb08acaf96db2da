' Implements a dictionary lookup window. A search builds one SQL query that joins Entries to
' Meanings through EntriesMeanings, filters it by the typed text, a match mode and an optional
' single field, and binds the result to the grid. Rows whose Include column is checked can be
' appended, by EntryID, to a plain-text list file in the Lists folder beside the executable, up to
' 1000 lines per file. The window's position is stored under its caption: it is read on load and
' written on closing. CheckFieldType runs before the WHERE clause is built and may change which
' field is searched.
Option Strict On

Imports System.IO

Public Class frmLookup2

    ''' <summary>
    ''' The stored position is looked up by the form caption, so the same caption must be used when
    ''' saving on close.
    ''' </summary>
    Private Sub Lookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pnt As Point = GetPosition(Me.Text)
        Me.Left = pnt.X
        Me.Top = pnt.Y

        Call ShowLists()

    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txtLookFor.Clear()
        ' Index -1 on both combos is read by the search as exact match across all four columns,
        ' the same as index 0.
        cboMatch.SelectedIndex = -1
        cboField.SelectedIndex = -1

        ' Clearing the rows of the bound table empties the grid but keeps its columns.
        If dgvEntries.DataSource IsNot Nothing Then
            CType(dgvEntries.DataSource, DataTable).Clear()
        End If

        txtLookFor.Focus()
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' Text made only of spaces passes this test and is then searched as an empty string once
        ' Trim runs below.
        If txtLookFor.Text = String.Empty Then
            Exit Sub
        End If

        ' This must come before the WHERE clause is built, because it can change
        ' cboField.SelectedIndex and the field name taken from cboField.Text.
        Call CheckFieldType()

        If Not IsNothing(dgvEntries.DataSource) Then
            CType(dgvEntries.DataSource, DataTable).Clear()
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim sSQL As String
        sSQL = "SELECT Entries.EntryID, Entries.Romaji, Entries.Kana, Entries.Kanji, Meanings.Meaning" & _
            " FROM (Entries INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID)" & _
            " INNER JOIN Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID" & _
            " Where "

        ' Single quotes are doubled so the text stays inside the SQL string literal, for example
        ' O'Neil becomes O''Neil.
        Dim sLookFor As String = txtLookFor.Text.Trim.Replace("'", "''")
        Dim sWhere As String = String.Empty
        ' Match mode sets where % goes: exact equality, 1 a prefix pattern, 2 anywhere, 3 a
        ' suffix; for "kan" in mode 1 over all fields this gives Romaji Like ('kan%') Or Kana Like
        ' ('kan%') and so on.
        Select Case cboMatch.SelectedIndex
            Case -1, 0
                'exact match
                If cboField.Text = String.Empty OrElse cboField.SelectedIndex = 0 Then
                    sWhere = "Romaji = '" & sLookFor & "' Or Kana = '" & sLookFor & _
                        "' Or Kanji = '" & sLookFor & "' Or Meaning = '" & sLookFor & "'"
                Else
                    ' The displayed text of the chosen field is used directly as the column name.
                    sWhere = cboField.Text & " = '" & sLookFor & "'"
                End If

            Case 1
                'beginning
                If cboField.Text = String.Empty OrElse cboField.SelectedIndex = 0 Then
                    sWhere = "Romaji Like ('" & sLookFor & "%') Or Kana Like ('" & sLookFor & _
                        "%') Or Kanji Like ('" & sLookFor & "%') Or Meaning Like ('" & sLookFor & "%')"
                Else
                    sWhere = cboField.Text & " Like ('" & sLookFor & "%')"
                End If
            Case 2
                'any position
                If cboField.Text = String.Empty OrElse cboField.SelectedIndex = 0 Then
                    sWhere = "Romaji Like ('%" & sLookFor & "%') Or Kana Like ('%" & sLookFor & _
                        "%') Or Kanji Like ('%" & sLookFor & "%') Or Meaning Like ('%" & sLookFor & "%')"
                Else
                    sWhere = cboField.Text & " Like ('%" & sLookFor & "%')"
                End If
            Case 3
                'end
                If cboField.Text = String.Empty OrElse cboField.SelectedIndex = 0 Then
                    sWhere = "Romaji Like ('%" & sLookFor & "') Or Kana Like ('%" & sLookFor & _
                        "') Or Kanji Like ('%" & sLookFor & "') Or Meaning Like ('%" & sLookFor & "')"
                Else
                    sWhere = cboField.Text & " Like ('%" & sLookFor & "')"
                End If
        End Select
        ' Every branch is sorted the same way, by Romaji.
        sSQL &= sWhere & " Order By Romaji"

        Debug.WriteLine(sSQL)

        ' cmdAdd_Click later reads the Include and EntryID columns from this table through the
        ' grid's DataSource.
        Dim dtResults As DataTable = GetDataTable(sSQL, False, True, True, True, True, True, True, True, True, True, True)

        dtResults.TableName = "Entries"
        dgvEntries.DataSource = dtResults
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub frmLookup2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The grid fills the form less fixed margins, and the list panel follows 8 pixels below
        ' it, so it moves with every resize.
        dgvEntries.Height = Me.Height - 115
        dgvEntries.Width = Me.Width - 25
        pnlLists.Top = dgvEntries.Top + dgvEntries.Height + 8
    End Sub

    Private Sub frmLookup2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 13 is Enter; marking it handled keeps the key from reaching the focused
        ' control, and the search runs as if the button had been clicked.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            Call cmdSearch_Click(sender, e)
        End If
    End Sub

    Private Sub frmLookup2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Left and Top are saved as strings under the caption that Lookup_Load reads back.
        Call SavePosition(Me.Text, CStr(Me.Left), CStr(Me.Top))
    End Sub

    Private Sub frmLookup2_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Call SaveOpenState(Me.Text)
    End Sub

    Private Sub cmdNewList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNewList.Click
        Try
            Dim sFile As String = InputBox("Enter new list name", "New list", String.Empty)
            If sFile <> String.Empty Then
                ' The typed name becomes the file name as is, with no extension added; an empty
                ' file is created so that it shows up as a list.
                If Not File.Exists(Application.StartupPath & "\Lists\" & sFile) Then
                    Dim sw As New StreamWriter(Application.StartupPath & "\Lists\" & sFile)
                    sw.Close()
                    sw.Dispose()
                    cboLists.Items.Add(sFile)
                    cboLists.Text = sFile
                Else
                    MsgBox("That file already exists.", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
            Call ReportError(Me.Name & ".NewList", ex)
        End Try
    End Sub

    Private Sub ShowLists()
        ' Every file in Lists is added by name; the combo is not cleared first, so this is only
        ' called from Load.
        Dim di As New DirectoryInfo(Application.StartupPath & "\Lists\")
        Dim fiArr As FileInfo() = di.GetFiles()
        Dim fi As FileInfo

        For Each fi In fiArr
            cboLists.Items.Add(fi.Name)
        Next fi

    End Sub

    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            If cboLists.Text = String.Empty Then
                MsgBox("Please select a list to append to.")
                Exit Sub
            End If

            Dim bAny As Boolean
            Dim lCount As Integer
            Dim sIDs() As String = Nothing

            ' Checked rows are collected into sIDs, which grows by one slot for each match, and
            ' lCount ends as the number found.
            If dgvEntries.RowCount > 0 Then
                For i As Integer = 0 To CType(dgvEntries.DataSource, DataTable).Rows.Count - 1
                    If CBool(CType(dgvEntries.DataSource, DataTable).Rows(i).Item("Include")) = True Then
                        bAny = True
                        ReDim Preserve sIDs(lCount)
                        sIDs(lCount) = CStr(CType(dgvEntries.DataSource, DataTable).Rows(i).Item("EntryID"))
                        lCount += 1
                    End If
                Next
            End If

            If bAny = True Then
                Dim i As Integer = 0
                ' Existing lines are counted to apply the limit; with 995 lines and 6 selected,
                ' 1001 is rejected and the message says 5 more may be added.
                Dim sIn As New StreamReader(Application.StartupPath & "\Lists\" & cboLists.Text, True)
                While sIn.EndOfStream = False
                    sIn.ReadLine()
                    i += 1
                End While
                sIn.Close()
                sIn.Dispose()

                If i + lCount <= 1000 Then
                    ' The second argument opens the file for appending, so earlier IDs are kept.
                    Dim sw As New StreamWriter(Application.StartupPath & "\Lists\" & cboLists.Text, True)
                    For i = 0 To sIDs.Length - 1
                        sw.WriteLine(sIDs(i))
                    Next
                    sw.Close()
                    sw.Dispose()

                    ' After a successful write, every Include box is cleared so the same rows
                    ' aren't added twice.
                    For i = 0 To dgvEntries.Rows.Count - 1
                        CType(dgvEntries.DataSource, DataTable).Rows(i).Item("Include") = False
                    Next
                Else
                    MsgBox("There is a 1000 entry limit to lists.  You may add " & CStr(1000 - i) & " more entries to the current list.")
                End If

            Else
                MsgBox("There are no entries selected.")
                Exit Sub
            End If
        Catch ex As Exception
            Call ReportError(Me.Name & ".AddToList", ex)
        End Try

    End Sub

    ''' <summary>
    ''' If the text has any lowercase a to z letter, field index 2 is switched to 1; if it has none,
    ''' index 1 is switched to 2. Uppercase letters don't count, so "Neko" counts through its e but
    ''' "NEKO" does not.
    ''' </summary>
    Private Sub CheckFieldType()
        Dim bRomaji As Boolean

        Dim sCharacters As String = "abcdefghijklmnopqrstuvwxyz"
        If txtLookFor.Text.Length > 0 AndAlso (cboField.SelectedIndex = 1 OrElse cboField.SelectedIndex = 2) Then
            Dim s As String
            For i As Integer = 0 To txtLookFor.Text.Length - 1
                s = txtLookFor.Text.Substring(i, 1)
                If sCharacters.Contains(s) = True Then
                    bRomaji = True
                    Exit For
                End If
            Next
            If cboField.SelectedIndex = 1 AndAlso bRomaji = False Then
                cboField.SelectedIndex = 2
            ElseIf cboField.SelectedIndex = 2 AndAlso bRomaji = True Then
                cboField.SelectedIndex = 1
            End If

        End If
    End Sub

End Class

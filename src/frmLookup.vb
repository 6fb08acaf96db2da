''' <summary>
''' Looks up dictionary entries by building one SQL query from up to four inputs (romaji, kana,
''' kanji and meaning), each with its own match-mode combo, and shows the rows returned by
''' GetDataTable in grdEntries. Load restores the window position saved under the form caption,
''' fills the kanji combo and builds a grid table style. The search handler later points that style
''' at the result table. A search runs from the button or the Enter key, and Clear resets the inputs
''' and empties the grid. Closing saves the position and Closed records the open state, both keyed
''' by the caption.
''' </summary>
Public Class frmLookup
    ''' <summary>
    ''' Shared by Load and the search handler; its column mapping names must match the Romaji, Kana,
    ''' Kanji and Meaning columns every search query returns.
    ''' </summary>
    Private tableStyle As New DataGridTableStyle()

    Private Sub Lookup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtb As DataTable
        Dim drw As DataRow
        Dim txtRomajiColumnStyle As New DataGridTextBoxColumn()
        Dim txtKanjiColumnStyle As New DataGridTextBoxColumn()
        Dim txtMeaningColumnStyle As New DataGridTextBoxColumn()
        Dim txtKanaColumnStyle As New DataGridTextBoxColumn()
        Dim position As Point

        'Position form
        position = GetPosition(Me.Text)
        Me.Left = position.X
        Me.Top = position.Y

        cboKanji.ValueMember = "ID"
        cboKanji.DisplayMember = "ID"
        'Populate combo box with Kanji characters
        dtb = GetDataTable("Select ID From Kanji Order By IIF(Strokes = 0, 99, Strokes)", False, True, True, True, True, True, True, True, True, True, True)
        ' A blank row is inserted at index 0 so the list starts with an empty choice; the search
        ' handler treats index 0 as no kanji chosen by testing SelectedIndex > 0.
        drw = dtb.NewRow()
        drw.Item("ID") = String.Empty
        dtb.Rows.InsertAt(drw, 0)
        cboKanji.DataSource = dtb

        'Set table styles
        tableStyle.RowHeadersVisible = False
        tableStyle.ReadOnly = True

        'Romaji
        txtRomajiColumnStyle.MappingName = "Romaji"
        txtRomajiColumnStyle.HeaderText = "Romaji"
        txtRomajiColumnStyle.Width = 150
        tableStyle.GridColumnStyles.Add(txtRomajiColumnStyle)

        'Kana
        txtKanaColumnStyle.MappingName = "Kana"
        txtKanaColumnStyle.HeaderText = "Kana"
        txtKanaColumnStyle.Width = 150
        tableStyle.GridColumnStyles.Add(txtKanaColumnStyle)

        'Kanji
        txtKanjiColumnStyle.MappingName = "Kanji"
        txtKanjiColumnStyle.HeaderText = "Kanji"
        txtKanjiColumnStyle.Width = 150
        tableStyle.GridColumnStyles.Add(txtKanjiColumnStyle)

        'Meaning
        txtMeaningColumnStyle.MappingName = "Meaning"
        txtMeaningColumnStyle.HeaderText = "Meaning"
        txtMeaningColumnStyle.Width = 700
        tableStyle.GridColumnStyles.Add(txtMeaningColumnStyle)

        ' The style applies only once its MappingName equals the bound table's name, which the
        ' search handler sets to "Entries".
        grdEntries.TableStyles.Add(tableStyle)
    End Sub

    ''' <summary>
    ''' Clears all input to defaults
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        'Clear input
        txtRomaji.Clear()
        txtKana.Clear()
        cboKanji.SelectedIndex = -1
        cboKanji.SelectedIndex = -1
        ' The text is cleared too because the search handler checks cboKanji.Text as well as
        ' SelectedIndex, and a typed value would otherwise still count as a kanji filter.
        cboKanji.Text = String.Empty
        cboKanjiFind.SelectedIndex = -1
        txtMeaning.Clear()
        cboRomaji.SelectedIndex = -1
        cboKana.SelectedIndex = -1
        cboMeaning.SelectedIndex = -1
        grdEntries.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can stand inside a SQL string literal
    ''' </summary>
    Private Function EscapeSql(ByVal value As Object) As String
        ' Convert.ToString turns Nothing into an empty string; for example "it's" becomes "it''s".
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Search for entries matching input
    ''' </summary>
    ''' <remarks>
    ''' Query built searches Entries and further matches input to Meanings.
    ''' Query is run using UNION method then written to the datagrid
    ''' </remarks>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' where stays True only while no romaji, kana or meaning filter has been added, meaning
        ' marks a meaning filter, start marks a query with nothing after "Where", and addWhere
        ' means the next filter must be joined with " And ".
        Dim where As Boolean
        Dim meaning As Boolean
        Dim start As Boolean
        Dim addWhere As Boolean
        Dim sFilter As String
        Dim dtbEntries As DataTable
        Dim baseCommand As String

        Cursor = Cursors.WaitCursor
        'Build command
        baseCommand = "SELECT Entries.Romaji, Entries.Kana, Entries.Kanji, Meanings.Meaning FROM " & _
            "(Entries INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID) INNER JOIN " & _
            "Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID Where "
        'Build sets of filters
        where = True
        'Add Romaji
        If txtRomaji.Text <> String.Empty Then
            addWhere = True
            where = False

            ' The mode index is shifted by one, so no selection (-1) and the first item both give
            ' an exact match; the next three items give starts-with, contains and ends-with. For
            ' example, "ka" with the second item gives Like ('ka%').
            Select Case cboRomaji.SelectedIndex + 1
                Case 0, 1
                    sFilter = "Entries.Romaji = " & "'" & EscapeSql(txtRomaji.Text.Trim) & "'"
                Case 2
                    sFilter = "Entries.Romaji Like (" & "'" & EscapeSql(txtRomaji.Text.Trim) & "%')"
                Case 3
                    sFilter = "Entries.Romaji Like (" & "'%" & EscapeSql(txtRomaji.Text.Trim) & "%')"
                Case 4
                    sFilter = "Entries.Romaji Like (" & "'%" & EscapeSql(txtRomaji.Text.Trim) & "')"
            End Select
            baseCommand &= sFilter
        End If
        If txtKana.Text <> String.Empty Then
            If addWhere Then
                baseCommand &= " And "
                addWhere = False
            End If
            addWhere = True
            where = False
            'Add Kana
            Select Case cboKana.SelectedIndex + 1
                Case 0, 1
                    sFilter = "Entries.Kana = " & "'" & EscapeSql(txtKana.Text.Trim) & "'"
                Case 2
                    sFilter = "Entries.Kana Like (" & "'" & EscapeSql(txtKana.Text.Trim) & "%')"
                Case 3
                    sFilter = "Entries.Kana Like (" & "'%" & EscapeSql(txtKana.Text.Trim) & "%')"
                Case 4
                    sFilter = "Entries.Kana Like (" & "'%" & EscapeSql(txtKana.Text.Trim) & "')"
            End Select

            baseCommand &= sFilter
        End If
        ' Or evaluates both sides; the test is true when an item other than the blank first row is
        ' picked or when text has been typed.
        If cboKanji.SelectedIndex > 0 Or cboKanji.Text <> String.Empty Then
            If addWhere Then
                baseCommand &= " And "
                addWhere = False
            End If
            'Add Kanji
            Select Case cboKanjiFind.SelectedIndex + 1
                Case 0, 1
                    ' With no typed text the selected row's ID is used; otherwise the typed text
                    ' wins.
                    sFilter = "Entries.Kanji = " & "'" & _
                        EscapeSql(IIf(cboKanji.Text = String.Empty, cboKanji.SelectedValue, cboKanji.Text)) & "'"
                Case 2
                    sFilter = "Entries.Kanji Like (" & "'" & _
                        EscapeSql(IIf(cboKanji.Text = String.Empty, cboKanji.SelectedValue, cboKanji.Text)) & "%')"
                Case 3
                    sFilter = "Entries.Kanji Like (" & "'%" & _
                        EscapeSql(IIf(cboKanji.Text = String.Empty, cboKanji.SelectedValue, cboKanji.Text)) & "%')"
                Case 4
                    sFilter = "Entries.Kanji Like (" & "'%" & _
                        EscapeSql(IIf(cboKanji.Text = String.Empty, cboKanji.SelectedValue, cboKanji.Text)) & "')"
            End Select
            'Assure that first valid filter works
            If sFilter <> String.Empty Then
                addWhere = True
            End If
            baseCommand &= sFilter
        End If

        If txtMeaning.Text <> String.Empty Then
            If addWhere Then
                baseCommand &= " And "
                addWhere = False
            End If
            'Add Meaning
            where = False
            meaning = True
            Select Case cboMeaning.SelectedIndex + 1
                Case 0, 1
                    sFilter = "Meanings.Meaning = " & "'" & EscapeSql(txtMeaning.Text.Trim) & "'"
                Case 2
                    sFilter = "Meanings.Meaning Like (" & "'" & EscapeSql(txtMeaning.Text.Trim) & "%')"
                Case 3
                    sFilter = "Meanings.Meaning Like (" & "'%" & EscapeSql(txtMeaning.Text.Trim) & "%')"
                Case 4
                    sFilter = "Meanings.Meaning Like (" & "'%" & EscapeSql(txtMeaning.Text.Trim) & "')"
            End Select
            baseCommand &= sFilter
        End If
        'If a meaning was specified without a kanji then
        'add query to get matching kanji
        If baseCommand.Substring(Len(baseCommand) - 6, 5) = "Where" Then
            start = True
        End If
        ' When a meaning is given without a typed kanji, the Union also returns Kanji table rows
        ' whose meaning matches in the same mode, with blank romaji and kana columns.
        If meaning And cboKanji.Text = String.Empty Then
            baseCommand &= " Union Select '' as Romaji, '' as Kana, ID as Kanji, Meaning From Kanji Where "
            Select Case cboMeaning.SelectedIndex + 1
                Case 0, 1
                    sFilter = "Kanji.Meaning = " & "'" & EscapeSql(txtMeaning.Text.Trim) & "'"
                Case 2
                    sFilter = "Kanji.Meaning Like (" & "'" & EscapeSql(txtMeaning.Text.Trim) & "%')"
                Case 3
                    sFilter = "Kanji.Meaning Like (" & "'%" & EscapeSql(txtMeaning.Text.Trim) & "%')"
                Case 4
                    sFilter = "Kanji.Meaning Like (" & "'%" & EscapeSql(txtMeaning.Text.Trim) & "')"
            End Select
            baseCommand &= sFilter
        ElseIf cboKanji.Text <> String.Empty And Not start And where Then
            baseCommand &= " Union Select '' as Romaji, '' as Kana, ID as Kanji, Meaning From Kanji Where " & _
                "ID = '" & EscapeSql(cboKanji.Text) & "'"
        ElseIf cboKanji.Text <> String.Empty And where Then
            ' This replaces the whole command with a query on the Kanji table alone, so any entry
            ' filters built above are dropped.
            baseCommand = "Select '' as Romaji, '' as Kana, ID as Kanji, Meaning From Kanji Where " & _
                "ID = '" & EscapeSql(cboKanji.Text) & "'"
        End If
        'Execute
        If Not start Then
            dtbEntries = GetDataTable(baseCommand, False, True, True, True, True, True, True, True, True, True, True)
            ' Naming the table "Entries" and copying the name to the style's MappingName makes the
            ' grid use the column styles built in Load.
            dtbEntries.TableName = "Entries"
            tableStyle.MappingName = dtbEntries.TableName
            grdEntries.DataSource = dtbEntries
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Allows grid and buttons to resize with screen (maximize/minimize)
    ''' </summary>
    Private Sub frmLookup_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        'Resize grid
        grdEntries.Height = Me.Height - 125
        grdEntries.Width = Me.Width - 25
        Dim buttonLeft As Integer = grdEntries.Left + grdEntries.Width - cmdSearch.Width

        ' The buttons line up with the grid's right edge but never move left of 592, so they stay
        ' clear of the input controls when the form is narrow.
        If buttonLeft < 592 Then
            buttonLeft = 592
        End If

        cmdSearch.Left = buttonLeft
        cmdClear.Left = buttonLeft
    End Sub

    ''' <summary>
    ''' When enter is pressed SearchClick is executed
    ''' </summary>
    Private Sub frmLookup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Character 13 is the carriage return sent by Enter; marking it handled stops further
        ' processing before the search runs.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            cmdSearch_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Saves window position
    ''' </summary>
    ''' <remarks>
    ''' Called upon Closing
    ''' </remarks>
    Private Sub frmLookup_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The position is stored as strings under the form caption, which is the same key
        ' GetPosition reads in Load.
        SavePosition(Me.Text, CStr(Me.Left), CStr(Me.Top))
    End Sub

    ''' <summary>
    ''' Indicates that form is closed
    ''' </summary>
    ''' <remarks>
    ''' Called upon Closed
    ''' </remarks>
    Private Sub frmLookup_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        SaveOpenState(Me.Text)
    End Sub
End Class

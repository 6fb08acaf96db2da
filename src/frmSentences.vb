' Shows one sentence at a time from the Sentences rows with the chosen word count, and lists each
' distinct non-kana character of that sentence on its own label. Each label gets a tooltip taken
' from the Kanji meanings. Load fills the label map and the meanings table, then GetData loads the
' rows and DisplaySentence draws the current one; Next and the grade list change intPlace or
' intWordCount and redraw. A right-click on a label stores its character in strChar, which every
' context menu item then uses for lookups, child windows or the clipboard.
Option Explicit On

Public Class frmSentences
    ''' <summary>
    ''' dt holds the sentence rows for the current word count; dtKanji is loaded once in Load and
    ''' looked up by ID for tooltip meanings.
    ''' </summary>
    Private dt, dtKanji As DataTable
    ''' <summary>
    ''' The value -1 means no word count is chosen yet; Load turns it into 1 and selects list index
    ''' intWordCount - 1, so 1 selects index 0.
    ''' </summary>
    Private intWordCount As Int32 = -1
    ''' <summary>
    ''' Row index into dt, or the Random value to search for when blnRandom is set.
    ''' </summary>
    Private intPlace As Int32
    ''' <summary>
    ''' Maps keys 1 to 46 to the character labels; DisplaySentence fills them from key 1 upward with
    ''' no gaps, so the first empty label marks the end.
    ''' </summary>
    Private hTable As New Hashtable
    Private blnRandom As Boolean
    ''' <summary>
    ''' True while Load runs, so setting ddlGrade.SelectedIndex there does not trigger a second
    ''' GetData.
    ''' </summary>
    Private blnLoading As Boolean
    ''' <summary>
    ''' Character of the label last right-clicked; DisplaySentence declares a local of the same
    ''' name, which hides this field inside that method.
    ''' </summary>
    Private strChar As String

    Private Sub Sentences_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the saved position stored under the window title, the same key the Closing
        ' handler writes.
        Dim pos As Point = GetPosition(Me.Text)
        Me.Left = pos.X
        Me.Top = pos.Y

        blnLoading = True
        hTable.Add(1, lblKanji1)
        hTable.Add(2, lblKanji2)
        hTable.Add(3, lblKanji3)
        hTable.Add(4, lblKanji4)
        hTable.Add(5, lblKanji5)
        hTable.Add(6, lblKanji6)
        hTable.Add(7, lblKanji7)
        hTable.Add(8, lblKanji8)
        hTable.Add(9, lblKanji9)
        hTable.Add(10, lblKanji10)
        hTable.Add(11, lblKanji11)
        hTable.Add(12, lblKanji12)
        hTable.Add(13, lblKanji13)
        hTable.Add(14, lblKanji14)
        hTable.Add(15, lblKanji15)
        hTable.Add(16, lblKanji16)
        hTable.Add(17, lblKanji17)
        hTable.Add(18, lblKanji18)
        hTable.Add(19, lblKanji19)
        hTable.Add(20, lblKanji20)
        hTable.Add(21, lblKanji21)
        hTable.Add(22, lblKanji22)
        hTable.Add(23, lblKanji23)
        hTable.Add(24, lblKanji24)
        hTable.Add(25, lblKanji25)
        hTable.Add(26, lblKanji26)
        hTable.Add(27, lblKanji27)
        hTable.Add(28, lblKanji28)
        hTable.Add(29, lblKanji29)
        hTable.Add(30, lblKanji30)
        hTable.Add(31, lblKanji31)
        hTable.Add(32, lblKanji32)
        hTable.Add(33, lblKanji33)
        hTable.Add(34, lblKanji34)
        hTable.Add(35, lblKanji35)
        hTable.Add(36, lblKanji36)
        hTable.Add(37, lblKanji37)
        hTable.Add(38, lblKanji38)
        hTable.Add(39, lblKanji39)
        hTable.Add(40, lblKanji40)
        hTable.Add(41, lblKanji41)
        hTable.Add(42, lblKanji42)
        hTable.Add(43, lblKanji43)
        hTable.Add(44, lblKanji44)
        hTable.Add(45, lblKanji45)
        hTable.Add(46, lblKanji46)

        ' All labels share one context menu, so the menu handlers rely on strChar to know which
        ' label was clicked.
        For intChar As Int32 = 1 To 46
            hTable.Item(intChar).ContextMenu = cmKanji
        Next

        ' RotateFlip changes the image object in place, mirroring it once per load.
        lblNext.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        ToolTip1.SetToolTip(Me.lblShowAnswer, "Reveal translation")
        ToolTip1.SetToolTip(Me.lblNext, "Next sentence")

        If intWordCount = -1 Then intWordCount = 1
        ddlGrade.SelectedIndex = intWordCount - 1

        ' Must run before GetData, because DisplaySentence reads dtKanji for the tooltips.
        dtKanji = GetDataTable("Select ID, Meaning From Kanji", False, True, True, True, True, True, True, True, True, True, True)
        GetData()
        blnLoading = False
    End Sub

    Private Sub DisplaySentence()
        Dim intPosition As Int32
        ' Clears labels until the first empty one; the labels after it are already empty because
        ' filled labels are contiguous.
        For intPhrase As Int32 = 1 To hTable.Count
            If hTable.Item(intPhrase).Text <> String.Empty Then hTable.Item(intPhrase).text = String.Empty Else Exit For
            hTable.Item(intPhrase).Enabled = False
        Next
        rtbWork.Text = String.Empty
        If blnRandom Then
            ' Linear search for the row whose Random column equals intPlace; if none matches,
            ' intPosition keeps its default of 0.
            For intCount As Int32 = 0 To dt.Rows.Count - 1
                If dt.Rows(intCount).Item("Random") = intPlace Then
                    intPosition = intCount
                    Exit For
                End If
            Next
        Else
            intPosition = intPlace
        End If
        lblSentence.Text = dt.Rows(intPosition).Item("Japanese")
        For intChar As Int32 = 1 To Len(lblSentence.Text)
            Dim strChar As String = Mid(lblSentence.Text, intChar, 1)
            Dim intCode As Int32 = AscW(strChar)
            ' Only codes from 12540 to 65280 get a label, e.g. code 26085 is kept while 12354 or a
            ' plain ASCII letter is skipped.
            If intCode > 12539 And intCode < 65281 Then 'Not a kana or punctuation
                Dim blnFound As Boolean = False
                Dim intTotal As Int32
                ' Stops at the first empty label, where the character goes, or at a label already
                ' showing it, so a repeated character appears once, in order of first use.
                For intTotal = 1 To 46
                    If Me.hTable.Item(intTotal).text = String.Empty Then
                        Exit For
                    ElseIf hTable.Item(intTotal).text = strChar Then
                        blnFound = True
                        Exit For
                    End If
                Next
                If blnFound = False Then
                    hTable.Item(intTotal).Enabled = True
                    hTable.Item(intTotal).Text = strChar
                    ' Raises the label above any overlapping controls so it can be seen and
                    ' clicked.
                    hTable.Item(intTotal).BringToFront()
                    ' The character is placed in the filter unescaped; a character with no Kanji
                    ' row gets an empty tooltip.
                    Dim sel As DataRow() = dtKanji.Select("ID = '" & strChar & "'")
                    If sel.Length > 0 Then
                        ToolTip1.SetToolTip(hTable.Item(intTotal), sel(0).Item("Meaning"))
                    Else
                        ToolTip1.SetToolTip(hTable.Item(intTotal), String.Empty)
                    End If
                End If
            End If
        Next
        ' The translation is hidden again for each new sentence until it is revealed.
        lblAnswer.Visible = False
        lblAnswer.Text = dt.Rows(intPosition).Item("English")
    End Sub

    Private Sub lblNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNext.Click
        ' Wraps back to the first row after the last, e.g. with 10 rows intPlace goes 9 to 0.
        intPlace += 1
        If intPlace = dt.Rows.Count Then intPlace = 0
        DisplaySentence()
    End Sub

    Private Sub lblShowAnswer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblShowAnswer.Click
        ' The sunken border is brief click feedback; Timer1 restores it on its next tick.
        lblShowAnswer.BorderStyle = BorderStyle.Fixed3D
        Timer1.Enabled = True
        lblAnswer.Visible = Not lblAnswer.Visible
    End Sub

    ''' <summary>
    ''' One-shot timer: it disables itself on its first tick, so each click gives one flash.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblShowAnswer.BorderStyle = BorderStyle.None
        Timer1.Enabled = False
    End Sub

    Private Sub GetData()
        ' Replaces dt and redraws at the current intPlace, so callers must reset intPlace when the
        ' row count may shrink.
        dt = GetDataTable("Select Japanese, English From Sentences Where WordCount = " & intWordCount, True, True, True, True, True, True, True, True, True, True, True)
        DisplaySentence()
    End Sub

    Private Sub lblKanji_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblKanji40.MouseDown, lblKanji39.MouseDown, lblKanji42.MouseDown, lblKanji41.MouseDown, lblKanji44.MouseDown, lblKanji43.MouseDown, lblKanji46.MouseDown, lblKanji8.MouseDown, lblKanji45.MouseDown, lblKanji9.MouseDown, lblKanji6.MouseDown, lblKanji7.MouseDown, lblKanji4.MouseDown, lblKanji5.MouseDown, lblKanji2.MouseDown, lblKanji3.MouseDown, lblKanji1.MouseDown, lblKanji38.MouseDown, lblKanji37.MouseDown, lblKanji36.MouseDown, lblKanji35.MouseDown, lblKanji34.MouseDown, lblKanji33.MouseDown, lblKanji32.MouseDown, lblKanji31.MouseDown, lblKanji30.MouseDown, lblKanji29.MouseDown, lblKanji28.MouseDown, lblKanji27.MouseDown, lblKanji26.MouseDown, lblKanji25.MouseDown, lblKanji24.MouseDown, lblKanji23.MouseDown, lblKanji22.MouseDown, lblKanji21.MouseDown, lblKanji20.MouseDown, lblKanji19.MouseDown, lblKanji18.MouseDown, lblKanji17.MouseDown, lblKanji16.MouseDown, lblKanji15.MouseDown, lblKanji14.MouseDown, lblKanji13.MouseDown, lblKanji12.MouseDown, lblKanji11.MouseDown, lblKanji10.MouseDown
        ' Only a right click records the character, and MouseDown runs before the context menu
        ' pops up, so the menu sees the right label.
        If e.Button = Windows.Forms.MouseButtons.Right Then strChar = CType(sender, Label).Text
    End Sub

    Private Sub mnuItemsCompounds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuItemsCompounds.Click
        Dim fChild As New frmKanjiCompounds
        ' Instr greater than 0 matches compounds containing the character anywhere in the Kanji
        ' field.
        Dim strSQL As String = "SELECT Compounds.Kanji, Compounds.Hiragana As Kana, Compounds.Meaning " & _
        "FROM Compounds WHERE Instr(1, [Kanji], '" & Me.strChar & "') > 0;"
        fChild.strSQL = strSQL
        fChild.Text = "Kanji Compounds"
        fChild.MdiParent = Me.ParentForm
        fChild.Show()
    End Sub

    Private Sub mnuItemsEntries_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuItemsEntries.Click
        Dim fChild As New frmKanjiCompounds
        ' The joins through EntriesMeanings return one row per meaning, so an entry with several
        ' meanings appears several times.
        Dim strSQL As String = "SELECT Entries.Kanji, Entries.Kana, Meanings.Meaning " & _
        "FROM (Entries INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID) " & _
        "INNER JOIN Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID " & _
        "WHERE Instr(1, [Kanji], '" & Me.strChar & "') > 0;"
        fChild.strSQL = strSQL
        fChild.Text = "Kanji Entries"
        fChild.MdiParent = Me.ParentForm
        fChild.Show()
    End Sub

    Private Sub mnuItemsIdioms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuItemsIdioms.Click
        Dim fChild As New frmKanjiCompounds
        ' The four position columns are joined into one Kanji column, and an idiom matches if any
        ' position equals the character; blnIdioms tells the child window it gets idiom rows.
        Dim strSQL As String = "SELECT [1st] & [2nd] & [3rd] & [4th] AS Kanji, Idioms.Kana, Idioms.Meaning " & _
              "FROM(Idioms) WHERE (([1st]='" & Me.strChar & "' Or [2nd]='" & Me.strChar & "' " & _
            "Or [3rd]='" & Me.strChar & "' Or [4th]='" & Me.strChar & "'));"
        fChild.strSQL = strSQL
        fChild.Text = "Kanji Idioms"
        fChild.blnIdioms = True
        fChild.MdiParent = Me.ParentForm
        fChild.Show()
    End Sub

    Private Sub ddlGrade_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlGrade.SelectedIndexChanged
        ' Skipped during Load, which calls GetData itself.
        If blnLoading Then Exit Sub
        SetCursor(Me)
        ' Reset before reloading, since the old index may be past the end of the new rows.
        intPlace = 0
        ' The selected list item is the word count itself, not an index.
        intWordCount = Convert.ToInt32(ddlGrade.SelectedItem)
        GetData()
        ClearCursor(Me)
    End Sub

    Private Sub frmSentences_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Saves under the window title so the next Load can restore this spot.
        Call SavePosition(Me.Text, Me.Left, Me.Top)
    End Sub

    Private Sub frmSentences_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Call SaveOpenState(Me.Text)
    End Sub

    Private Sub mnuItemsStrokeOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuItemsStrokeOrder.Click
        Dim fChild As New frmKanjiStrokeOrder
        ' Passes the right-clicked character as the ID to look up.
        fChild.strID = strChar
        fChild.MdiParent = Me.ParentForm
        fChild.Show()
    End Sub

    Private Sub mnuCopyToClipboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopyToClipboard.Click
        Clipboard.SetDataObject(strChar)
    End Sub

    Private Sub cmKanji_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmKanji.Popup
        ' Skips the lookup until a label has been right-clicked; a Nothing string compares equal
        ' to String.Empty in Visual Basic.
        If strChar = String.Empty Then Exit Sub
        Dim intCount As Int32 = GetValue("Select Count(ID) From StrokeOrder Where ID = '" & strChar & "'")
        ' Stroke order is offered only when the StrokeOrder table has at least one row for the
        ' character.
        mnuItemsStrokeOrder.Enabled = IIf(intCount <> 0, True, False)
    End Sub

    Private Sub lblAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAnswer.Click

    End Sub

End Class

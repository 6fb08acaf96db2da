''' <summary>
''' Loads the adjective entries from the database into a bound list and shows each selected one's
''' conjugated forms. Selecting a list item or switching between kana/kanji and romaji runs
''' ProcessAdjective. ProcessAdjective reads the row at the list's index in dt, strips the final
''' character, and appends a fixed suffix for each form. This works because list positions match dt
''' rows.
''' </summary>
Public Class frmAdjectivesSimple
    Dim dt As DataTable
    Dim blnLoading As Boolean
    Public blnShimo As Boolean
    Public blnKuru As Boolean
    Public blnSuru As Boolean

    Private Sub lstAdjectives_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAdjectives.SelectedIndexChanged
        ProcessAdjective(lstAdjectives.SelectedIndex)
    End Sub

    Private Sub ProcessAdjective(ByVal intAdjective As Integer)
        Dim strAdjective As String = String.Empty

        Dim dr As DataRow
        ' The list is bound to dt, so a list index is also a row index here. The index must be
        ' within dt's rows.
        dr = dt.Rows(intAdjective)


        lblAdjective.Text = dr.Item("Romaji") & "  " & dr.Item("Kanji")
        lblMeaning.Text = dr.Item("Meaning")

        If (optKanji.Checked) Then
            ' Drops the final character, the い of the dictionary form, which is written in kana
            ' where there is no kanji. For 高い this leaves 高, so Negative shows 高くない.
            strAdjective = IIf(dr.Item("Kanji").ToString = String.Empty, dr.Item("Kana"), dr.Item("Kanji")).ToString
            strAdjective = strAdjective.Remove(strAdjective.Length - 1, 1)
        Else
            ' Romaji also loses its final "i", so takai becomes taka and Negative shows takakunai.
            strAdjective = dr.Item("Romaji").ToString().Remove(dr.Item("Romaji").ToString.Length - 1, 1)

        End If

        ' Every form is the stem plus a fixed ending, so 高 gives Past 高かった. Prenominal and Present
        ' are identical, as are Conjunctive and Adverbial.
        txtPrenominal.Text = strAdjective & IIf(optKanji.Checked, "い", "i")
        txtPresent.Text = strAdjective & IIf(optKanji.Checked, "い", "i")
        txtNegative.Text = strAdjective & IIf(optKanji.Checked, "くない", "kunai")
        txtPast.Text = strAdjective & IIf(optKanji.Checked, "かった", "katta")
        txtNegativePast.Text = strAdjective & IIf(optKanji.Checked, "くなかった", "kunakatta")
        txtConjunctive.Text = strAdjective & IIf(optKanji.Checked, "く", "ku")
        txtAdverbial.Text = strAdjective & IIf(optKanji.Checked, "く", "ku")
        txtProvisional.Text = strAdjective & IIf(optKanji.Checked, "ければ", "kereba")
        txtGerund.Text = strAdjective & IIf(optKanji.Checked, "くて", "kute")
        txtConditional.Text = strAdjective & IIf(optKanji.Checked, "かったら", "kattara")
        txtAlternative.Text = strAdjective & IIf(optKanji.Checked, "かったり", "kattari")
        txtNoun.Text = strAdjective & IIf(optKanji.Checked, "さ", "sa")

        dr = Nothing
    End Sub

    Private Sub frmAdjectivesSimple_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only entries linked to TypeID 4 in EntryTypes are loaded.
        Dim intType As Integer = 4
        blnLoading = True
        ' The joins yield one row per meaning, so an entry with several meanings appears several
        ' times in the list. Rows are ordered by Romaji, then GradeIndex.
        Dim strSQL As String = "SELECT Entries.Romaji, Meanings.Meaning, Entries.Kana, Entries.Kanji FROM " & _
            "((Entries INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID) INNER JOIN Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID) " & _
            "INNER JOIN EntryTypes ON Entries.EntryID = EntryTypes.EntryID WHERE EntryTypes.TypeID = " & intType & " ORDER BY Entries.Romaji, Entries.GradeIndex;"


        dt = GetDataTable(strSQL, False, True, True, True, True, True, True, True, True, True, True)

        lstAdjectives.DisplayMember = "Romaji"
        lstAdjectives.ValueMember = "Romaji"
        ' dt is assigned before binding, so any selection change raised by setting DataSource
        ' finds its rows.
        lstAdjectives.DataSource = dt

        blnLoading = False
    End Sub

    Private Sub optRomaji_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRomaji.CheckedChanged
        ' Both radio buttons raise CheckedChanged on a switch. Testing Checked lets only the newly
        ' checked one recompute. An index of -1 means nothing is selected.
        If optRomaji.Checked AndAlso lstAdjectives.SelectedIndex > -1 Then
            ProcessAdjective(lstAdjectives.SelectedIndex)
        End If
    End Sub

    Private Sub optKanji_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKanji.CheckedChanged
        If optKanji.Checked AndAlso lstAdjectives.SelectedIndex > -1 Then
            ProcessAdjective(lstAdjectives.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Selects all text in the sending control. The sender must be a TextBox, or the cast throws.
    ''' </summary>
    Private Sub EntrySelect(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, TextBox).SelectionStart = 0
        CType(sender, TextBox).SelectionLength = CType(sender, TextBox).Text.Length
    End Sub
End Class

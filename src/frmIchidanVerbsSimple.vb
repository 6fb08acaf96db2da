''' <summary>
''' Lists verbs read from the dictionary database and, for the one picked, fills a set of text boxes
''' with its conjugated forms in Japanese script or in romaji. The public flags must be set before
''' the form loads. Load checks them in the order shimo, suru, kuru to pick the entry type the query
''' filters on. ProcessVerb checks kuru and then suru to pick irregular endings, and every other
''' type, shimo included, takes the regular stem-plus-ending path. The list is bound straight to the
''' loaded table, so a list index serves as a row index, and the option buttons rerun the
''' conjugation for the current selection.
''' </summary>
Public Class frmIchidanVerbsSimple
    Dim dt As DataTable
    Dim blnLoading As Boolean
    Public blnShimo As Boolean
    Public blnKuru As Boolean
    Public blnSuru As Boolean

    Private Sub lstVerbs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVerbs.SelectedIndexChanged
        ProcessVerb(lstVerbs.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Reads the row at the list's index, since the list is bound to the table in row order. The
    ''' label and meaning come from that row, and the forms come either from fixed strings or from a
    ''' stem built from the row.
    ''' </summary>
    Private Sub ProcessVerb(ByVal intVerb As Integer)
        Dim strVerb As String = String.Empty
        Dim dr As DataRow = dt.Rows(intVerb)

        If blnKuru = True Then
            lblVerb.Text = dr.Item("Romaji") & "  " & dr.Item("Kanji")
            lblMeaning.Text = dr.Item("Meaning")

            If optKanji.Checked = True Then
                ' Drops the final kana so endings can be appended, e.g. "来る" becomes "来" and then
                ' "来ない"; a verb with no kanji is written in kana. Romaji forms are fixed strings
                ' because the romaji stem changes between forms.
                strVerb = IIf(dr.Item("Kanji").ToString = String.Empty, dr.Item("Kana"), dr.Item("Kanji")).ToString
                strVerb = strVerb.Remove(strVerb.Length - 1, 1)
            End If

            txtNegative.Text = IIf(optKanji.Checked = True, strVerb & "ない", "konai")
            txtConjunctive.Text = IIf(optKanji.Checked = True, strVerb & "ます", "kimasu")
            txtDictionary.Text = IIf(optKanji.Checked = True, dr.Item("Kanji"), dr.Item("Romaji"))
            txtProvisional.Text = IIf(optKanji.Checked = True, strVerb & "れば", "kureba")
            txtImperative.Text = IIf(optKanji.Checked = True, strVerb & "い", "koi")
            txtVolitional.Text = IIf(optKanji.Checked = True, strVerb & "よう", "koyou")
            txtGerund.Text = IIf(optKanji.Checked = True, strVerb & "て", "kite")
            txtPast.Text = IIf(optKanji.Checked = True, strVerb & "た", "kita")
            txtConditional.Text = IIf(optKanji.Checked = True, strVerb & "たら", "kitara")
            txtAlternative.Text = IIf(optKanji.Checked = True, strVerb & "たり", "kitari")
        ElseIf blnSuru = True Then
            lblVerb.Text = dr.Item("Romaji") & "  " & dr.Item("Kanji")
            lblMeaning.Text = dr.Item("Meaning")

            txtNegative.Text = IIf(optKanji.Checked = True, "しない", "shinai")
            txtConjunctive.Text = IIf(optKanji.Checked = True, "します", "shimasu")
            txtDictionary.Text = IIf(optKanji.Checked = True, dr.Item("Kanji"), dr.Item("Romaji"))
            txtProvisional.Text = strVerb & IIf(optKanji.Checked = True, "すれば", "sureba")
            txtImperative.Text = IIf(optKanji.Checked = True, "しろ", "shiro")
            txtVolitional.Text = IIf(optKanji.Checked = True, "しよう", "shiyou")
            txtGerund.Text = IIf(optKanji.Checked = True, "して", "shite")
            txtPast.Text = IIf(optKanji.Checked = True, "した", "shita")
            txtConditional.Text = IIf(optKanji.Checked = True, "したら", "shitara")
            txtAlternative.Text = IIf(optKanji.Checked = True, "したり", "shitari")
        Else
            lblVerb.Text = dr.Item("Romaji") & "  " & dr.Item("Kanji")
            lblMeaning.Text = dr.Item("Meaning")

            If optKanji.Checked = True Then
                ' This is the same kana fallback and last-character trim as the kuru branch, so
                ' "食べる" gives the stem "食べ", then "食べない", "食べます" and so on.
                strVerb = IIf(dr.Item("Kanji").ToString = String.Empty, dr.Item("Kana"), dr.Item("Kanji")).ToString
                strVerb = strVerb.Remove(strVerb.Length - 1, 1)
            Else
                ' Romaji dictionary forms end in "ru", so two characters are dropped: "taberu"
                ' becomes "tabe", then "tabenai", "tabereba" and "tabero". Romaji shorter than two
                ' characters makes Remove throw.
                strVerb = dr.Item("Romaji").ToString.Remove(dr.Item("Romaji").ToString.Length - 2, 2)
            End If

            txtNegative.Text = strVerb & IIf(optKanji.Checked = True, "ない", "nai")
            txtConjunctive.Text = strVerb & IIf(optKanji.Checked = True, "ます", "masu")
            txtDictionary.Text = IIf(optKanji.Checked = True, dr.Item("Kanji"), dr.Item("Romaji"))
            txtProvisional.Text = strVerb & IIf(optKanji.Checked = True, "れば", "reba")
            txtImperative.Text = strVerb & IIf(optKanji.Checked = True, "ろ", "ro")
            txtVolitional.Text = strVerb & IIf(optKanji.Checked = True, "よう", "you")
            txtGerund.Text = strVerb & IIf(optKanji.Checked = True, "て", "te")
            txtPast.Text = strVerb & IIf(optKanji.Checked = True, "た", "ta")
            txtConditional.Text = strVerb & IIf(optKanji.Checked = True, "たら", "tara")
            txtAlternative.Text = strVerb & IIf(optKanji.Checked = True, "たり", "tari")
        End If

        dr = Nothing
    End Sub

    Private Sub frmIchidanVerbsSimple_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intType As Integer
        Dim strQuery As String


        If blnShimo = True Then
            ' If more than one flag is set, the first one checked wins. The numbers are used only
            ' as the EntryTypes.TypeID filter below.
            intType = 73
        ElseIf blnSuru = True Then
            intType = 64
        ElseIf blnKuru = True Then
            intType = 41
        Else
            intType = 63
        End If

        blnLoading = True
        ' Joining through EntriesMeanings yields one row per entry and meaning, so a verb with
        ' several meanings is listed once for each meaning. Rows are sorted by romaji and then by
        ' GradeIndex.
        strQuery = "SELECT Entries.Romaji, Meanings.Meaning, Entries.Kana, Entries.Kanji " & _
                    "FROM ((Entries " & _
                    "INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID) " & _
                    "INNER JOIN Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID) " & _
                    "INNER JOIN EntryTypes ON Entries.EntryID = EntryTypes.EntryID " & _
                    "WHERE EntryTypes.TypeID = " & intType & " " & _
                    "ORDER BY Entries.Romaji, Entries.GradeIndex;"

        dt = modDB.GetDataTable(strQuery, False, True, True, True, True, True, True, True, True, True, True)

        ' The members are set before DataSource so the list shows romaji as soon as it is bound.
        lstVerbs.DisplayMember = "Romaji"
        lstVerbs.ValueMember = "Romaji"
        lstVerbs.DataSource = dt
        blnLoading = False
    End Sub

    Private Sub optRomaji_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRomaji.CheckedChanged
        ' Switching options raises CheckedChanged on both buttons. Acting only on the one now
        ' checked runs ProcessVerb once, and the index test skips the call when nothing is
        ' selected.
        If optRomaji.Checked = True And lstVerbs.SelectedIndex > -1 Then
            ProcessVerb(lstVerbs.SelectedIndex)
        End If
    End Sub
    Private Sub optKanji_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKanji.CheckedChanged
        If optKanji.Checked = True And lstVerbs.SelectedIndex > -1 Then
            ProcessVerb(lstVerbs.SelectedIndex)
        End If
    End Sub
    ''' <summary>
    ''' Selects all of the sender's text so that typing replaces it. The sender must be a TextBox,
    ''' or CType throws InvalidCastException.
    ''' </summary>
    Private Sub EntrySelect(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, TextBox).SelectionStart = 0
        CType(sender, TextBox).SelectionLength = CType(sender, TextBox).Text.Length
    End Sub
End Class

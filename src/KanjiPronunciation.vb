' Works through dictionary entries in the Entries table, each with a kana reading and a kanji
' spelling, flagging entries by character content and splitting readings into per-kanji
' pronunciations. The Load handler caches the Kana table and the Kanji IDs and maps position
' numbers to form labels; the helper predicates and FindPronunciation look every character up in
' those cached tables. Button1 only picks entries whose ContainsKanji flag is set, which Button3
' sets, and feeds each to FindPronunciation. FindPronunciation writes KanjiPronunciation rows,
' marks entries Processed or Errored and appends a line to Kanji.doc. Buttons 2 and 6 set the
' ConsecutiveKanji and ConsecutiveKana flags.
Imports System.IO

Public Class KanjiPronunciation

    ''' <summary>
    ''' Per-character record used by FindPronunciation. For the reading, Hiragana and Katakana hold
    ''' both forms from the matched Kana row, and IsKana, IsKanji, Kanji and Taken record how the
    ''' alignment classified the position; for the spelling, only Character and IsKanaCharacter are
    ''' filled.
    ''' </summary>
    Private Structure Section
        Dim Character As String
        Dim Hiragana As String
        Dim Katakana As String
        Dim IsKanaCharacter As Boolean
        Dim IsKanji As Boolean
        Dim IsKana As Boolean
        Dim Taken As Boolean
        Dim Kanji As String
    End Structure

    ''' <summary>
    ''' Every kana test in this class filters this table by its Hiragana or Katakana column, so a
    ''' character counts as kana only if it appears in one of them.
    ''' </summary>
    Private dtKana As DataTable
    ''' <summary>
    ''' Only the ID column is loaded; FindKanji matches single characters against it.
    ''' </summary>
    Private dtKanji As DataTable
    ''' <summary>
    ''' The label maps key form labels by 1-based position so the loops in FindPronunciation can
    ''' address them by index.
    ''' </summary>
    Private htKana As New Hashtable
    Private htKanji As New Hashtable
    Private htStatus As New Hashtable
    Private htResults As New Hashtable
    ''' <summary>
    ''' Holds Button1's result set; Buttons 2, 3 and 6 declare their own local table of the same
    ''' name.
    ''' </summary>
    Private dt As DataTable
    Private intEntry As Integer


    Private Sub KanjiPronunciation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both tables are read once when the form loads and reused for every lookup, so edits to
        ' Kana or Kanji made while the form is open aren't seen.
        dtKana = modDB.GetDataTable("Select * From Kana", False, True, True, True, True, True, True, True, True, True, True)
        dtKanji = modDB.GetDataTable("Select ID From Kanji", False, True, True, True, True, True, True, True, True, True, True)

        'populate dictionaries
        htKana.Add(1, lblKana1)
        htKana.Add(2, lblKana2)
        htKana.Add(3, lblKana3)
        htKana.Add(4, lblKana4)
        htKana.Add(5, lblKana5)
        htKana.Add(6, lblKana6)
        htKana.Add(7, lblKana7)
        htKana.Add(8, lblKana8)
        htKana.Add(9, lblKana9)
        htKana.Add(10, lblKana10)
        htKana.Add(11, lblKana11)
        htKana.Add(12, lblKana12)
        htKana.Add(13, lblKana13)
        htKana.Add(14, lblKana14)
        htKana.Add(15, lblKana15)

        htKanji.Add(1, lblKanji1)
        htKanji.Add(2, lblKanji2)
        htKanji.Add(3, lblKanji3)
        htKanji.Add(4, lblKanji4)
        htKanji.Add(5, lblKanji5)
        htKanji.Add(6, lblKanji6)
        htKanji.Add(7, lblKanji7)
        htKanji.Add(8, lblKanji8)
        htKanji.Add(9, lblKanji9)
        htKanji.Add(10, lblKanji10)
        htKanji.Add(11, lblKanji11)
        htKanji.Add(12, lblKanji12)
        htKanji.Add(13, lblKanji13)
        htKanji.Add(14, lblKanji14)
        htKanji.Add(15, lblKanji15)

        htStatus.Add(1, lblStatus1)
        htStatus.Add(2, lblStatus2)
        htStatus.Add(3, lblStatus3)
        htStatus.Add(4, lblStatus4)
        htStatus.Add(5, lblStatus5)
        htStatus.Add(6, lblStatus6)
        htStatus.Add(7, lblStatus7)
        htStatus.Add(8, lblStatus8)
        htStatus.Add(9, lblStatus9)
        htStatus.Add(10, lblStatus10)
        htStatus.Add(11, lblStatus11)
        htStatus.Add(12, lblStatus12)
        htStatus.Add(13, lblStatus13)
        htStatus.Add(14, lblStatus14)
        htStatus.Add(15, lblStatus15)

        ' Result labels are indexed by intResults in FindPronunciation, which checks against
        ' htResults.Count before writing.
        htResults.Add(1, lblResult1)
        htResults.Add(2, lblResult2)
        htResults.Add(3, lblResult3)
        htResults.Add(4, lblResult4)
        htResults.Add(5, lblResult5)


    End Sub

    ''' <summary>
    ''' Returns True as soon as any single character of the spelling is an ID in the cached Kanji
    ''' table; otherwise it ends without a Return and yields the Boolean default False, which is
    ''' also the result after a caught exception's message box. A single quote in the input makes
    ''' the Select filter text throw, which lands in the Catch.
    ''' </summary>
    Private Function FindKanji(ByVal strKanji As String) As Boolean

        Try

            For intCounter As Integer = 1 To strKanji.Length
                Dim strKanjiCharacter As String = Mid(strKanji, intCounter, 1)
                Dim drows As DataRow() = dtKanji.Select("ID = '" & strKanjiCharacter & "'")

                If drows.Length > 0 Then
                    Return True
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Detects two adjacent characters that are not in the Kana table. bolFirst is True at the
    ''' start and after each kana; a non-kana character finding it already False means the previous
    ''' character was non-kana too. Example: for 漢字 the first character sets bolFirst to False and
    ''' the second returns True, while 漢か字 resets on か and returns False.
    ''' </summary>
    Private Function FindConsecutive(ByVal strKanji As String) As Boolean

        Try
            Dim bolFirst As Boolean = True
            For intCounter As Integer = 1 To strKanji.Length
                Dim strKanjiCharacter As String = Mid(strKanji, intCounter, 1)
                Dim drows As DataRow() = dtKana.Select("Hiragana = '" & strKanjiCharacter & "' Or Katakana = '" & strKanjiCharacter & "'")

                If drows.Length > 0 Then
                    bolFirst = True
                Else
                    If bolFirst = False Then
                        Return True
                    Else
                        bolFirst = False
                    End If
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True when a kana matches the same Kana row as the character before it. strLast is
    ''' kept in hiragana form and compared with both forms of the current row, so さサ counts as well
    ''' as ささ: the first pass stores さ, the second finds row さ/サ and returns True. A non-kana
    ''' character is stored as itself, which equals no row's forms, so it just breaks the run.
    ''' </summary>
    Private Function FindConsecutiveKana(ByVal strKana As String) As Boolean

        Try
            'loop through the string and try to find consecutive kana
            Dim strLast As String = String.Empty
            For intCounter As Integer = 1 To strKana.Length
                Dim strKanaCharacter As String = Mid(strKana, intCounter, 1)
                Dim drows As DataRow() = dtKana.Select("Hiragana = '" & strKanaCharacter & "' Or Katakana = '" & strKanaCharacter & "'")


                If drows.Length > 0 Then

                    If strLast = drows(0)("Hiragana") Or _
                       strLast = drows(0)("Katakana") Then
                        Return True
                    End If
                    strLast = CStr(drows(0)("Hiragana"))


                Else
                    strLast = strKanaCharacter
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Splits one entry's kana reading across the characters of its kanji spelling in passes: look
    ''' up every character, align spelling characters to reading positions, reject the entry if an
    ''' unmatched kana follows a matched one, then group reading positions by owning kanji and store
    ''' each group as a pronunciation.
    ''' </summary>
    Private Sub FindPronunciation(ByVal lngEntryID As Long, ByVal strKana As String, ByVal strKanji As String)

        Dim strSQL As String
        Dim drows As DataRow()
        Dim intResults As Integer
        ' Sized Length + 1 so positions can be indexed from 1 like Mid; slot 0 is only touched
        ' when the backfill loops mark it Taken.
        Dim udtKanaSection(strKana.Length) As Section
        Dim udtKanjiSection2(strKanji.Length) As Section

        Dim strKanjiCharacter As String
        Dim bolKanaValid As Boolean

        Dim bolError As Boolean

        ' Opened in append mode before the Try, so a failure to open isn't caught here; once open,
        ' the Finally closes it on every path, including the early Exit Sub for errored entries.
        Dim writer As New StreamWriter(Application.StartupPath & "\Kanji.doc", True)
        Try
            ' Each entry starts a log line with its ID and both strings; found pronunciations are
            ' appended to the same line, and the newline comes at the end or on rejection.
            writer.Write(lngEntryID.ToString & ": " & strKanji & "(" & strKana & ")  ")

            ' With CheckBox1 on, the labels are cleared and refilled per entry and the UI is
            ' pumped so each step is visible; with it off, only the data work and log happen.
            If CheckBox1.Checked = True Then
                For intCounter As Integer = 1 To 15
                    htKana(intCounter).text = String.Empty
                    htKanji(intCounter).text = String.Empty
                    htStatus(intCounter).text = String.Empty
                Next

                For intCounter As Integer = 1 To 5
                    htResults(intCounter).text = String.Empty
                Next
            End If

            ' Both script forms are kept so the alignment can match a spelling character written
            ' in either hiragana or katakana. A character missing from Kana keeps Nothing in both
            ' forms and IsKanaCharacter False.
            For intCounterKana As Integer = 1 To strKana.Length Step 1
                udtKanaSection(intCounterKana).Character = Mid(strKana, intCounterKana, 1)
                drows = dtKana.Select("Hiragana = '" & udtKanaSection(intCounterKana).Character & "' Or Katakana = '" & udtKanaSection(intCounterKana).Character & "'")

                If drows.Length > 0 Then
                    udtKanaSection(intCounterKana).Hiragana = CStr(drows(0)("Hiragana"))
                    udtKanaSection(intCounterKana).Katakana = CStr(drows(0)("Katakana"))

                    udtKanaSection(intCounterKana).IsKanaCharacter = True
                End If

                ' The debug view has 15 positions and 5 results; a longer entry shows only those.
                If CheckBox1.Checked = True AndAlso intCounterKana <= htKana.Count Then
                    htKana(intCounterKana).text = udtKanaSection(intCounterKana).Character
                End If

            Next


            ' Only IsKanaCharacter is needed for the spelling; it decides whether a spelling
            ' character must match a reading position or may claim one as a kanji.
            For intCounterKanji As Integer = 1 To strKanji.Length Step 1
                udtKanjiSection2(intCounterKanji).Character = Mid(strKanji, intCounterKanji, 1)
                drows = dtKana.Select("Hiragana = '" & udtKanjiSection2(intCounterKanji).Character & "' Or Katakana = '" & udtKanjiSection2(intCounterKanji).Character & "'")

                If drows.Length > 0 Then
                    udtKanjiSection2(intCounterKanji).IsKanaCharacter = True
                End If

            Next

            If CheckBox1.Checked = True Then
                For intCounter As Integer = 1 To Math.Min(strKanji.Length, htKanji.Count)

                    htKanji(intCounter).text = Mid(strKanji, intCounter, 1)

                Next
            End If

            If CheckBox1.Checked = True Then
                Application.DoEvents()
            End If

            ' Alignment: for spelling position i the scan starts at reading position i and passes
            ' over positions already Taken.
            For intCounterKanji As Integer = 1 To strKanji.Length Step 1
                strKanjiCharacter = Mid(strKanji, intCounterKanji, 1)

                ' When the spelling character is kana but doesn't match this position, neither
                ' branch below fires and the scan moves on, searching forward for its match.
                For intCounterKana As Integer = intCounterKanji To strKana.Length Step 1
                    If udtKanaSection(intCounterKana).Taken = False Then
                        Debug.WriteLine(String.Empty)
                        Debug.WriteLine("Kanji character: " & strKanjiCharacter & " kana character: " & udtKanaSection(intCounterKana).Hiragana)

                        ' A match in either script, or on the literal character, marks the
                        ' position as plain kana. Example: spelling 食べる with reading たべる: 食 is not
                        ' kana, so position 1 (た) becomes IsKanji with Kanji 食; べ and る then match
                        ' positions 2 and 3.
                        If strKanjiCharacter = udtKanaSection(intCounterKana).Hiragana Or _
                           strKanjiCharacter = udtKanaSection(intCounterKana).Katakana Or _
                        strKanjiCharacter = udtKanaSection(intCounterKana).Character Then
                            udtKanaSection(intCounterKana).IsKana = True
                            udtKanaSection(intCounterKana).IsKanji = False
                            udtKanaSection(intCounterKana).Taken = True
                            ' Claiming a position also marks every earlier one Taken, so kana
                            ' skipped while searching for a match are never offered to later
                            ' spelling characters; they stay neither IsKana nor IsKanji.
                            For counter As Integer = intCounterKana - 1 To 0 Step -1
                                udtKanaSection(counter).Taken = True
                            Next
                            udtKanaSection(intCounterKana).Kanji = String.Empty

                            If CheckBox1.Checked = True AndAlso intCounterKana <= htStatus.Count Then
                                htStatus(intCounterKana).text = "ka"
                                Debug.WriteLine("Kana character: " & udtKanaSection(intCounterKana).Character)
                                Debug.WriteLine("IsKanji: " & udtKanaSection(intCounterKana).IsKanji)
                                Debug.WriteLine("IsKana: " & udtKanaSection(intCounterKana).IsKana)
                                Debug.WriteLine("Kanji: " & udtKanaSection(intCounterKana).Kanji)
                                Debug.WriteLine("Taken: " & udtKanaSection(intCounterKana).Taken)
                                Application.DoEvents()
                            End If
                            Exit For
                        ElseIf udtKanjiSection2(intCounterKanji).IsKanaCharacter = False Then


                            udtKanaSection(intCounterKana).IsKanji = True
                            udtKanaSection(intCounterKana).IsKana = False
                            udtKanaSection(intCounterKana).Kanji = strKanjiCharacter
                            udtKanaSection(intCounterKana).Taken = True

                            'this is a kanji character, so set all previous kana to taken
                            For counter As Integer = intCounterKana - 1 To 0 Step -1
                                udtKanaSection(counter).Taken = True
                            Next

                            If CheckBox1.Checked = True AndAlso intCounterKana <= htStatus.Count Then
                                htStatus(intCounterKana).text = "kj"
                                Debug.WriteLine(udtKanaSection(intCounterKana).Character)
                                Debug.WriteLine("IsKanji: " & udtKanaSection(intCounterKana).IsKanji)
                                Debug.WriteLine("IsKana: " & udtKanaSection(intCounterKana).IsKana)
                                Debug.WriteLine("Kanji: " & udtKanaSection(intCounterKana).Kanji)
                                Debug.WriteLine("Taken: " & udtKanaSection(intCounterKana).Taken)
                                Application.DoEvents()
                            End If
                            Exit For

                        ElseIf udtKanjiSection2(intCounterKanji).IsKanaCharacter = False Then

                            Exit For
                        End If
                    End If
                Next


            Next

            Application.DoEvents()

            ' Validation: a skipped position is accepted after a kanji position or before any
            ' matched kana, but one following a matched kana belongs to no kanji, so the entry is
            ' flagged Errored and abandoned. bolKanaValid goes True at an IsKana position and only
            ' a later IsKanji position resets it.
            For intCounterKana As Integer = 1 To strKana.Length
                If udtKanaSection(intCounterKana).IsKana = True Then
                    bolKanaValid = True
                ElseIf udtKanaSection(intCounterKana).IsKanji = True Then
                    bolKanaValid = False
                Else
                    If bolKanaValid = True Then
                        bolError = True

                        ' A failed Errored update only reaches the debug output; the entry is
                        ' still abandoned.
                        Try
                            strSQL = "Update Entries Set Errored = True Where EntryID = " & CStr(lngEntryID)
                            ExecuteQuery(strSQL)
                        Catch ex As Exception
                            Debug.WriteLine(strSQL)
                        End Try

                        writer.Write(ControlChars.NewLine)
                        Exit Sub
                    End If
                End If

            Next

            ' Grouping: from here strKanji holds the reading being built and strKanjiPrevious the
            ' kanji that reading belongs to.
            intResults = 1
            strKanji = String.Empty
            Dim strKanjiPrevious As String = String.Empty

            ' A group ends at a kana position or where the position's Kanji differs from the
            ' current one. A skipped position has Kanji Nothing, which VB compares as an empty
            ' string, so it also ends a running kanji group.
            For intCounterKana As Integer = 1 To strKana.Length
                If udtKanaSection(intCounterKana).IsKana = True Or _
                    (udtKanaSection(intCounterKana).Kanji <> strKanjiPrevious And strKanjiPrevious <> String.Empty) Then
                    If strKanji <> String.Empty And strKanjiPrevious <> String.Empty Then
                        If CheckBox1.Checked = True AndAlso intResults <= htResults.Count Then
                            htResults(intResults).text = strKanjiPrevious & ": " & strKanji
                        End If
                        ' Quotes are doubled for the SQL literals and the numeric EntryID is
                        ' concatenated directly. An insert failure only reaches the debug output,
                        ' while a failure of the unwrapped Processed update goes to the outer
                        ' Catch.
                        strSQL = "Insert Into KanjiPronunciation (EntryID, KanjiID, Pronunciation) " & _
                                "Values (" & CStr(lngEntryID) & ", '" & Replace(strKanjiPrevious, "'", "''") & "', '" & _
                                Replace(strKanji, "'", "''") & "')"
                        writer.Write("  " & strKanjiPrevious & ": " & strKanji)

                        Debug.WriteLine(strSQL)
                        Try
                            ExecuteQuery(strSQL)
                        Catch ex As Exception
                            Debug.WriteLine(strSQL)
                        End Try

                        strSQL = "Update Entries Set Processed = True Where EntryID = " & CStr(lngEntryID)
                        ExecuteQuery(strSQL)

                        intResults = intResults + 1

                        ' A kana position carries an empty Kanji, which clears both the current
                        ' kanji and the reading; a position owned by a different kanji starts a
                        ' new group with its own character as the first reading kana.
                        If udtKanaSection(intCounterKana).Kanji <> strKanji Then
                            strKanjiPrevious = udtKanaSection(intCounterKana).Kanji
                            If strKanjiPrevious = String.Empty Then
                                strKanji = String.Empty
                            Else
                                strKanji = udtKanaSection(intCounterKana).Character
                            End If
                        End If

                    End If
                ElseIf udtKanaSection(intCounterKana).IsKanji = True Or udtKanaSection(intCounterKana).IsKana = False Then
                    If udtKanaSection(intCounterKana).IsKanji = True And strKanjiPrevious = String.Empty Then
                        strKanjiPrevious = udtKanaSection(intCounterKana).Kanji
                    End If
                    strKanji = strKanji & udtKanaSection(intCounterKana).Character

                End If
            Next
            ' The last group has no following position to end it, so it is flushed here the same
            ' way.
            If strKanji <> String.Empty And strKanjiPrevious <> String.Empty Then
                If CheckBox1.Checked = True AndAlso intResults <= htResults.Count Then
                    htResults(intResults).text = strKanjiPrevious & ": " & strKanji
                End If

                strSQL = "Insert Into KanjiPronunciation (EntryID, KanjiID, Pronunciation) " & _
                        "Values (" & CStr(lngEntryID) & ", '" & Replace(strKanjiPrevious, "'", "''") & "', '" & _
                        Replace(strKanji, "'", "''") & "')"
                writer.Write("  " & strKanjiPrevious & ": " & strKanji)
                Debug.WriteLine(strSQL)
                Try
                    ExecuteQuery(strSQL)
                Catch ex As Exception
                    Debug.WriteLine(strSQL)
                End Try

                strSQL = "Update Entries Set Processed = True Where EntryID = " & CStr(lngEntryID)
                ExecuteQuery(strSQL)

            End If
            writer.Write(ControlChars.NewLine)
            Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            writer.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Flags each entry whose spelling has two adjacent non-kana characters; lblKana1 is
    ''' overwritten with the row counter as progress.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim bolResult As Boolean
        Dim strSQL As String

        strSQL = "Select EntryID, Kana, Kanji From Entries Order By EntryID"
        Dim dt As DataTable = GetDataTable(strSQL, False, True, True, True, True, True, True, True, True, True, True)

        For intCounter As Integer = 0 To dt.Rows.Count - 1
            lblKana1.Text = CStr(intCounter)
            Application.DoEvents()

            bolResult = FindConsecutive(CStr(dt.Rows(intCounter)("Kanji")))
            If bolResult = True Then
                strSQL = "Update Entries Set ConsecutiveKanji = True Where EntryID = " & dt.Rows(intCounter)("EntryID")

                ExecuteQuery(strSQL)
            End If
        Next
        MsgBox("done")
    End Sub

    ''' <summary>
    ''' Sets ContainsKanji for each entry with at least one character from the Kanji table; Button1
    ''' selects only entries carrying this flag.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim bolResult As Boolean
        Dim strSQL As String

        strSQL = "Select EntryID, Kana, Kanji From Entries Order By EntryID"
        Dim dt As DataTable = GetDataTable(strSQL, False, True, True, True, True, True, True, True, True, True, True)

        For intCounter As Integer = 0 To dt.Rows.Count - 1


            bolResult = FindKanji(CStr(dt.Rows(intCounter)("Kanji")))
            If bolResult = True Then
                strSQL = "Update Entries Set ContainsKanji = True Where EntryID = " & dt.Rows(intCounter)("EntryID")

                ExecuteQuery(strSQL)
            End If
        Next
        MsgBox("done")
    End Sub

    ''' <summary>
    ''' Selects entries whose reading length equals the number in txtLength, whose spelling is the
    ''' same length and whose ContainsKanji flag is set. Val yields 0 for non-numeric text, which
    ''' selects only empty readings. Example: typing 3 picks 食べる/たべる but not 日本/にほん, whose lengths
    ''' differ.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim strSQL As String = "SELECT Entries.EntryID, Entries.Romaji, Entries.Kana, Entries.Kanji, Len([Kana]) AS KanaLength, Len([Kanji]) AS KanjiLength " & _
            "FROM Entries WHERE (((Len([Kana]))=" & Val(txtLength.Text) & ") AND ((Len([Kanji]))=Len([Kana])) AND ((Entries.ContainsKanji)=True));"

        dt = GetDataTable(strSQL, False, True, True, True, True, True, True, True, True, True, True)
        ' Label1 counts processed rows from 0 next to this total.
        Label2.Text = "of " & dt.Rows.Count.ToString

        For intCounter As Integer = 0 To dt.Rows.Count - 1
            Label1.Text = CStr(intCounter)
            Application.DoEvents()
            FindPronunciation(CLng(dt.Rows(intCounter).Item("EntryID")), _
                              CStr(dt.Rows(intCounter).Item("Kana")), _
                              CStr(dt.Rows(intCounter).Item("Kanji")))
        Next

        MsgBox("done")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

    End Sub

    ''' <summary>
    ''' Flags each entry whose reading has two adjacent characters from the same Kana row; progress
    ''' goes to Label1.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim bolResult As Boolean
        Dim strSQL As String

        strSQL = "Select EntryID, Kana From Entries Order By EntryID"
        Dim dt As DataTable = GetDataTable(strSQL, False, True, True, True, True, True, True, True, True, True, True)

        For intCounter As Integer = 0 To dt.Rows.Count - 1
            Label1.Text = CStr(intCounter)
            Application.DoEvents()

            bolResult = FindConsecutiveKana(CStr(dt.Rows(intCounter)("Kana")))
            If bolResult = True Then
                strSQL = "Update Entries Set ConsecutiveKana = True Where EntryID = " & dt.Rows(intCounter)("EntryID")

                ExecuteQuery(strSQL)
            End If
        Next
        MsgBox("done")
    End Sub
End Class

''' <summary>
''' Exercises dictionary lookup, list creation, vocabulary-list editing against files in the Lists
''' folder beside the application, verb and adjective tables, the kanji pronunciation tool, and the
''' version check against a local update server. Rows flattens a grid's DataTable into sorted
''' strings, so results compare regardless of row order. AnswerInput sets OnDialog and must be
''' called before the button that raises the dialog. Messages gather in Boxes across a test and are
''' compared at its end. Rows added with ExecuteQuery are deleted once the screen has read them.
''' </summary>
Public Class DictionaryTests
    Private Function Rows(ByVal dt As DataTable) As String()
        ' Joins Romaji, Kana, Kanji and Meaning with spaces. A row with empty Romaji and Kana
        ' starts with two spaces, as in "  日 day, sun".
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Romaji") & " " & r("Kana") & " " & r("Kanji") & " " & r("Meaning"))).OrderBy(Function(s) s).ToArray
    End Function

    ''' <summary>
    ''' Answers the next window, an input box, with strText.
    ''' </summary>
    Private Sub AnswerInput(ByVal strText As String)
        OnDialog = Sub(f)
                       Dim ctls As New Stack(Of Control)({f})
                       Do While ctls.Count > 0
                           Dim ctl As Control = ctls.Pop
                           ' Every text box found in the window gets strText, then OK is pressed.
                           If TypeOf ctl Is TextBox Then ctl.Text = strText
                           For Each ctlChild As Control In ctl.Controls
                               ctls.Push(ctlChild)
                           Next
                       Loop
                       PressButton(f, "OK")
                   End Sub
    End Sub

    <Fact>
    Public Sub DictionaryLookupCombinesItsFieldsAndAddsTheKanjiOfAMeaning()
        Using frm As frmMain = OpenMain()
            Dim frmFind As frmLookup = Click(frm, "Dictionary Lookup")
            frmFind.txtRomaji.Text = "hi"
            ' Enter on the form searches. 日 appears once per meaning, giving day and sun as
            ' separate rows.
            TypeKey(frmFind, ChrW(13))
            Assert.Equal({"hi ひ 日 day", "hi ひ 日 sun", "hi ひ 火 fire"}, Rows(frmFind.grdEntries.DataSource))
            ' With romaji still "hi", the meaning "Sun" narrows the result to the sun row, so
            ' fields combine and the case of "Sun" does not matter.
            frmFind.txtMeaning.Text = "Sun"
            PressButton(frmFind, "Search")
            Assert.Equal({"hi ひ 日 sun"}, Rows(frmFind.grdEntries.DataSource))

            PressButton(frmFind, "Clear")
            Assert.Null(frmFind.grdEntries.DataSource)
            Assert.Equal(String.Empty, frmFind.txtRomaji.Text)
            frmFind.txtMeaning.Text = "day"
            ' Meaning option 2 adds kanji rows, whose romaji and kana are empty and whose meanings
            ' are joined by ", ". 曉 matches "day" through "daybreak".
            frmFind.cboMeaning.SelectedIndex = 2
            PressButton(frmFind, "Search")
            Assert.Equal({"  日 day, sun", "  曉 dawn, daybreak, clear", "hi ひ 日 day"}, Rows(frmFind.grdEntries.DataSource))

            PressButton(frmFind, "Clear")
            frmFind.cboKanji.Text = "日"
            ' Kanji option 1 with 日 returns the kanji row plus the entries that contain it, 日本
            ' included.
            frmFind.cboKanjiFind.SelectedIndex = 1
            PressButton(frmFind, "Search")
            Assert.Equal({"  日 day, sun", "hi ひ 日 day", "hi ひ 日 sun", "nihon にほん 日本 Japan"}, Rows(frmFind.grdEntries.DataSource))

            PressButton(frmFind, "Clear")
            frmFind.txtKana.Text = "かわ"
            frmFind.cboKanji.Text = "川"
            ' Kanji option 3 together with the kana かわ leaves only 川.
            frmFind.cboKanjiFind.SelectedIndex = 3
            PressButton(frmFind, "Search")
            Assert.Equal({"kawa かわ 川 river"}, Rows(frmFind.grdEntries.DataSource))
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub ListCreationAddsTheTickedEntriesToTheChosenListUpToAThousand()
        Using frm As frmMain = OpenMain()
            Dim frmList As frmLookup2 = Click(frm, "Dictionary Lookup / List Creation")
            PressButton(frmList, "Search")
            ' Searching with no text leaves the grid unbound.
            Assert.Null(frmList.dgvEntries.DataSource)

            frmList.txtLookFor.Text = "やま"
            frmList.cboField.SelectedIndex = 1
            PressButton(frmList, "Search")
            Assert.Equal("kana", frmList.cboField.Text)
            Dim dt As DataTable = frmList.dgvEntries.DataSource
            Assert.Equal({"yama やま 山 mountain"}, Rows(dt))

            ' No list is chosen yet, which yields the first expected box.
            PressButton(frmList, "Add selected to list")
            AnswerInput("Nature")
            ' AnswerInput must come first, since New list asks for the name in a dialog.
            PressButton(frmList, "New list")
            Wait(300)
            Dim strList As String = IO.Path.Combine(Application.StartupPath, "Lists", "Nature")
            ' A new list is an empty file and becomes the chosen list.
            Assert.Equal(String.Empty, IO.File.ReadAllText(strList))
            Assert.Equal("Nature", frmList.cboLists.Text)
            ' Nothing is ticked, which yields the second expected box.
            PressButton(frmList, "Add selected to list")
            dt.Rows(0)("Include") = True
            PressButton(frmList, "Add selected to list")
            ' Adding clears the Include tick of each added row.
            Assert.False(dt.Rows(0)("Include"))

            frmList.txtLookFor.Text = "ha"
            frmList.cboField.SelectedIndex = 0
            frmList.cboMatch.SelectedIndex = 1
            PressButton(frmList, "Search")
            dt = frmList.dgvEntries.DataSource
            Assert.Equal({"hana はな 花 flower", "hanabi はなび 花火 fireworks", "hayai はやい 早い early", "te て 手 hand"}, Rows(dt))
            For Each dr As DataRow In dt.Rows
                dr("Include") = True
            Next
            PressButton(frmList, "Add selected to list")
            ' The file holds one entry number per line: the yama entry plus the four just added.
            ' The lines are sorted, so their file order is not relied on.
            Assert.Equal({"10", "13", "21", "30", "37"}, IO.File.ReadAllLines(strList).OrderBy(Function(s) s))

            ' 998 lines leave room for 2, so adding four is refused with the third box (1000 − 998
            ' = 2), and the file stays at 998 lines.
            IO.File.WriteAllLines(strList, Enumerable.Repeat("10", 998))
            For Each dr As DataRow In dt.Rows
                dr("Include") = True
            Next
            PressButton(frmList, "Add selected to list")
            Assert.Equal(998, IO.File.ReadAllLines(strList).Length)
            Assert.Equal({"Please select a list to append to.", "There are no entries selected.", "There is a 1000 entry limit to lists.  You may add 2 more entries to the current list."}, Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub VocabularyListEditShowsRemovesRenamesAndDeletesAList()
        Dim strFolder As String = IO.Path.Combine(Application.StartupPath, "Lists")
        ' The file is written before the main window opens, so the list screen offers Rivers.
        IO.File.WriteAllLines(IO.Path.Combine(strFolder, "Rivers"), {"10", "11", "22"})
        Using frm As frmMain = OpenMain()
            Dim frmEdit As frmVocabularyListsEdit = Click(frm, "Vocabulary List Edit")
            ' Setting the combo text loads that list's file into the grid.
            frmEdit.cboLists.Text = "Rivers"
            Dim dt As DataTable = frmEdit.dgvEntries.DataSource
            Assert.Equal({"ame あめ 雨 rain", "kawa かわ 川 river", "yama やま 山 mountain"}, Rows(dt))
            Assert.Equal("3 entries", frmEdit.lblCount.Text)

            dt.Rows.Cast(Of DataRow).Single(Function(r) r("Romaji") = "yama")("Include") = True
            PressButton(frmEdit, "Remove selected")
            Assert.Equal({"11", "22"}, IO.File.ReadAllLines(IO.Path.Combine(strFolder, "Rivers")).OrderBy(Function(s) s))
            Assert.Equal("2 entries", frmEdit.lblCount.Text)

            AnswerInput("Water")
            PressButton(frmEdit, "Rename list")
            Wait(300)
            ' Renaming moves the file to the new name and keeps the count.
            Assert.False(IO.File.Exists(IO.Path.Combine(strFolder, "Rivers")))
            Assert.Equal({"11", "22"}, IO.File.ReadAllLines(IO.Path.Combine(strFolder, "Water")).OrderBy(Function(s) s))
            Assert.Equal("Water", frmEdit.cboLists.Text)
            Assert.Equal("2 entries", frmEdit.lblCount.Text)
            ' OK on the unchanged name keeps the list.
            AnswerInput("Water")
            PressButton(frmEdit, "Rename list")
            Wait(300)
            Assert.True(IO.File.Exists(IO.Path.Combine(strFolder, "Water")))
            Assert.Empty(Boxes)

            ' Answering No keeps the file; Yes deletes it and drops the name from the combo.
            OnDialog = Sub(f) PressButton(f, "No")
            PressButton(frmEdit, "Delete list")
            Wait(300)
            Assert.True(IO.File.Exists(IO.Path.Combine(strFolder, "Water")))
            OnDialog = Sub(f) PressButton(f, "Yes")
            PressButton(frmEdit, "Delete list")
            Wait(300)
            Assert.False(IO.File.Exists(IO.Path.Combine(strFolder, "Water")))
            Assert.DoesNotContain("Water", frmEdit.cboLists.Items.Cast(Of String))
            Assert.Empty(Boxes)
        End Using
    End Sub
End Class

Public Class ConjugationTests
    <Theory>
    <InlineData("Verb conjugation: Ichidan", "iru, kiru, miru, miru, okiru", "miru", "見ない 見ます 見よう", "minai mimasu miyou")>
    <InlineData("Verb conjugation: Shimo", "akeru, deru, deru, neru, taberu", "taberu", "食べない 食べます 食べよう", "tabenai tabemasu tabeyou")>
    <InlineData("Verb conjugation: Suru", "suru", "suru", "しない します しよう", "shinai shimasu shiyou")>
    <InlineData("Verb conjugation: Kuru", "kuru", "kuru", "来ない 来ます 来よう", "konai kimasu koyou")>
    Public Sub VerbTablesConjugateTheChosenVerbInKanjiOrRomaji(ByVal strMenu As String, ByVal strVerbs As String, ByVal strVerb As String, ByVal strKanji As String, ByVal strRomaji As String)
        Using frm As frmMain = OpenMain()
            ' The same form type serves all four menu entries.
            Dim frmVerbs As frmIchidanVerbsSimple = Click(frm, strMenu)
            Assert.Equal(strVerbs, String.Join(", ", frmVerbs.lstVerbs.Items.Cast(Of DataRowView).Select(Function(r) r("Romaji"))))
            ' Splits and trims the expected list and takes the first match. For "iru, kiru, miru,
            ' miru, okiru", IndexOf("miru") is 2.
            frmVerbs.lstVerbs.SelectedIndex = strVerbs.Split(","c).Select(Function(s) s.Trim).ToList.IndexOf(strVerb)
            Assert.Equal(strKanji, String.Join(" ", {frmVerbs.txtNegative.Text, frmVerbs.txtConjunctive.Text, frmVerbs.txtVolitional.Text}))
            ' Romaji mode rewrites the three forms in romaji, and the dictionary box shows the
            ' romaji verb.
            frmVerbs.optRomaji.Checked = True
            Assert.Equal(strRomaji, String.Join(" ", {frmVerbs.txtNegative.Text, frmVerbs.txtConjunctive.Text, frmVerbs.txtVolitional.Text}))
            Assert.Equal(strVerb, frmVerbs.txtDictionary.Text)
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub AdjectiveTableConjugatesTheChosenAdjective()
        Using frm As frmMain = OpenMain()
            Dim frmAdjectives As frmAdjectivesSimple = Click(frm, "Adjective conjugation")
            frmAdjectives.lstAdjectives.SelectedIndex = frmAdjectives.lstAdjectives.FindStringExact("ookii")
            Assert.Equal("大きくない 大きかった", frmAdjectives.txtNegative.Text & " " & frmAdjectives.txtPast.Text)
            frmAdjectives.optRomaji.Checked = True
            Assert.Equal("ookikunai ookikatta", frmAdjectives.txtNegative.Text & " " & frmAdjectives.txtPast.Text)

            ' An adjective with no kanji is conjugated from its kana.
            ExecuteQuery("Insert Into Entries (EntryID, Romaji, Kana, Kanji, GradeIndex) Values (900, 'yasui', 'やすい', '', -1)")
            ExecuteQuery("Insert Into EntriesMeanings (EntryID, MeaningID) Values (900, 1)")
            ExecuteQuery("Insert Into EntryTypes (EntryID, TypeID) Values (900, 4)")
            ' The screen is reopened so its list includes the new row. The rows are deleted once
            ' it is selected, after which its forms are read.
            frmAdjectives = Click(frm, "Adjective conjugation")
            frmAdjectives.lstAdjectives.SelectedIndex = frmAdjectives.lstAdjectives.FindStringExact("yasui")
            ExecuteQuery("Delete From Entries Where EntryID = 900")
            ExecuteQuery("Delete From EntriesMeanings Where EntryID = 900")
            ExecuteQuery("Delete From EntryTypes Where EntryID = 900")
            Assert.Equal("やすくない やすかった", frmAdjectives.txtNegative.Text & " " & frmAdjectives.txtPast.Text)
            Assert.Empty(Boxes)
        End Using
    End Sub
End Class

Public Class ToolTests
    <Fact>
    Public Sub PronunciationToolFlagsEntriesAndSplitsReadingsAcrossTheirKanji()
        Using frm As frmMain = OpenMain()
            Dim frmTool As KanjiPronunciation = Click(frm, "Kanji pronunciation tool")
            ' Clears every flag first, so the count below comes from FindKanji alone.
            ExecuteQuery("Update Entries Set ContainsKanji = False")
            PressButton(frmTool, "FindKanji")
            ' Only characters of the Kanji table count: 着る, 寝る and the like stay unflagged.
            Assert.Equal(33, GetValue("Select Count(*) From Entries Where ContainsKanji = True"))
            Assert.Equal(0, GetValue("Select Count(*) From Entries Where ContainsKanji = True And Kanji = '着る'"))
            ' Consecutive Kanji flags these seven entries, compared in sorted order.
            PressButton(frmTool, "Consecutive Kanji")
            Assert.Equal("先生 勉強する 学校 散歩する 日本 東京 花火", GetValueString("Select group_concat(Kanji, ' ') From (Select Kanji From Entries Where ConsecutiveKanji = True Order By Kanji)"))
            PressButton(frmTool, "Consecutive Kana")
            Assert.Equal("おおきい", GetValueString("Select group_concat(Kana, ' ') From Entries Where ConsecutiveKana = True"))

            frmTool.txtLength.Text = "1"
            frmTool.CheckBox1.Checked = True
            ' Length 1 handles five entries, each split into kanji and reading rows. Each is
            ' written to Kanji.doc as "EntryID: Kanji(Kana)    Kanji: reading", for example "13:
            ' 手(て)    手: て".
            PressButton(frmTool, "v")
            Assert.Equal("of 5", frmTool.Label2.Text)
            Assert.Equal("日: ひ", frmTool.lblResult1.Text)
            Assert.Equal("手て 日ひ 木き 火ひ 目め", GetValueString("Select group_concat(KanjiID || Pronunciation, ' ') From (Select * From KanjiPronunciation Order By KanjiID)"))
            Assert.Equal(5, GetValue("Select Count(*) From Entries Where Processed = True"))
            Assert.Contains("13: 手(て)    手: て", IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "Kanji.doc")))

            ' Six readings, then sixteen characters: the debug view shows what it has room for.
            ExecuteQuery("Insert Into Entries (EntryID, Romaji, Kana, Kanji, ContainsKanji) Values (901, 'x', 'いにさしごろ', '一二三四五六', True)")
            ExecuteQuery("Insert Into Entries (EntryID, Romaji, Kana, Kanji, ContainsKanji) Values (902, 'y', 'いにさしごろなはくじひせえにげか', '一二三四五六七八九十百千円日月火', True)")
            ' Runs the tool for the six-character entry, then for the sixteen-character entry.
            For Each strLength As String In {"6", "16"}
                frmTool.txtLength.Text = strLength
                PressButton(frmTool, "v")
            Next
            ExecuteQuery("Delete From Entries Where EntryID > 900")
            Assert.Equal("五: ご", frmTool.lblResult5.Text)
            ' All 6 and all 16 readings are stored, as in 一い, 二に, 三さ, 四し, 五ご, 六ろ for entry 901.
            Assert.Equal({6, 16}, {GetValue("Select Count(*) From KanjiPronunciation Where EntryID = 901"), GetValue("Select Count(*) From KanjiPronunciation Where EntryID = 902")})
            Assert.Contains("902: 一二三四五六七八九十百千円日月火(いにさしごろなはくじひせえにげか)    一: い", IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "Kanji.doc")))
            ' One "done" box for each press of FindKanji, Consecutive Kanji and Consecutive Kana,
            ' and for the three runs of v.
            Assert.Equal({"done", "done", "done", "done", "done", "done"}, Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub VersionCheckComparesTheServersVersionAndChecksItsLinks()
        ' A unique temporary folder per run, with files/Version.txt holding "9.9.9".
        Dim strFolder As String = IO.Path.Combine(IO.Path.GetTempPath, "updates" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(strFolder, "files"))
        IO.File.WriteAllText(IO.Path.Combine(strFolder, "files", "Version.txt"), "9.9.9")
        Dim listener As Net.Sockets.TcpListener = UpdateServer.UpdateServer.Start(18080, strFolder)
        ' Points the default web proxy at the local server, so the check's requests reach it.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:18080")
        Try
            Using frm As frmMain = OpenMain()
                Dim frmCheck As frmVersionCheck = Click(frm, "Version Check")
                Wait(1500)
                Assert.Equal("Version 9.9.9 is available for download.", frmCheck.lblResult.Text)
                Assert.True(frmCheck.lnkLog.Visible)
                Dim mthLinkClicked As Reflection.MethodInfo = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                ' OnLinkClicked is protected, so it is invoked by reflection. The expected outcome
                ' is the "Request has failed." box.
                mthLinkClicked.Invoke(frmCheck.lnkLog, {New LinkLabelLinkClickedEventArgs(frmCheck.lnkLog.Links(0))})
                Wait(300)
                Assert.Equal({"Request has failed."}, Boxes)
                frmCheck.Close()

                ' A second and a third check in the same run answer too.
                IO.File.WriteAllText(IO.Path.Combine(strFolder, "files", "Version.txt"), strVersion & vbCrLf)
                ' Two more checks show the server answers repeated requests within one run.
                For intCheck As Integer = 2 To 3
                    frmCheck = Click(frm, "Version Check")
                    Wait(1500)
                    Assert.Equal("You have the most current version.", frmCheck.lblResult.Text)
                    frmCheck.Close()
                Next

                ' Nothing listens on 18081, so the check adds the connection error to the earlier
                ' box.
                Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:18081")
                Click(frm, "Version Check")
                Wait(1500)
                Assert.Equal({"Request has failed.", "Error connecting to server.  Please try again later."}, Boxes)
            End Using
        Finally
            ' Stops the server and clears the proxy so other tests make no use of them.
            listener.Stop()
            Net.WebRequest.DefaultWebProxy = Nothing
        End Try
    End Sub
End Class

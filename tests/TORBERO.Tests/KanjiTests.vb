''' <summary>
''' Drives the kanji practice screens reached from the main window's menus and checks what each
''' shows after clicks, keys and list changes. Each test opens the main window in a Using block,
''' gets a child form from Click, acts on it with ClickOn, TypeKey and direct property sets, and
''' uses Wait where the screen reacts on a timer. Some tests add database rows with ExecuteQuery,
''' move the screen so it reads them, and delete them again before asserting, so later tests see the
''' starting data while the assertions rely on what the screen already read. Each test ends by
''' expecting Boxes to be empty.
''' </summary>
Public Class KanjiTests
    ''' <summary>
    ''' Returns the answer labels of a reverse form by passing Numbered the prefix lblKanji and the
    ''' count 12. The tests call it again at each step and filter the result by Text, Enabled and
    ''' BackColor.
    ''' </summary>
    Private Function Choices(ByVal frmReverse As frmKanjiReverse) As List(Of Label)
        Return Numbered(frmReverse, "lblKanji", 12)
    End Function

    <Fact>
    Public Sub KanjiReadingAcceptsAnyReadingOfTheWordAndShowsThemOnTheThirdMiss()
        Using frm As frmMain = OpenMain()
            Dim frmRead As frmKanjiRead = Click(frm, "Kanji Reading")
            Dim lblMeanings() As Label = {frmRead.lblMeaning1, frmRead.lblMeaning2, frmRead.lblMeaning3, frmRead.lblMeaning4, frmRead.lblMeaning5}
            Dim lstShown As New List(Of String)
            ' Thirty forward steps at the starting grade. Each shown word is recorded, and its
            ' first meaning label must carry the "- " bullet.
            For intEntry As Integer = 1 To 30
                lstShown.Add(frmRead.lblKanji.Text)
                Assert.StartsWith("- ", frmRead.lblMeaning1.Text)
                ClickOn(frmRead.lblForward)
            Next
            ' Grade index 0 only: no kana-only word, nothing of a later grade.
            Assert.DoesNotContain("ありがとう", lstShown)
            Assert.DoesNotContain("食べる", lstShown)

            ' The forward loop has no step limit, so it only ends if 日 is in the set for grade
            ' index 1.
            frmRead.ddlGrade.SelectedIndex = 1
            Do Until frmRead.lblKanji.Text = "日"
                ClickOn(frmRead.lblForward)
            Loop
            ' The check does not depend on the order the screen lists meanings in. For example,
            ' {"", "- sun", "- day"} sorts "- day" first because its key (s <> "- day") is False.
            ' Among the rest, ThenBy puts "- sun" before "".
            Assert.Equal({"- day", "- sun", ""}, lblMeanings.Take(3).Select(Function(l) l.Text).OrderBy(Function(s) s <> "- day").ThenBy(Function(s) s <> "- sun"))
            frmRead.txtInput.Text = "ka"
            ' Three wrong answers, each sent with Enter, with just over a second between tries.
            ' Each try must turn the box red.
            For intMiss As Integer = 1 To 3
                TypeKey(frmRead.txtInput, ChrW(13))
                Assert.Equal(Color.Red, frmRead.txtInput.BackColor)
                Wait(1100)
            Next
            ' After the third miss, the first two labels both read "- hi" and the third stays
            ' empty.
            Assert.Equal({"- hi", "- hi", ""}, lblMeanings.Take(3).Select(Function(l) l.Text))
            ' The right reading is then accepted, shown by the YellowGreen box.
            frmRead.txtInput.Text = "hi"
            TypeKey(frmRead.txtInput, ChrW(13))
            Assert.Equal(Color.YellowGreen, frmRead.txtInput.BackColor)

            ' Seven meanings: the five labels show the first five.
            ExecuteQuery("Insert Into EntriesMeanings (EntryID, MeaningID) Select 17, MeaningID From Meanings Where MeaningID <= 5")
            ' Do...Loop Until clicks forward at least once. Since 日 is already on screen, a Do
            ' Until loop would exit at once and never reload 日 with the five added meanings.
            Do
                ClickOn(frmRead.lblForward)
            Loop Until frmRead.lblKanji.Text = "日"
            ' The added rows go before asserting. The labels keep the meanings read while the rows
            ' existed.
            ExecuteQuery("Delete From EntriesMeanings Where EntryID = 17 And MeaningID <= 5")
            Assert.All(lblMeanings, Sub(l) Assert.StartsWith("- ", l.Text))
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub KanjiReverseAdvancesOnTheRightKanjiAndMarksTheThirdMiss()
        Using frm As frmMain = OpenMain()
            Dim frmReverse As frmKanjiReverse = Click(frm, "Kanji Reverse: by Kun")
            ' Gives the form a moment to show its first question before reading it.
            Wait(100)
            ' In Kun mode the first question is 一, with its readings joined by "、", out of a set
            ' of 77.
            Assert.Equal("ひと、ひと.つ", frmReverse.lblMeaning.Text)
            Assert.Equal("77", frmReverse.lblTotal.Text)
            Assert.Equal(12, Choices(frmReverse).Select(Function(l) l.Text).Distinct.Count)
            ' A right answer advances after 450 ms: the counter goes to question 2 and the correct
            ' count to 1.
            ClickOn(Choices(frmReverse).First(Function(l) l.Text = "一"))
            Wait(450)
            Assert.Equal("2", frmReverse.lblCurrent.Text)
            Assert.Equal("1", frmReverse.lblCorrect.Text)

            ' lblMeaning.Tag holds the expected kanji, so the test needs no knowledge of which
            ' kanji is second.
            Dim strAnswer As String = frmReverse.lblMeaning.Tag
            Dim lblWrong As Label = Choices(frmReverse).First(Function(l) l.Text <> strAnswer)
            For intMiss As Integer = 1 To 3
                ClickOn(lblWrong)
                Assert.Equal(Color.Red, lblWrong.BackColor)
                ' There is no pause after the third miss, so the yellow marking of the right kanji
                ' is checked before the screen moves on. Wait(3200) then lets it move on to
                ' question 3.
                If intMiss < 3 Then Wait(850)
            Next
            Assert.Equal(Color.Yellow, Choices(frmReverse).First(Function(l) l.Text = strAnswer).BackColor)
            Wait(3200)
            Assert.Equal("3", frmReverse.lblCurrent.Text)
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub KanjiReverseRetryMarksTheKanjiOnScreen()
        Using frm As frmMain = OpenMain()
            Dim frmReverse As frmKanjiReverse = Click(frm, "Kanji Reverse: by Meaning")
            ' Unticking chk2 to chk10 keeps only the first tenth of the 80-kanji Meaning set,
            ' which is 8 kanji. The loop of eight answers below covers exactly that.
            For intTenth As Integer = 2 To 10
                CType(frmReverse.Controls.Find("chk" & intTenth, True)(0), CheckBox).Checked = False
            Next
            ' Answers the current question. With blnMiss it first clicks an enabled wrong label
            ' and waits 850 ms, then clicks the right label and waits 450 ms.
            Dim actAnswer As Action(Of Boolean) = Sub(blnMiss)
                                                      Dim strAnswer As String = frmReverse.lblMeaning.Tag
                                                      If blnMiss Then ClickOn(Choices(frmReverse).First(Function(l) l.Enabled AndAlso l.Text <> strAnswer)) : Wait(850)
                                                      ClickOn(Choices(frmReverse).First(Function(l) l.Text = strAnswer))
                                                      Wait(450)
                                                  End Sub
            ' The first two kanji are missed and the other six answered at once, so the first
            ' retry holds two kanji.
            For intKanji As Integer = 1 To 8
                actAnswer(intKanji <= 2)
            Next
            Assert.Equal("Restart", frmReverse.lblMeaning.Text)

            ' The first of the two is missed again in the retry, so the next retry asks it alone.
            ClickOn(frmReverse.lblRetry)
            Wait(400)
            ' Records the first question of the retry, which is missed again just below.
            Dim strFirst As String = frmReverse.lblMeaning.Text
            actAnswer(True)
            actAnswer(False)
            Assert.Equal("Restart", frmReverse.lblMeaning.Text)
            ClickOn(frmReverse.lblRetry)
            Wait(400)
            ' A total of 1 shows the second retry shrank from two kanji to one.
            Assert.Equal("1", frmReverse.lblTotal.Text)
            Assert.Equal(strFirst, frmReverse.lblMeaning.Text)
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub KanjiReverseTakesItsSetFromGradeOrJlptAndChallengingChoicesFromTheAnswersGroup()
        Using frm As frmMain = OpenMain()
            Dim frmReverse As frmKanjiReverse = Click(frm, "Kanji Reverse: by Meaning")
            ' Meaning mode opens on "one" with a set of 80.
            Assert.Equal("one", frmReverse.lblMeaning.Text)
            Assert.Equal("80", frmReverse.lblTotal.Text)

            ' 一 in 29 more groups of its own still gives twelve different choices.
            For intGroup As Integer = 901 To 929
                ExecuteQuery("Insert Into KanjiGroups (GroupID, Kanji, StrokeCount) Values (" & intGroup & ", '一', 1)")
            Next
            ' Challenging mode is chosen while the 29 extra groups exist, so its choices are built
            ' from them. The rows are deleted right after.
            frmReverse.cboDifficulty.SelectedIndex = 1
            ExecuteQuery("Delete From KanjiGroups Where GroupID > 900")
            Assert.Equal("one", frmReverse.lblMeaning.Text)
            ' Every choice must be one of these thirteen characters, and the twelve must differ
            ' even though 一 is in many more groups.
            Assert.All(Choices(frmReverse), Sub(l) Assert.Contains(l.Text, "一二三四五六七八九十百千円"))
            Assert.Equal(12, Choices(frmReverse).Select(Function(l) l.Text).Distinct.Count)
            ' Back to normal mode before the set-size checks.
            frmReverse.cboDifficulty.SelectedIndex = 0

            frmReverse.ddlGrade.SelectedIndex = 1
            Assert.Equal("17", frmReverse.lblTotal.Text)
            ' A tenth of 17 rows is one row; the ninth goes, the others stay.
            frmReverse.chk9.Checked = False
            Assert.Equal("16", frmReverse.lblTotal.Text)
            frmReverse.chk9.Checked = True
            ' JLPT index 2 gives 181 kanji, and Exclude narrows that to 78.
            frmReverse.ddlJLPT.SelectedIndex = 2
            Assert.Equal("181", frmReverse.lblTotal.Text)
            frmReverse.chkExclude.Checked = True
            Assert.Equal("78", frmReverse.lblTotal.Text)
            ' Only the first tenth of the set: fewer than 12 choices.
            For intTenth As Integer = 2 To 10
                CType(frmReverse.Controls.Find("chk" & intTenth, True)(0), CheckBox).Checked = False
            Next
            ' The tenth rounds down: 78 gives 7, just as 17 gave 1.
            Assert.Equal("7", frmReverse.lblTotal.Text)
            ' Only seven labels stay enabled when the set has fewer than twelve kanji.
            Assert.Equal(7, Choices(frmReverse).Where(Function(l) l.Enabled).Count)

            ' Challenging mode tops a small set up as far as it goes: seven kanji, then one.
            frmReverse.cboDifficulty.SelectedIndex = 1
            Assert.InRange(Choices(frmReverse).Where(Function(l) l.Enabled).Count, 7, 12)
            ' Choosing a grade replaces the JLPT set. Grade 1 has 17 kanji, and its first tenth is
            ' 1.
            frmReverse.ddlGrade.SelectedIndex = 1
            Assert.Equal("1", frmReverse.lblTotal.Text)
            ' The answer must be among the enabled choices.
            Assert.Contains(CStr(frmReverse.lblMeaning.Tag), Choices(frmReverse).Where(Function(l) l.Enabled).Select(Function(l) l.Text))
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Theory>
    <InlineData("Kanji Reverse: by Meaning")>
    <InlineData("Kanji Reverse: by On")>
    <InlineData("Kanji Reverse: by Kun")>
    <InlineData("Kanji Reverse: by Nanori")>
    Public Sub KanjiReverseAsksFromEveryGradeAndJlptSetInBothModes(ByVal strMenu As String)
        Using frm As frmMain = OpenMain()
            Dim frmReverse As frmKanjiReverse = Click(frm, strMenu)
            ' Checks the current set. Its total must lie from 15 to 999 and it must offer twelve
            ' distinct choices. Exactly one label may carry the answer, since Single throws
            ' otherwise. A correct click must leave the correct count at 1, so each set change
            ' restarts the counters.
            Dim actAsks As Action = Sub()
                                        Dim lstChoices As List(Of Label) = Choices(frmReverse)
                                        Assert.InRange(CInt(frmReverse.lblTotal.Text), 15, 999)
                                        Assert.Equal(12, lstChoices.Select(Function(l) l.Text).Distinct.Count)
                                        ClickOn(lstChoices.Single(Function(l) l.Text = frmReverse.lblMeaning.Tag))
                                        Wait(400)
                                        Assert.Equal("1", frmReverse.lblCorrect.Text)
                                    End Sub
            For intMode As Integer = 0 To 1
                frmReverse.cboDifficulty.SelectedIndex = intMode
                ' Every grade item, in each of the two difficulty modes.
                For intGrade As Integer = 0 To frmReverse.ddlGrade.Items.Count - 1
                    frmReverse.ddlGrade.SelectedIndex = intGrade
                    actAsks()
                Next
                ' Each level is asked with Exclude in the state the last level left it, then in the other.
                For intLevel As Integer = 0 To 3
                    frmReverse.ddlJLPT.SelectedIndex = intLevel
                    actAsks()
                    ' Toggles Exclude, so each level is asked in both of its states.
                    frmReverse.chkExclude.Checked = Not frmReverse.chkExclude.Checked
                    actAsks()
                Next
            Next
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub StrokeOrderShowsTheChosenKanjisStrokesOpensTheRulesAndPrintsTheSheet()
        Using frm As frmMain = OpenMain()
            Dim frmStrokes As frmKanjiStrokeOrder = Click(frm, "Kanji Stroke Order")
            ' The combo lists twelve kanji.
            Assert.Equal(12, frmStrokes.cboKanji.Items.Count)
            frmStrokes.cboKanji.Text = "山"
            ' Enter commits the typed 山 into strID. Its stroke pictures fill picStroke3 and leave
            ' picStroke4 empty.
            TypeKey(frmStrokes.cboKanji, ChrW(13))
            Assert.Equal("山", frmStrokes.strID)
            Assert.NotNull(frmStrokes.picStroke3.Image)
            Assert.Null(frmStrokes.picStroke4.Image)

            Dim intPages As Integer
            ' Counts printed pages, so each print run adds one per page.
            AddHandler frmStrokes.PrintDocument1.PrintPage, Sub(s, e) intPages += 1
            ' Answers the next dialog with OK before the button that raises it is pressed.
            OnDialog = Sub(f) PressButton(f, "OK")
            PressButton(frmStrokes, "Print Practice Sheet")
            Wait(300)
            Assert.Equal(1, intPages)
            ' An ID with stroke pictures and no Kanji row prints its pictures.
            ExecuteQuery("Insert Into StrokeOrder (ID, Stroke, Picture) Select 'ノ', Stroke, Picture From StrokeOrder Where ID = '山'")
            ' strID is set directly, because ノ is not offered by the combo.
            frmStrokes.strID = "ノ"
            OnDialog = Sub(f) PressButton(f, "OK")
            PressButton(frmStrokes, "Print Practice Sheet")
            Wait(300)
            ' The rows are removed before asserting; the page is already counted by then.
            ExecuteQuery("Delete From StrokeOrder Where ID = 'ノ'")
            Assert.Equal(2, intPages)
            Assert.Empty(Boxes)

            ' View Rules must open the rules form as the active MDI child.
            PressButton(frmStrokes, "View Rules")
            Assert.IsType(Of frmKanjiStrokeOrderRules)(frm.ActiveMdiChild)
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub SentencesShowKanjiWithMeaningsAndTheirMenuListsCompoundsIdiomsAndEntries()
        Using frm As frmMain = OpenMain()
            Dim frmSentence As frmSentences = Click(frm, "Sentences")
            ' The first sentence is kana only, so no kanji label is filled.
            Assert.Equal("ありがとう。", frmSentence.lblSentence.Text)
            Assert.Equal(String.Empty, frmSentence.lblKanji1.Text)
            ClickOn(frmSentence.lblNext)
            Assert.Equal("山。", frmSentence.lblSentence.Text)
            Assert.Equal("mountain", frmSentence.ToolTip1.GetToolTip(frmSentence.lblKanji1))

            Assert.False(frmSentence.lblAnswer.Visible)
            ClickOn(frmSentence.lblShowAnswer)
            Assert.True(frmSentence.lblAnswer.Visible)
            Assert.Equal("A mountain.", frmSentence.lblAnswer.Text)

            ' Two more Next clicks cycle back to the first sentence, so grade 0 holds three
            ' sentences.
            ClickOn(frmSentence.lblNext)
            ClickOn(frmSentence.lblNext)
            Assert.Equal("ありがとう。", frmSentence.lblSentence.Text)

            frmSentence.ddlGrade.SelectedIndex = 2
            Assert.Equal("花は赤い。", frmSentence.lblSentence.Text)
            ' Grade index 2 shows a sentence with two kanji, which fill the first two labels in
            ' order.
            Assert.Equal({"花", "赤"}, {frmSentence.lblKanji1.Text, frmSentence.lblKanji2.Text})
            ' Filled labels stand in front of the others, the sentence panel among them.
            Assert.Equal({1, 0}, {frmSentence.lblKanji1, frmSentence.lblKanji2}.Select(Function(l) l.Parent.Controls.GetChildIndex(l)))
            Assert.Equal(String.Empty, frmSentence.lblKanji3.Text)

            ' OnMouseDown and OnPopup are protected, so reflection is used to fake a right-click
            ' on lblKanji1 and the popup of cmKanji.
            Dim mthMouseDown As Reflection.MethodInfo = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim actRightClick As Action = Sub()
                                              mthMouseDown.Invoke(frmSentence.lblKanji1, {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
                                              GetType(ContextMenu).GetMethod("OnPopup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmSentence.cmKanji, {EventArgs.Empty})
                                          End Sub
            actRightClick()
            ' Stroke Order is disabled for 花, but further down it is enabled for 山, whose stroke
            ' pictures the stroke test uses.
            Assert.False(frmSentence.mnuItemsStrokeOrder.Enabled)
            Dim strRows As New List(Of String)
            ' Each item opens an MDI child with one grid. Its rows are flattened as "Kanji Kana
            ' Meaning" and prefixed with the window caption.
            For Each mnuItem As MenuItem In {frmSentence.mnuItemsCompounds, frmSentence.mnuItemsIdioms, frmSentence.mnuItemsEntries}
                mnuItem.PerformClick()
                ' Lets the opened window become the active MDI child before it is read.
                Application.DoEvents()
                Dim dgv As DataGridView = frm.ActiveMdiChild.Controls.OfType(Of DataGridView).Single
                strRows.Add(frm.ActiveMdiChild.Text & ": " & String.Join(", ", dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Kanji").Value & " " & r.Cells("Kana").Value & " " & r.Cells("Meaning").Value)))
            Next
            Assert.Equal({"Kanji Compounds: 花火 はなび fireworks, 生花 いけばな flower arrangement",
                          "Kanji Idioms: 花鳥風月 かちょうふうげつ the beauties of nature",
                          "Kanji Entries: 花 はな flower, 花火 はなび fireworks"}, strRows)

            frmSentence.Activate()
            mthMouseDown.Invoke(frmSentence.lblKanji1, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            ' Grade 0 plus one Next lands on 山, as seen at the start of this test.
            frmSentence.ddlGrade.SelectedIndex = 0
            ClickOn(frmSentence.lblNext)
            actRightClick()
            Assert.True(frmSentence.mnuItemsStrokeOrder.Enabled)
            frmSentence.mnuItemsStrokeOrder.PerformClick()
            Application.DoEvents()
            Assert.Equal("山", CType(frm.ActiveMdiChild, frmKanjiStrokeOrder).strID)
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub SentencesOfferASentenceForEveryWordCount()
        Using frm As frmMain = OpenMain()
            Dim frmSentence As frmSentences = Click(frm, "Sentences")
            ' Every item of ddlGrade must yield a sentence with a non-empty answer.
            For intWords As Integer = 1 To frmSentence.ddlGrade.Items.Count
                frmSentence.ddlGrade.SelectedIndex = intWords - 1
                Assert.NotEqual(String.Empty, frmSentence.lblAnswer.Text)
            Next
            Assert.Empty(Boxes)
        End Using
    End Sub
End Class

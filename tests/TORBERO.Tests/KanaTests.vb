''' <summary>
''' Drives the kana screens as a user would, through the helpers. OpenMain starts a fresh main
''' window and Click opens a screen from its menu. ClickOn and TypeKey act on the screen's labels
''' and boxes, and Wait lets its timers run before the asserts read its public controls. Some tests
''' change Kana rows with ExecuteQuery and put them back, and most end by checking that Boxes,
''' filled by the helpers' timer as it closes each message box, stayed empty.
''' </summary>
Public Class KanaTests
    <Fact>
    Public Sub KanaChoiceAdvancesOnTheRightChoiceAndShowsTheAnswerAfterThreeMisses()
        Using frm As frmMain = OpenMain()
            Dim frmChoice As frmKanaChoice = Click(frm, "Kana Choice: Hiragana")
            Dim lblChoices As List(Of Label) = Numbered(frmChoice, "lblMeaning", 8)
            Assert.Equal("あ", frmChoice.lblCharacter.Text)
            ' 106 is the total with all ten boxes ticked; unticking chk10 below drops it to 90, so
            ' chk10 holds 16 rows.
            Assert.Equal("106", frmChoice.lblTotal.Text)

            ClickOn(lblChoices.First(Function(l) l.Text = "a"))
            Wait(500)
            Assert.Equal("い", frmChoice.lblCharacter.Text)
            Assert.Equal("2", frmChoice.lblCurrent.Text)
            Assert.Equal("1", frmChoice.lblCorrect.Text)

            ' Any label whose text is not "i", the meaning of い, is a miss; the same label is
            ' clicked three times, with waits between.
            Dim lblWrong As Label = lblChoices.First(Function(l) l.Text <> "i")
            ClickOn(lblWrong)
            Assert.Equal(Color.Red, lblWrong.BackColor)
            Wait(900)
            ClickOn(lblWrong)
            Wait(900)
            ClickOn(lblWrong)
            Assert.Equal(Color.Yellow, lblChoices.First(Function(l) l.Text = "i").BackColor)
            ' After the third miss the right answer shows in yellow and the form moves on by
            ' itself; the correct count stays at 1.
            Wait(3200)
            Assert.Equal("う", frmChoice.lblCharacter.Text)
            Assert.Equal("1", frmChoice.lblCorrect.Text)

            ' Unticking the last tenth leaves nine tenths of ten rows.
            frmChoice.chk10.Checked = False
            Assert.Equal("90", frmChoice.lblTotal.Text)

            ' A set of seven meanings fills seven choices and leaves the eighth empty.
            ExecuteQuery("Update Kana Set Meaning = 'ka' Where Hiragana In ('き', 'く', 'け')")
            For Each chk As CheckBox In {frmChoice.chk2, frmChoice.chk3, frmChoice.chk4, frmChoice.chk5, frmChoice.chk6, frmChoice.chk7, frmChoice.chk8, frmChoice.chk9}
                chk.Checked = False
            Next
            ' Meanings go back only after the reload, so the labels keep the repeated set while
            ' later tests find the table as it was.
            ExecuteQuery("Update Kana Set Meaning = Case Hiragana When 'き' Then 'ki' When 'く' Then 'ku' Else 'ke' End Where Hiragana In ('き', 'く', 'け')")
            Assert.Equal(7, lblChoices.Select(Function(l) l.Text).Where(Function(t) t <> String.Empty).Distinct.Count)
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub KanaChoiceRetryRunsOnlyTheMissedKana()
        Using frm As frmMain = OpenMain()
            ' In reversed mode the character label shows the reading, and each choice's Tag holds
            ' the reading it stands for, which the loop compares with the shown text.
            Dim frmChoice As frmKanaChoice = Click(frm, "Kana Choice: Katakana (reversed)")
            Dim lblChoices As List(Of Label) = Numbered(frmChoice, "lblMeaning", 8)
            For Each chk As CheckBox In {frmChoice.chk2, frmChoice.chk3, frmChoice.chk4, frmChoice.chk5, frmChoice.chk6, frmChoice.chk7, frmChoice.chk8, frmChoice.chk9, frmChoice.chk10}
                chk.Checked = False
            Next
            Assert.Equal("10", frmChoice.lblTotal.Text)
            For intKana As Integer = 1 To 10
                Dim strAnswer As String = frmChoice.lblCharacter.Text
                ' Only the second kana gets a miss before its right answer, so the run ends with 9
                ' correct and that kana alone to retry.
                If intKana = 2 Then ClickOn(lblChoices.First(Function(l) l.Tag <> strAnswer)) : Wait(900)
                ClickOn(lblChoices.First(Function(l) l.Tag = strAnswer))
                Wait(450)
            Next
            Assert.Equal("restart", frmChoice.lblCharacter.Text)
            Assert.Equal("9", frmChoice.lblCorrect.Text)
            Assert.True(frmChoice.lblRetry.Visible)
            ' Child index 0 is the front of the z-order, so the retry label lies above the
            ' controls it overlaps and can be clicked.
            Assert.Equal(0, frmChoice.Controls.GetChildIndex(frmChoice.lblRetry))

            ClickOn(frmChoice.lblRetry)
            Wait(400)
            Assert.Equal("1", frmChoice.lblTotal.Text)
            ' The retry run holds only the missed kana: total 1, the reading i, answered by イ.
            Assert.Equal("i", frmChoice.lblCharacter.Text)
            ClickOn(lblChoices.First(Function(l) l.Text = "イ"))
            Wait(450)
            Assert.Equal("restart", frmChoice.lblCharacter.Text)
            Assert.False(frmChoice.lblRetry.Visible)
            Assert.Empty(Boxes)
        End Using
    End Sub
End Class

Public Class KanaMatchTests
    Private Function Tiles(ByVal frmMatch As Form) As List(Of Label)
        Return Numbered(frmMatch, "lblKana", 20)
    End Function

    ''' <summary>
    ''' Matches every pair left on the board.
    ''' </summary>
    Private Sub ClearBoard(ByVal frmMatch As frmKanaMatch)
        Dim strLevel As String = frmMatch.lblLevel.Text
        ' Loops until the level label changes after the last pair; each pass matches the first
        ' tile still showing text with the other tile that has the same Tag.
        Do While frmMatch.lblLevel.Text = strLevel
            Dim lbl As Label = Tiles(frmMatch).First(Function(l) l.Text <> String.Empty)
            ClickOn(lbl)
            ClickOn(Tiles(frmMatch).First(Function(l) l IsNot lbl AndAlso l.Tag = lbl.Tag))
            Wait(300)
        Loop
    End Sub

    <Fact>
    Public Sub KanaMatchScoresPairsAdvancesLevelsAndStoresScoresWhenTimeRunsOut()
        Using frm As frmMain = OpenMain()
            Dim frmMatch As frmKanaMatch = Click(frm, "Kana Match: Hiragana - Katakana")
            Dim lblTiles As List(Of Label) = Tiles(frmMatch)
            Assert.All(lblTiles, Sub(l) Assert.Matches("^[\p{IsHiragana}\p{IsKatakana}]+$", l.Text))

            Dim lblFirst As Label = lblTiles(0)
            Dim lblOther As Label = lblTiles.First(Function(l) l.Tag <> lblFirst.Tag)
            ClickOn(lblFirst)
            ClickOn(lblOther)
            Assert.Equal(Color.Red, lblOther.BackColor)
            Wait(300)
            ' A wrong pair flashes red and turns white again within 300 ms.
            Assert.Equal(Color.White, lblOther.BackColor)

            ' After the miss: the next pair scores nothing, the others 10 each, and no bonus; the
            ' bar's ticks while the board is cleared (about three seconds) come off the time bonus.
            Dim intLeft As Integer = frmMatch.lblPB.Left
            ClearBoard(frmMatch)
            Assert.Equal("2", frmMatch.lblLevel.Text)
            ' Nine pairs at 10 give 90. The time bonus is 200 plus the bar's Left read before
            ' clearing, less up to five ticks, so with Left at -40 the score must be 245 to 250.
            Assert.InRange(CInt(frmMatch.lblScore.Text), 90 + 195 + intLeft, 90 + 200 + intLeft)
            Dim intScore As Integer = CInt(frmMatch.lblScore.Text)
            Assert.All(Tiles(frmMatch), Sub(l) Assert.NotEqual(String.Empty, l.Text))

            intLeft = frmMatch.lblPB.Left
            ClearBoard(frmMatch)
            Assert.Equal("3", frmMatch.lblLevel.Text)
            ' Level 2 has no miss: ten pairs at 10, the 50 bonus and the same time bonus, counted
            ' on top of the level 1 score.
            Assert.InRange(CInt(frmMatch.lblScore.Text) - intScore, 100 + 50 + 195 + intLeft, 100 + 50 + 200 + intLeft)
            intScore = CInt(frmMatch.lblScore.Text)

            Dim strShown As String = Nothing
            ' The modal score table comes up when time runs out; OnDialog reads its first row and
            ' plays again, which restarts at score 0 and level 1.
            OnDialog = Sub(f)
                           strShown = CType(f, frmScores).lblScore1.Text & " " & CType(f, frmScores).lblLevel1.Text
                           PressButton(f, "Play Again")
                       End Sub
            ' Moving the bar near its end makes time run out within the wait.
            frmMatch.lblPB.Left = -199
            Wait(2500)
            Assert.Equal(intScore & " 3", strShown)
            Assert.Equal("0", frmMatch.lblScore.Text)
            Assert.Equal("1", frmMatch.lblLevel.Text)

            OnDialog = Sub(f)
                           strShown = CType(f, frmScores).lblScore1.Text & " " & CType(f, frmScores).lblScore2.Text
                           PressButton(f, "Quit")
                       End Sub
            frmMatch.lblPB.Left = -199
            Wait(2500)
            ' The second table lists the new game's 0 first and the earlier score second; Quit
            ' closes the screen, and both scores stay stored under FormID 1.
            Assert.Equal("0 " & intScore, strShown)
            Assert.DoesNotContain(frmMatch, frm.MdiChildren)
            Assert.Equal(2, GetValue("Select Count(*) From Scores Where FormID = 1"))
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub KanaMatchPauseTogglesWithSpacePAndTheButtons()
        Using frm As frmMain = OpenMain()
            Dim frmMatch As frmKanaMatch = Click(frm, "Kana Match: Katakana - Meaning")
            Assert.Matches("^\p{IsKatakana}+$", Tiles(frmMatch).First(Function(l) l.ForeColor = Color.Blue).Text)
            ' Five toggles in turn, each flipping the timer and the paused label from where the
            ' last left them; the odd count leaves the game paused, and the x below keeps it so.
            For Each actToggle As Action In {Sub() TypeKey(frmMatch, " "c), Sub() TypeKey(frmMatch, "P"c), Sub() TypeKey(frmMatch, "p"c), Sub() ClickOn(frmMatch.lblPause), Sub() ClickOn(frmMatch.lblResume)}
                Dim blnRunning As Boolean = frmMatch.Timer2.Enabled
                actToggle()
                Wait(450)
                Assert.Equal(Not blnRunning, frmMatch.Timer2.Enabled)
                Assert.Equal(blnRunning, frmMatch.lblPaused.Visible)
            Next
            TypeKey(frmMatch, "x"c)
            Wait(450)
            Assert.True(frmMatch.lblPaused.Visible)
        End Using
    End Sub
End Class

Public Class KanaReadAndPrintTests
    <Fact>
    Public Sub KanaReadingChecksTheTypedRomajiAndRevealsItOnTheThirdMissOrEscape()
        Using frm As frmMain = OpenMain()
            Dim frmRead As frmKanaRead = Click(frm, "Kana Reading: Hiragana")
            Assert.Equal("H", frmRead.lblKanaSelect.Text)
            Assert.Matches("^\p{IsHiragana}+$", frmRead.lblKana.Text)
            Dim strKana As String = frmRead.lblKana.Text
            ' Three wrong entries by Enter each turn the box red; only the third shows the romaji,
            ' and the kana stays.
            frmRead.txtInput.Text = "x"
            For intMiss As Integer = 1 To 3
                TypeKey(frmRead.txtInput, ChrW(13))
                Assert.Equal(Color.Red, frmRead.txtInput.BackColor)
                Assert.Equal(intMiss = 3, frmRead.lblRomaji.Visible)
                Wait(1100)
            Next
            Assert.Equal(strKana, frmRead.lblKana.Text)

            frmRead.txtInput.Text = frmRead.lblRomaji.Text
            TypeKey(frmRead.txtInput, ChrW(13))
            Assert.Equal(Color.YellowGreen, frmRead.txtInput.BackColor)
            Wait(600)
            Assert.Equal(String.Empty, frmRead.txtInput.Text)
            Assert.False(frmRead.lblRomaji.Visible)
            ' Escape shows the romaji without a typed answer.
            TypeKey(frmRead.txtInput, ChrW(27))
            Assert.True(frmRead.lblRomaji.Visible)

            ClickOn(frmRead.lblKanaSelect)
            Assert.Equal("K", frmRead.lblKanaSelect.Text)
            Assert.Matches("^\p{IsKatakana}+$", frmRead.lblKana.Text)
            Assert.Empty(Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub KanaPracticeSheetsPrintTheChosenPagesAndRefuseOthers()
        ' A kana with no picture gets no faded guide, and the rows after it still print.
        ExecuteQuery("Update Kana Set KatakanaStrokeOrder = Null Where Katakana = 'ア'")
        Using frm As frmMain = OpenMain()
            Dim frmPrint As frmKanaPrint = Click(frm, "Kana Practice Sheets: Katakana")
            frmPrint.chkKana.Checked = False
            frmPrint.chkKana.Checked = True
            Wait(500)
            ExecuteQuery("Update Kana Set KatakanaStrokeOrder = HiraganaStrokeOrder Where Katakana = 'ア'")
            Assert.Empty(Boxes)
            Dim lstKana As New List(Of String)
            AddHandler frmPrint.PrintDocument1.PrintPage, Sub(s, e) lstKana.Add(e.PageSettings.PrinterSettings.PrinterName)
            PressButton(frmPrint, ">")
            PressButton(frmPrint, ">")
            ' Three presses of > go from page 1 to 3 and back to 1, so the sheets have three
            ' pages.
            Assert.Equal("Page 3", frmPrint.lblPage.Text)
            PressButton(frmPrint, ">")
            Assert.Equal("Page 1", frmPrint.lblPage.Text)

            ' Both ranges reach past page 3; each is refused with a message box and no page
            ' prints.
            For Each intPages() As Integer In {New Integer() {4, 5}, New Integer() {2, 4}}
                frmPrint.PrintDocument1.PrinterSettings.PrintRange = Printing.PrintRange.SomePages
                frmPrint.PrintDocument1.PrinterSettings.ToPage = intPages(1)
                frmPrint.PrintDocument1.PrinterSettings.FromPage = intPages(0)
                OnDialog = Sub(f) PressButton(f, "OK")
                PressButton(frmPrint, "Print")
                Wait(300)
            Next
            Assert.Equal({"From page must be less than or equal 3", "To page may be no greater than 3"}, Boxes)
            Assert.Empty(lstKana)

            ' PrintRange is still SomePages from the loop; pages 2 to 3 print two pages, and the
            ' screen closes after printing.
            frmPrint.PrintDocument1.PrinterSettings.FromPage = 2
            frmPrint.PrintDocument1.PrinterSettings.ToPage = 3
            OnDialog = Sub(f) PressButton(f, "OK")
            PressButton(frmPrint, "Print")
            Wait(300)
            Assert.Equal({"PDF", "PDF"}, lstKana)
            Assert.DoesNotContain(frmPrint, frm.MdiChildren)
        End Using
    End Sub
End Class

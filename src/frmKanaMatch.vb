Public Class frmKanaMatch

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Declarations "

    ''' <summary>
    ''' Keys 1 to 20 map to lblKana1 to lblKana20.
    ''' </summary>
    Private hTable As New Hashtable
    Private intFirst, intSecond, intLevel, intScore As Integer
    Private intCap As Integer = 10
    Private intInterval As Integer = 1000
    Private blnIncorrect, blnBonus As Boolean
    Private blnRunning As Boolean
    Private dt As DataTable
    Public blnHiragana, blnKatakana As Boolean
    Private blnGameOver, blnAdvanced As Boolean

#End Region

#Region " Game Methods "

    Private Sub LoadData()
        ' Purpose: Load the data to be used in the game.
        ' Accepts: Nothing.
        ' 12/17/04.

        Try
            Cursor = Cursors.WaitCursor

            Dim strQuery As String

            strQuery = "Select Hiragana, Katakana, Meaning From Kana Where "

            ' Hiragana mode is checked first. With neither flag set, both scripts are required
            ' because tiles pair them with each other.
            If blnHiragana Then
                strQuery += "Hiragana Is Not Null "
            ElseIf blnKatakana Then
                strQuery += "Katakana Is Not Null "
            Else
                strQuery += "Hiragana Is Not Null And Katakana Is Not Null "
            End If
            ' Ordering by Group puts the lower groups first, so small intCap values draw only from
            ' them.
            strQuery += " And [Group] < 6 Order By [Group], Meaning"

            dt = GetDataTable(strQuery, False, True, True, True, True, True, True, True, True, True, True)

            Cursor = Cursors.Default

        Catch ex As Exception
            ReportError(Name & ".LoadData", ex)
        End Try

    End Sub


    Private Sub KanaMatch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Purpose: Populate the form.
        ' Accepts: Nothing.
        ' 12/17/04.

        Dim pntPosition As Point = GetPosition(Text)

        Left = pntPosition.X
        Top = pntPosition.Y

        hTable.Add(1, lblKana1)
        hTable.Add(2, lblKana2)
        hTable.Add(3, lblKana3)
        hTable.Add(4, lblKana4)
        hTable.Add(5, lblKana5)
        hTable.Add(6, lblKana6)
        hTable.Add(7, lblKana7)
        hTable.Add(8, lblKana8)
        hTable.Add(9, lblKana9)
        hTable.Add(10, lblKana10)
        hTable.Add(11, lblKana11)
        hTable.Add(12, lblKana12)
        hTable.Add(13, lblKana13)
        hTable.Add(14, lblKana14)
        hTable.Add(15, lblKana15)
        hTable.Add(16, lblKana16)
        hTable.Add(17, lblKana17)
        hTable.Add(18, lblKana18)
        hTable.Add(19, lblKana19)
        hTable.Add(20, lblKana20)

        lblPause.Visible = True
        intLevel = 1
        blnBonus = True
        LoadData()
        DisplayCharacters()
        ' Set after the board is filled, so Timer2 starts with the game running.
        blnRunning = True
        lblPB.BackColor = Color.Silver

        Timer2.Interval = intInterval
        Timer2.Enabled = True

    End Sub


    Private Sub Restart()
        ' Purpose: Sets the values of the variables as needed, and sets up
        '   the display for a new game.
        ' Accepts: Nothing.
        ' 12/17/04.

        Dim intCtr As Integer

        For intCtr = 1 To hTable.Count
            hTable(intCtr).Text = String.Empty
            hTable(intCtr).Tag = String.Empty
            hTable(intCtr).BackColor = Color.White
            hTable(intCtr).BorderStyle = BorderStyle.None
        Next

        blnGameOver = False
        blnIncorrect = False
        blnBonus = True
        intFirst = 0
        intSecond = 0
        lblPB.Left = 0
        lblPB.BackColor = Color.Silver
        intScore = 0
        lblScore.Text = intScore.ToString
        intInterval = 1000
        Timer2.Interval = intInterval
        intLevel = 1
        lblLevel.Text = intLevel.ToString
        intCap = 10

        Timer2.Enabled = True

        DisplayCharacters()

    End Sub


    Private Sub lblKana_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lblKana1.Click, lblKana2.Click, lblKana3.Click, lblKana4.Click, _
        lblKana5.Click, lblKana6.Click, lblKana7.Click, lblKana8.Click, _
        lblKana9.Click, lblKana10.Click, lblKana11.Click, lblKana12.Click, _
        lblKana13.Click, lblKana14.Click, lblKana15.Click, lblKana16.Click, _
        lblKana17.Click, lblKana18.Click, lblKana19.Click, lblKana20.Click
        ' Purpose: Allows the user to click the cells on the game board. Highlights
        '   the clicked cells, etc.
        ' Accepts: None.
        ' 11/15/04.

        Dim intNum As Integer

        If blnGameOver = True Then Exit Sub

        ' TabIndex doubles as the hTable key, so each lblKanaN must keep TabIndex N (1 to 20) in
        ' the designer, or a click lands on the wrong tile.
        intNum = CType(sender, Label).TabIndex

        ' Can't click blank or correctly answered labels again until game has been
        ' restarted.
        If hTable(intNum).Text = String.Empty OrElse hTable(intNum).Tag = "Correct" Then Exit Sub

        ' Can't click the same label twice. (Click the same square and make a match
        ' with itself, and get points.)
        If intSecond = intNum Then Exit Sub

        With hTable(intNum)
            .BorderStyle = BorderStyle.Fixed3D
            .BackColor = Color.WhiteSmoke
        End With

        If intFirst = 0 Then
            intFirst = intNum
        ElseIf intFirst = intNum Then
            ' If the user clicks the same square repeatedly, toggles it on/off.
            intFirst = 0
            With hTable(intNum)
                .borderstyle = BorderStyle.None
                .BackColor = Color.White
            End With
        Else
            If intSecond = 0 Then
                intSecond = CType(sender, Label).TabIndex
                If hTable(intFirst).Tag = hTable(intSecond).tag Then
                    If blnIncorrect = False Then
                        intScore += 10
                        lblScore.Text = intScore
                    Else
                        blnIncorrect = False
                    End If

                    Correct()

                    ' If the user clicked a wrong match, resets the value so that can only
                    ' gain incremental points on successive matches.
                Else
                    blnIncorrect = True
                    ' Any miss forfeits this level's 50-point bonus; AdvanceLevel turns it back on
                    ' for the next level.
                    blnBonus = False
                    Incorrect()
                End If
                intFirst = 0
                intSecond = 0
            Else
                Exit Sub
            End If
        End If

    End Sub


    Private Sub Correct()
        ' Purpose: Shows the correct squares as correct.
        ' Accepts: None.
        ' 11/15/04.

        hTable(intFirst).Tag = "Correct"
        hTable(intSecond).Tag = "Correct"
        ' Timer1 (250 ms) leaves the pair on screen briefly before Timer1_Tick clears it.
        Timer1.Enabled = True

    End Sub


    Private Sub Incorrect()
        ' Purpose: Shows the incorrect squares as red, and makes
        '   them unclickable thereafter.
        ' Accepts: None.
        ' 11/15/04.

        hTable(intFirst).BackColor = Color.Red
        hTable(intSecond).BackColor = Color.Red
        Timer1.Enabled = True

    End Sub


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Timer1.Tick
        ' Purpose: Removes the selected squares from the board.
        ' Accepts: None.
        ' 11/15/04.

        Dim intCtr As Integer
        Dim blnRemaining As Boolean

        ' Removes the correctly matched squares and empties tag.
        For intCtr = 1 To hTable.Count
            If hTable(intCtr).Tag = "Correct" Then
                hTable(intCtr).Tag = String.Empty
                hTable(intCtr).Text = String.Empty
                hTable(intCtr).BorderStyle = BorderStyle.None
                hTable(intCtr).BackColor = Color.White
            Else
                ' Resets the incorrectly matched squares' numbers.
                If hTable(intCtr).BackColor.ToString = Color.Red.ToString Then
                    hTable(intCtr).BorderStyle = BorderStyle.None
                    hTable(intCtr).BackColor = Color.White
                End If
            End If
            ' Any tile still tagged with a meaning is unmatched, so the level goes on.
            If hTable(intCtr).tag <> String.Empty Then blnRemaining = True
        Next

        ' If no squares to be cleared were found, advances the level.
        If blnRemaining = False Then
            blnAdvanced = True
            AdvanceLevel()
        End If
        Timer1.Enabled = False

    End Sub


    Private Sub AdvanceLevel()
        ' Purpose: Increases the number of squares the user must match
        '   as well as the speed of the PB.
        ' Accepts: Nothing.
        ' 11/18/04.

        Dim intCtr As Integer

        ' lblPB.Left is 0 or negative here, so this adds 200 less the ticks used; for example,
        ' Left = -50 adds 150.
        intScore += (200 + lblPB.Left)
        If blnBonus = True Then
            intScore += 50
        Else
            blnBonus = True
        End If

        lblScore.Text = intScore.ToString
        blnIncorrect = False
        ' Each level widens the pool of rows that can be drawn by five.
        intCap += 5
        lblPB.Left = 0
        lblPB.BackColor = Color.Silver
        intLevel += 1

        ' Resets the board for the next level.
        For intCtr = 1 To hTable.Count
            hTable(intCtr).Text = String.Empty
            hTable(intCtr).Tag = String.Empty
            hTable(intCtr).BackColor = Color.White
            hTable(intCtr).BorderStyle = BorderStyle.None
        Next

        ' Increase the speed of the PB.
        If intInterval > 150 Then
            intInterval -= 50
        ElseIf intLevel Mod 2 = 0 Then
            intInterval -= 5
        End If
        If intInterval <= 100 Then intInterval = 100
        Timer2.Interval = intInterval

        ' Keeps the largest drawn index, intCap - 1, inside dt's rows.
        If intCap > dt.Rows.Count - 1 Then intCap = dt.Rows.Count - 1
        lblLevel.Text = intLevel.ToString
        DisplayCharacters()

    End Sub

#End Region

#Region " Timer Methods "

    Private Sub DisplayCharacters()
        ' Purpose: Shows the characters on the board for the current level.
        ' Accepts: Nothing.
        ' 11/15/04.

        Dim dtblTemp As New DataTable
        Dim drow, drow2, drow3, drow4 As DataRow
        Dim intCtr, intRand As Integer
        Dim arrValues(20) As Integer
        Dim arrRand(0 To 20) As Boolean
        Dim blnFound As Boolean
        Dim strKana1, strKana2, strMeaning As String

        Try

            dtblTemp.Columns.Add(New DataColumn("First", GetType(String)))
            dtblTemp.Columns.Add(New DataColumn("Second", GetType(String)))
            dtblTemp.Columns.Add(New DataColumn("Meaning", GetType(String)))

            For intCtr = 0 To 9
                drow = dtblTemp.NewRow
                dtblTemp.Rows.Add(drow)
            Next

            'randomly get all the characters.
            With dtblTemp
                For intCtr = 0 To 9
                    Do
                        Randomize()
                        ' Picks a row index from 0 to intCap - 1 after rounding; for example,
                        ' intCap 10 gives (9 * Rnd) rounded, 0 to 9. The first intCap rows must
                        ' hold at least ten different Meaning values, or the retry loop below
                        ' cannot finish.
                        intRand = CType((intCap - 1) * Rnd(), Integer)

                        drow2 = dt.Rows(intRand)
                        strKana2 = CType(drow2("Meaning"), String)

                        ' Katakana mode pairs katakana with the meaning, Hiragana mode pairs
                        ' hiragana with the meaning, and with neither flag set hiragana is paired
                        ' with katakana.
                        strKana1 = CType(IIf(blnKatakana = True, drow2("Katakana"), drow2("Hiragana")), String)

                        strKana2 = CType(IIf((blnKatakana = False And blnHiragana = False) = True, drow2("Katakana"), drow2("Meaning")), String)

                        strMeaning = CType(drow2("Meaning"), String)
                        drow2 = Nothing

                        blnFound = False
                        For intCtr2 As Integer = 0 To 9
                            drow3 = .Rows(intCtr2)
                            ' Rows are filled in order, so the first row whose Meaning is still
                            ' DBNull marks the end of the pairs chosen so far.
                            If IsDBNull(drow3("Meaning")) Then Exit For
                            If drow3("Meaning") = strMeaning Then
                                blnFound = True
                                Exit For
                            End If
                            drow3 = Nothing
                        Next
                    Loop While blnFound = True

                    drow4 = .Rows(intCtr)
                    drow4("First") = strKana1
                    drow4("Second") = strKana2
                    drow4("Meaning") = strMeaning
                    drow4 = Nothing
                Next

                'randomly place the characters.
                For intCtr = 0 To 19
                    Randomize()
                    Do
                        ' Gives a slot from 0 to 19; the loop retries until it finds an unused
                        ' slot, so each of the twenty tiles is used exactly once.
                        intRand = CType(19 * Rnd(), Integer)
                    Loop Until arrRand(intRand) = False
                    arrRand(intRand) = True
                    arrValues(intCtr) = intRand
                Next

                'set the text of the labels.
                For intCtr = 0 To 9
                    drow4 = .Rows(intCtr)

                    ' Slots 0 to 9 take the first half of each pair and slots 10 to 19 the second;
                    ' +1 because hTable keys start at 1. For example, arrValues(3) = 7 places the
                    ' text on lblKana8.
                    With hTable(arrValues(intCtr) + 1)
                        .Text = drow4("First")
                        ' Both tiles of a pair carry the same Meaning as Tag, and the click
                        ' handler matches on Tag alone.
                        .Tag = drow4("Meaning")
                        .BorderStyle = BorderStyle.None
                        .BackColor = Color.White
                        .ForeColor = Color.Blue
                    End With

                    With hTable(arrValues(intCtr + 10) + 1)
                        .Text = drow4("Second")
                        .Tag = drow4("Meaning")
                        .BorderStyle = BorderStyle.None
                        .BackColor = Color.White
                        .ForeColor = Color.Red
                    End With

                    drow4 = Nothing
                Next
            End With

        Catch e As Exception
            ReportError(Name & ".DisplayCharacter", e)
        Finally
            dtblTemp.Dispose()
        End Try

    End Sub


    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Timer2.Tick
        ' Purpose: Sets up the game board and keeps track of time.
        ' Accepts: Nothing.
        ' 11/15/04.

        Dim blnReturn As Boolean
        Dim frmScores As frmScores

        lblPB.Left -= 1

        ' The bar moves one pixel per Timer2 tick, so time runs out after 200 ticks (200 seconds
        ' at 1000 ms). Pending matches are cleared first, so a pair made on the last tick can
        ' still finish the level.
        If lblPB.Left <= -200 Then
            Timer1_Tick(sender, e)
            ' Only Timer1_Tick sets blnAdvanced, and only when the board is empty; play then
            ' continues on the new level.
            If blnAdvanced = True Then
                blnAdvanced = False
                Exit Sub
            End If

            blnGameOver = True
            Timer2.Enabled = False
            ' FormID comes from this form's Tag ("1" in the designer), and frmScores receives the
            ' same ID.
            ExecuteQuery("Insert Into Scores (FormID, [Date], Score, [Level]) " _
                & "Values (" & Tag & ", #" & Today.Date & "#, " & intScore & ", " _
                & intLevel & ")")
            frmScores = New frmScores
            frmScores.intID = Convert.ToInt32(Tag)
            ' Centers the scores dialog over this form, shifted 35 pixels down.
            frmScores.Left = CType((Width / 2) - (frmScores.Width / 2) + Left, Integer)
            frmScores.Top = CType((Height / 2) - (frmScores.Height / 2) + Top + 35, Integer)
            frmScores.ShowDialog()
            blnReturn = frmScores.blnContinue
            frmScores.Dispose()

            If blnReturn = True Then
                Restart()
            Else
                Close()
            End If
        ElseIf lblPB.Left <= -150 Then
            lblPB.BackColor = Color.Red
        End If

    End Sub

#End Region

#Region " Pause Methods "

    Private Sub lblPaused_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lblPaused.Click

        ' A click is sent through the key handler as a space, so clicks and keys share one toggle.
        frmKanaMatch_KeyPress(sender, New KeyPressEventArgs(" "c))

    End Sub


    Private Sub frmKanaMatch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles MyBase.KeyPress

        If Asc(e.KeyChar) = 32 Or Asc(e.KeyChar) = 19 Then
            ' They pressed space bar or Ctrl+S.
        ElseIf e.KeyChar.ToString = "P" Then
            ' or if they clicked capital P ...
        ElseIf e.KeyChar.ToString = "p" Then
            ' or if they clicked small p
        Else
            Exit Sub
        End If

        ' While blnRunning is True, Timer3_Tick starts Timer2 and shows the pause button.
        blnRunning = Not (blnRunning)

        lblPause.BorderStyle = BorderStyle.Fixed3D
        lblResume.BorderStyle = BorderStyle.Fixed3D
        ' The toggle is applied 350 ms later by Timer3, so the pressed border on the buttons shows
        ' first.
        Timer3.Enabled = True

    End Sub


    Private Sub lblResume_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lblResume.Click

        frmKanaMatch_KeyPress(sender, New KeyPressEventArgs(" "c))

    End Sub


    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Purpose: Sets the lables to visible or invisible as needed to simulate a game
        '   pause.
        ' Accepts: Nothing.
        ' 12/20/04.

        If blnRunning = True Then
            lblResume.Visible = False
            lblPause.Visible = True
            lblPaused.Visible = False
            Timer2.Enabled = True
        Else
            lblResume.Visible = True
            lblPause.Visible = False
            lblPaused.BringToFront()
            lblPaused.Visible = True
            Timer2.Enabled = False
        End If
        lblResume.BorderStyle = BorderStyle.None
        lblPause.BorderStyle = BorderStyle.None
        Timer3.Enabled = False

    End Sub


    Private Sub lblPause_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lblPause.Click

        frmKanaMatch_KeyPress(sender, New KeyPressEventArgs(" "c))

    End Sub

#End Region

#Region " Closing "

    Private Sub frmKanaMatch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles MyBase.Closing

        ' Saved under the window text, which KanaMatch_Load passes to GetPosition.
        SavePosition(Text, CType(Left, String), CType(Top, String))

    End Sub

#End Region

End Class

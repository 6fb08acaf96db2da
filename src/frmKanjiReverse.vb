''' <summary>
''' Runs a reverse kanji quiz: a meaning or reading is shown in lblMeaning, chosen by the public
''' blnOn/blnKun/blnNanori flags, and the user picks the matching kanji from up to twelve labels.
''' GetData loads the question rows into dt. PrefetchKanji then prepares the next question in
''' strNext and preFetch, while DisplayCharacter waits on blnPrefetching, shows that question and at
''' once prefetches the one after. A click goes through CheckClick, which scores it against
''' lblMeaning.Tag, locks further clicks with blnGuessing and starts Timer1; the tick clears
''' highlights and moves intPlace on after a right answer or a third miss. At round end lblMeaning
''' turns into a restart button, and if rows were missed a retry replays only those rows; every
''' filter and option handler ends in Reload, with blnLoading keeping most of them from firing one
''' another.
''' </summary>
Public Class frmKanjiReverse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Question rows loaded by GetData; besides ID, the quiz field and Strokes, the code reads its
    ''' Random, RowID, Include and Incorrect columns, and uses Random and RowID values as row
    ''' indexes into dt itself.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' Position of the question on screen within the round, -1 before the first one; the round ends
    ''' when it reaches dt.Rows.Count, or lblTotal's number during a retry.
    ''' </summary>
    Dim intPlace As Integer
    Dim intCorrect As Integer
    ''' <summary>
    ''' Misses on the current question; at 3 the answer is revealed and the quiz moves on.
    ''' </summary>
    Dim intWrong As Integer
    Dim blnRandom As Boolean
    Dim blnRight As Boolean
    Dim blnWrong As Boolean
    ''' <summary>
    ''' Row index in dt of the question on screen, which CheckClick marks Incorrect or drops from
    ''' Include; PrefetchKanji sets it for the question already shown while it prepares the next.
    ''' </summary>
    Dim intCurrent As Integer
    ''' <summary>
    ''' True while a click is waiting on Timer1 or the round is over, so CheckClick ignores further
    ''' clicks.
    ''' </summary>
    Dim blnGuessing As Boolean
    Dim blnFinished As Boolean
    Dim blnRetry As Boolean
    ''' <summary>
    ''' Starts True so the SelectedIndex assignments in Load don't run their change handlers before
    ''' the data exists.
    ''' </summary>
    Dim blnLoading As Boolean = True
    ''' <summary>
    ''' True while a key is held on the form, which makes ChangeIncluded ignore checkbox changes.
    ''' </summary>
    Dim blnBusy As Boolean
    Dim blnShow As Boolean
    Dim blnLoaded As Boolean
    Dim blnOptions As Boolean
    ''' <summary>
    ''' Set by PrefetchKanji for its whole run and cleared in its Finally; DisplayCharacter spins
    ''' until it is False.
    ''' </summary>
    Dim blnPrefetching As Boolean
    Dim blnNormalMode As Boolean
    Dim blnDifficultMode As Boolean
    ''' <summary>
    ''' Maps keys 1 to 12 to the kanji labels so the code can address a label by slot number.
    ''' </summary>
    Dim hTable As New Hashtable
    Dim strGrade As String = "1"
    Dim strField As String
    ''' <summary>
    ''' The ten flags mirror chk1 to chk10 and are passed to modDB.GetDataTable in GetData.
    ''' </summary>
    Dim bln1 As Boolean = True
    Dim bln2 As Boolean = True
    Dim bln3 As Boolean = True
    Dim bln4 As Boolean = True
    Dim bln5 As Boolean = True
    Dim bln6 As Boolean = True
    Dim bln7 As Boolean = True
    Dim bln8 As Boolean = True
    Dim bln9 As Boolean = True
    Dim bln10 As Boolean = True
    ''' <summary>
    ''' Slots 1 to 12 hold the kanji ID to show in the matching label for the next question.
    ''' </summary>
    Dim preFetch(13) As String
    ''' <summary>
    ''' Next question: 0 is the text for lblMeaning, 1 the answer ID, 2 the slot that holds the
    ''' answer, 3 the number of slots in use.
    ''' </summary>
    Dim strNext(4) As String
    ''' <summary>
    ''' Read once in Load to pick the quiz field, with priority On, then Kun, then Nanori, else
    ''' Meaning; set them before the form loads.
    ''' </summary>
    Public blnOn As Boolean
    Public blnKun As Boolean
    Public blnNanori As Boolean

    Private Sub frmKanjiReverse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        blnLoading = True

        ' The position is stored under the window caption, the same key the Closing handler saves
        ' to.
        Dim pos As Point = GetPosition(Me.Text)
        Me.Left = pos.X
        Me.Top = pos.Y

        Try

            ' A failure here or in GetData is shown in a message box, and the Finally still clears
            ' blnLoading so the form stays usable.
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

            cboDifficulty.SelectedIndex = 0

            If blnOn = True Then
                strField = "On"
            ElseIf blnKun = True Then
                strField = "Kun"
            ElseIf blnNanori = True Then
                strField = "Nanori"
            Else
                strField = "Meaning"
            End If

            ' Readings use a Japanese font; passing 128 as the GDI charset selects the Shift-JIS
            ' set.
            If blnOn = True OrElse blnKun = True OrElse blnNanori = True Then lblMeaning.Font = New Font("MS Gothic", 12, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))

            ' GetData needs -1 here: it prefetches the question for intPlace + 1, then steps
            ' intPlace to 0 and displays it.
            intPlace = -1

            GetData()

            ToolTip1.SetToolTip(lblTotal, "Total selected kanji for current grade level")
            ToolTip1.SetToolTip(lblCurrent, "Current position")
            ToolTip1.SetToolTip(lblCorrect, "Total correct")
            ' blnLoading is still True, so these two assignments don't start a Reload.
            ddlOrder.SelectedIndex = 0
            ddlGrade.SelectedIndex = 0

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            blnLoading = False
            blnLoaded = True

        End Try

    End Sub

    ''' <summary>
    ''' Shows the question PrefetchKanji prepared last, then prefetches the following one, so a
    ''' question is always ready before it is asked.
    ''' </summary>
    Private Sub DisplayCharacter()

        ' DoEvents lets the UI keep running while a prefetch is in progress, and the loop ends
        ' once blnPrefetching is False.
        Do
            Application.DoEvents()
        Loop While blnPrefetching

        lblMeaning.Text = strNext(0)
        lblMeaning.Tag = strNext(1)

        ' Every label in use gets the answer slot as its Tag, so after three misses CheckClick can
        ' find the answer label from whichever label was clicked.
        For i As Integer = 1 To Convert.ToInt32(strNext(3))
            hTable(i).Tag = strNext(2)
            hTable(i).Text = preFetch(i) 'display kanji
            hTable(i).Enabled = True
        Next

        ' Labels beyond the slot count are cleared and disabled; for example, with 8 slots, labels
        ' 9 to 12 are blank.
        For i As Integer = Convert.ToInt32(strNext(3)) + 1 To 12
            hTable(i).Text = String.Empty
            hTable(i).Enabled = False
        Next
        Application.DoEvents()

        PrefetchKanji()

    End Sub

    ''' <summary>
    ''' Fills strNext and preFetch with the question after the one at intPlace and sets intCurrent
    ''' to the row on screen; Retry mode takes precedence over Random order.
    ''' </summary>
    Private Sub PrefetchKanji()

        Try

            ' Once the question at intPlace is the last row of dt, nothing can follow, so only
            ' intCurrent is set and strNext keeps its previous contents.
            If intPlace >= dt.Rows.Count - 1 Then
                If blnRandom = True Then
                    intCurrent = CInt(dt.Rows(intPlace).Item("Random"))
                Else
                    intCurrent = intPlace
                End If
                Exit Sub
            End If

            blnPrefetching = True

            Dim DR() As DataRow
            Dim intFirst As Integer 'first kanji id including current kanji value, use to set intCurrent

            If blnRandom = True AndAlso blnRetry = False Then

                ' Before the first question nothing is on screen, so current and next are both the
                ' row named by the first Random value.
                If intPlace = -1 Then
                    intFirst = CInt(dt.Rows(0).Item("Random"))
                    intCurrent = intFirst
                Else
                    intCurrent = CInt(dt.Rows(intPlace).Item("Random"))
                    intFirst = CInt(dt.Rows(intPlace + 1).Item("Random"))
                End If

            ElseIf blnRetry = True Then

                ' In retry, rows answered right are dropped from Include and rows missed again
                ' become Incorrect, so DR(0) is the question on screen and DR(1) the next.
                DR = dt.Select("Include = True And Incorrect = False")
                intCurrent = CInt(DR(0).Item("RowID"))

                If intPlace = -1 Then
                    intFirst = CInt(DR(0).Item("RowID"))
                ElseIf intPlace > -1 And DR.Length > 1 Then

                    intFirst = CInt(DR(1).Item("RowID"))
                Else
                    ' No row left after the current one; the Finally still clears blnPrefetching.
                    Exit Sub
                End If


                DR = Nothing

            Else

                ' In order mode the row index equals the position, so current is intPlace and next
                ' is intPlace + 1.
                intFirst = (intPlace + 1)
                intCurrent = intPlace

            End If

            ' The question text comes from the field picked in Load, and the ID is what the labels
            ' display and what CheckClick compares against.
            strNext(0) = dt.Rows(intFirst).Item(strField)
            strNext(1) = dt.Rows(intFirst).Item("ID")

            Dim strSQL As String
            Dim intStrokes As Integer
            Dim intMinStrokes As Integer
            Dim intMaxStrokes As Integer

            Dim dtIDs As DataTable
            Dim newKanji As DataRow
            Dim intNewKanji As Integer
            Dim replacementFound() As DataRow

            If cboDifficulty.SelectedIndex = 1 Then 'challenging

                intStrokes = CInt(dt.Rows(intFirst).Item("Strokes"))
                intMinStrokes = intStrokes - 2
                intMaxStrokes = intStrokes + 6

                ' Candidates share a group with the answer and have from 2 fewer to 6 more
                ' strokes. For example, 10 strokes gives 8 to 16.
                ' A kanji that shares several groups with the answer is listed once.
                strSQL = "SELECT Distinct Top 30 KanjiGroups.Kanji as ID, StrokeCount FROM KanjiGroups " &
                "WHERE KanjiGroups.GroupID In (" & _
                "SELECT Distinct KanjiGroups.GroupID FROM KanjiGroups " & _
                "WHERE KanjiGroups.Kanji = '" & Replace(strNext(1), "'", "''") & "') And StrokeCount >= " & intMinStrokes & _
                " And StrokeCount <= " & intMaxStrokes & " Order By StrokeCount"

                dtIDs = modDB.GetDataTable(strSQL, False, True, True, True, True, True, True, True, True, True, True)

                ' Fewer than 13 related candidates are topped up with random rows from the current
                ' set, as far as it has IDs that are not listed yet.
                If dtIDs.Rows.Count < 13 Then

                    DR = dt.Select("Random <= 26")
                    ' Counts the pool rows whose ID is not yet among the candidates, which caps
                    ' how many can be added.
                    Dim intFree As Integer = DR.Count(Function(r) dtIDs.Select("ID = '" & r.Item("ID") & "'").Length = 0)

                    ' The loop runs Min(...) + 1 times, adding one new ID each time; for example,
                    ' 5 candidates and 20 free IDs gives i from 8 down to 0, adding 9 rows for 14
                    ' in all.
                    For i As Integer = Math.Min(13 - dtIDs.Rows.Count, intFree - 1) To 0 Step -1

                        intNewKanji = CInt(Rnd() * (DR.Length - 1))
                        replacementFound = dtIDs.Select("ID = '" & DR(intNewKanji).Item("ID") & "'")

                        If replacementFound.Length > 0 Then
                            ' Drawing an ID already listed raises i again, so the iteration
                            ' repeats until a new ID is added.
                            i += 1
                        Else
                            newKanji = dtIDs.NewRow
                            newKanji("ID") = DR(intNewKanji).Item("ID")
                            dtIDs.Rows.Add(newKanji)
                        End If

                    Next

                End If

            End If

            Dim intMax As Integer

            For i As Integer = 1 To 12
                preFetch(i) = String.Empty
            Next

            'set intMax
            If dt.Rows.Count < 12 Then
                intMax = dt.Rows.Count
                If cboDifficulty.SelectedIndex = 1 AndAlso dtIDs.Rows.Count > intMax Then

                    ' A small set in challenging mode can still fill more slots from the related
                    ' candidates; for example, 8 rows and 15 candidates gives 12 slots.
                    intMax = IIf(dtIDs.Rows.Count >= 12, 12, dtIDs.Rows.Count)
                End If
            Else
                intMax = 12
            End If

            strNext(3) = intMax

            ' CInt rounds, so intMax 12 gives Rnd() * 11 rounded to 0..11, plus 1, which is slot 1
            ' to 12. Slots 1 and 12 come up about half as often as the middle slots.
            Dim intSelect As Integer = CInt(Rnd() * (intMax - 1)) + 1

            System.Diagnostics.Debug.WriteLine("Max: " & intMax & " Chosen: " & intSelect)

            strNext(2) = intSelect  'return this value
            preFetch(intSelect) = strNext(1)  'display this character

            ' Fills every other slot with a random distractor; challenging mode draws from the
            ' related candidates and normal mode from the whole set.
            For i As Integer = 1 To intMax
                If i <> intSelect Then
                    Randomize()
                    Dim blnContinue As Boolean = False
                    Dim intKanjiIndex As Integer
                    Dim strKanjiID As String
                    ' This loop ends only when it draws an ID not already in preFetch, so the pool
                    ' it draws from must hold at least intMax distinct IDs.
                    Do
                        ' Randomize reseeds from the system timer before each draw.
                        Randomize()
                        If cboDifficulty.SelectedIndex = 1 Then
                            intKanjiIndex = CInt((dtIDs.Rows.Count - 1) * Rnd())
                            strKanjiID = dtIDs.Rows(intKanjiIndex).Item("ID")
                        Else
                            intKanjiIndex = CInt((dt.Rows.Count - 1) * Rnd())
                            strKanjiID = dt.Rows(intKanjiIndex).Item("ID")
                        End If

                        'check that id is not the same as any other id prefetched
                        'and that current kanji is not entered into prefetch array more than once
                        If preFetch(1) <> strKanjiID AndAlso _
                        preFetch(2) <> strKanjiID AndAlso _
                        preFetch(3) <> strKanjiID AndAlso _
                        preFetch(4) <> strKanjiID AndAlso _
                        preFetch(5) <> strKanjiID AndAlso _
                        preFetch(6) <> strKanjiID AndAlso _
                        preFetch(7) <> strKanjiID AndAlso _
                        preFetch(8) <> strKanjiID AndAlso _
                        preFetch(9) <> strKanjiID AndAlso _
                        preFetch(10) <> strKanjiID AndAlso _
                        preFetch(11) <> strKanjiID AndAlso _
                        preFetch(12) <> strKanjiID Then

                            preFetch(i) = strKanjiID
                            blnContinue = True

                        End If

                    Loop Until blnContinue = True

                End If
            Next

        Catch ex As Exception
            MsgBox("Error in PrefetchKanji: " & ex.Message)
        Finally
            blnPrefetching = False
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all twelve labels; a label with a 3D border was clicked already and waits
    ''' for Timer1 to reset it.
    ''' </summary>
    Private Sub lblKanji_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblKanji1.Click, lblKanji2.Click, lblKanji3.Click, _
                                                                                                                lblKanji4.Click, lblKanji5.Click, lblKanji6.Click, _
                                                                                                                lblKanji7.Click, lblKanji8.Click, lblKanji9.Click, _
                                                                                                                lblKanji10.Click, lblKanji11.Click, lblKanji12.Click

        If DirectCast(sender, System.Windows.Forms.Label).BorderStyle = BorderStyle.None Then
            CheckClick(sender)
        End If

    End Sub

    ''' <summary>
    ''' Runs once after each scored click: it restores the normal look, then moves on after a right
    ''' answer or a third miss, or leaves the same question up after a lesser miss.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False

        For i As Integer = 1 To 12
            hTable(i).BorderStyle = BorderStyle.None
            hTable(i).BackColor = Color.White
        Next

        lblMeaning.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblMeaning.Width = 272
        lblMeaning.Top = 160
        lblMeaning.Height = 80
        lblMeaning.ForeColor = Color.Blue

        lblRetry.BorderStyle = System.Windows.Forms.BorderStyle.None

        ' Set at a round end with misses; a Restart click (not Retry) therefore reloads the data
        ' from scratch here.
        If blnFinished = True AndAlso blnRetry = False Then
            blnFinished = False
            blnRight = False
            intPlace = -1
            GetData()
        End If

        If blnRight = True Then

            intPlace += 1

            lblCorrect.Text = intCorrect.ToString

            ' End of round: lblMeaning becomes the Restart button, and clicks stay locked because
            ' blnGuessing stays True.
            If intPlace = IIf(blnRetry = False, dt.Rows.Count, Convert.ToInt32(lblTotal.Text)) Then

                lblMeaning.Text = "Restart"
                lblMeaning.Height = 56
                lblMeaning.Top = 176
                blnGuessing = True
                Dim dr() As DataRow
                dr = dt.Select("Incorrect = True")

                ' With misses left, lblMeaning shrinks to lblRetry's width so the retry option
                ' shares the space.
                If dr.Length > 0 Then
                    lblMeaning.Width = lblRetry.Width
                    blnFinished = True
                End If

            Else

                lblCurrent.Text = (intPlace + 1).ToString
                DisplayCharacter()
                ' At the first retry question a second prefetch runs before any answer is given.
                If blnRetry = True AndAlso intPlace = 0 Then PrefetchKanji()

            End If
        End If

        If intWrong = 3 Then

            intWrong = 0
            blnWrong = False

            intPlace += 1

            ' lblKanji1 carries the answer slot in its Tag like every label in use, so this
            ' addresses the label that was highlighted yellow.
            hTable(Convert.ToInt32(lblKanji1.Tag)).backcolor = Color.White

            If intPlace = IIf(blnRetry = False, dt.Rows.Count, Convert.ToInt32(lblTotal.Text)) Then

                lblMeaning.Text = "Restart"
                lblMeaning.Height = 56
                lblMeaning.Top = 176
                blnGuessing = True

                Dim dr() As DataRow
                dr = dt.Select("Incorrect = True")

                If dr.Length > 0 Then
                    lblMeaning.Width = lblRetry.Width
                    blnFinished = True
                End If

            Else

                lblCurrent.Text = (intPlace + 1).ToString
                DisplayCharacter()

            End If

        End If

        ' Clicks are unlocked only while questions remain; after the round they stay blocked until
        ' Restart or Retry.
        If intPlace < IIf(blnRetry = False, dt.Rows.Count, Convert.ToInt32(lblTotal.Text)) Then blnGuessing = False

    End Sub

    ''' <summary>
    ''' Scores a click by comparing the label's text with the answer ID in lblMeaning.Tag, updates
    ''' dt's flags and counters, and sets how long Timer1 shows the result.
    ''' </summary>
    Private Sub CheckClick(ByVal sender As Object)

        Try

            Dim intID As Integer
            ' Blocks a second click until Timer1_Tick clears blnGuessing.
            If blnGuessing = True Then Exit Sub
            blnGuessing = True

            blnRight = False

            DirectCast(sender, System.Windows.Forms.Label).BorderStyle = BorderStyle.Fixed3D

            If DirectCast(sender, System.Windows.Forms.Label).Text = lblMeaning.Tag Then
                blnRight = True
                ' A row answered right without any miss leaves Include, which also removes it from
                ' the retry list in PrefetchKanji.
                If dt.Rows(intCurrent).Item("Incorrect") = False Then dt.Rows(intCurrent).Item("Include") = False
                intWrong = 0
                ' A question counts as correct only if it was answered right with no earlier miss.
                If blnWrong = False Then intCorrect += 1
                blnWrong = False
                Timer1.Interval = 350
            Else
                blnWrong = True
                dt.Rows(intCurrent).Item("Incorrect") = True
                intWrong += 1
                DirectCast(sender, System.Windows.Forms.Label).BackColor = Color.Red
                lblMeaning.ForeColor = Color.Red
                blnRight = False
                ' Display delays: 350 ms after a right answer, 750 ms after a miss, and 3000 ms
                ' once the third miss reveals the answer.
                Timer1.Interval = 750
            End If

            If intWrong = 3 Then

                DirectCast(sender, System.Windows.Forms.Label).BorderStyle = BorderStyle.None
                ' The clicked label's Tag is the answer slot, so the answer label gets the yellow
                ' raised look.
                intID = Convert.ToInt32(DirectCast(sender, System.Windows.Forms.Label).Tag)
                hTable(intID).BackColor = Color.Yellow
                hTable(intID).BorderStyle = BorderStyle.Fixed3D
                Timer1.Interval = 3000

            End If

            Timer1.Enabled = True

        Catch ex As Exception
            MsgBox("Error in CheckClick: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Acts only at round end, when lblMeaning shows "Restart": it clears every row's flags and
    ''' prepares the first question; the tick then shows it or, after a round with misses, reloads.
    ''' </summary>
    Private Sub lblMeaning_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMeaning.Click

        If intPlace = IIf(blnRetry = False, dt.Rows.Count, Convert.ToInt32(lblTotal.Text)) Then
            intPlace = -1
            intCorrect = 0
            blnGuessing = False
            blnWrong = False
            blnRetry = False
            lblMeaning.BorderStyle = BorderStyle.Fixed3D
            For i As Integer = 0 To dt.Rows.Count - 1
                dt.Rows(i).Item("Incorrect") = False
                dt.Rows(i).Item("Include") = True
            Next
            PrefetchKanji()
            Timer1.Interval = 250
            Timer1.Enabled = True
        End If

    End Sub

    Private Sub GetData()
        Dim JLPTString As String = String.Empty
        Dim strSQL As String
        ' A JLPT selection takes precedence over the grade; the handlers clear one combo when the
        ' other is set.
        If ddlJLPT.SelectedIndex > -1 Then
            JLPTString = "Where JLPT" & Convert.ToInt32(ddlJLPT.Text) & " = True "
            If chkExclude.Checked Then
                ' With chkExclude, kanji that also belong to higher-numbered levels are left out;
                ' for example, level 2 gives Where JLPT2 = True And JLPT3 = False And JLPT4 =
                ' False.
                For i As Integer = Convert.ToInt32(ddlJLPT.Text) + 1 To 4
                    JLPTString &= " And JLPT" & i & " = False "
                Next
            End If

        End If
        ' Reading modes skip kanji with no such reading; Meaning mode doesn't filter. In all modes
        ' a stroke count of 0 sorts as 99, so those rows come last.
        If blnOn = True Then
            If ddlJLPT.SelectedIndex > -1 Then
                strSQL = "SELECT ID, [On], Strokes From Kanji " & JLPTString & " And [On] Is Not Null Order By IIf([Strokes]=0,99,[Strokes])"
            Else
                strSQL = "SELECT ID, [On], Strokes From Kanji Where Grade = " & "'" & Replace(strGrade, "'", "''") & "' And [On] Is Not Null Order By IIf([Strokes]=0,99,[Strokes])"
            End If
        ElseIf blnKun = True Then
            If ddlJLPT.SelectedIndex > -1 Then
                strSQL = "SELECT ID, Kun, Strokes From Kanji " & JLPTString & " And Kun Is Not Null Order By IIf([Strokes]=0,99,[Strokes])"
            Else
                strSQL = "SELECT ID, Kun, Strokes From Kanji Where Grade = " & "'" & Replace(strGrade, "'", "''") & "' And Kun Is Not Null Order By IIf([Strokes]=0,99,[Strokes])"
            End If
        ElseIf blnNanori = True Then
            If ddlJLPT.SelectedIndex > -1 Then
                strSQL = "SELECT ID, Nanori, Strokes From Kanji " & JLPTString & " And Nanori Is Not Null Order By IIf([Strokes]=0,99,[Strokes])"
            Else
                strSQL = "SELECT ID, Nanori, Strokes From Kanji Where Grade = " & "'" & Replace(strGrade, "'", "''") & "' And Nanori Is Not Null Order By IIf([Strokes]=0,99,[Strokes])"
            End If
        Else
            If ddlJLPT.SelectedIndex > -1 Then
                strSQL = "SELECT ID, Meaning, Strokes From Kanji " & JLPTString & " Order By IIf([Strokes]=0,99,[Strokes])"
            Else
                strSQL = "SELECT ID, Meaning, Strokes From Kanji Where Grade = " & "'" & Replace(strGrade, "'", "''") & "' Order By IIf([Strokes]=0,99,[Strokes])"
            End If
        End If

        ' Callers must set intPlace to -1 first, since the steps below prefetch intPlace + 1 and
        ' then step it to 0.
        dt = modDB.GetDataTable(strSQL, True, bln1, bln2, bln3, bln4, bln5, bln6, bln7, bln8, bln9, bln10)

        lblCorrect.Text = "0"
        lblCurrent.Text = "1"
        lblTotal.Text = dt.Rows.Count
        PrefetchKanji()
        intPlace += 1
        DisplayCharacter()

    End Sub

    ''' <summary>
    ''' Resets the score, position and round state, restores lblMeaning's normal size after a round
    ''' end, and reloads the data with the current filters.
    ''' </summary>
    Private Sub Reload()

        SetCursor(Me)

        intCorrect = 0
        intPlace = -1
        intWrong = 0

        blnGuessing = False
        blnWrong = False
        blnFinished = False
        blnRetry = False

        lblMeaning.Width = 272
        lblMeaning.Top = 160
        lblMeaning.Height = 80

        GetData()
        ClearCursor(Me)

    End Sub

    ''' <summary>
    ''' Starts a round of only the missed rows: they become Include and not Incorrect, the rest
    ''' leave Include, and lblTotal becomes the count of missed rows.
    ''' </summary>
    Private Sub lblRetry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRetry.Click

        lblRetry.BorderStyle = BorderStyle.Fixed3D

        blnRetry = True

        Dim intCount As Integer

        For i As Integer = 0 To dt.Rows.Count - 1
            If dt.Rows(i).Item("Incorrect") = False Then
                dt.Rows(i).Item("Include") = False
            Else
                intCount += 1
                dt.Rows(i).Item("Incorrect") = False
                dt.Rows(i).Item("Include") = True
            End If
        Next

        lblTotal.Text = intCount

        dt.AcceptChanges()

        intPlace = -1

        PrefetchKanji()

        ' Makes the next Timer1 tick step intPlace from -1 to 0 and display the first retry
        ' question.
        blnRight = True

        intCorrect = 0

        Timer1.Interval = 250
        Timer1.Enabled = True

    End Sub

    Private Sub ddlGrade_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlGrade.SelectedIndexChanged

        ' Setting ddlJLPT below would fire its handler, which would clear this combo and reload;
        ' blnLoading stops that.
        If blnLoading = True Then Exit Sub

        blnLoading = True

        ddlJLPT.SelectedIndex = -1
        chkExclude.Enabled = False

        strGrade = ddlGrade.SelectedItem

        Reload()

        blnLoading = False

    End Sub

    ''' <summary>
    ''' Copies the ten checkboxes into the flags used by GetData and reloads, ignoring changes while
    ''' loading or while a key is held.
    ''' </summary>
    Private Sub ChangeIncluded(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk1.CheckedChanged, chk2.CheckedChanged, chk3.CheckedChanged, chk4.CheckedChanged, _
                                                                                                    chk5.CheckedChanged, chk6.CheckedChanged, chk7.CheckedChanged, chk8.CheckedChanged, chk9.CheckedChanged, _
                                                                                                    chk10.CheckedChanged
        If blnLoading Or blnBusy Then Exit Sub

        bln1 = chk1.Checked
        bln2 = chk2.Checked
        bln3 = chk3.Checked
        bln4 = chk4.Checked
        bln5 = chk5.Checked
        bln6 = chk6.Checked
        bln7 = chk7.Checked
        bln8 = chk8.Checked
        bln9 = chk9.Checked
        bln10 = chk10.Checked

        ' If every box is cleared, chk1 is checked again so at least one flag stays set.
        If bln1 = False AndAlso _
        bln2 = False AndAlso _
        bln3 = False AndAlso _
        bln4 = False AndAlso _
        bln5 = False AndAlso _
        bln6 = False AndAlso _
        bln7 = False AndAlso _
        bln8 = False AndAlso _
        bln9 = False AndAlso _
        bln10 = False Then
            bln1 = True
            chk1.Checked = True
        End If

        Reload()

    End Sub

    ''' <summary>
    ''' Toggles the options area by resizing the form between 440 and 328 pixels; blnOptions ignores
    ''' further clicks until Timer2 undoes the pressed look.
    ''' </summary>
    Private Sub lblOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOptions.Click
        If blnOptions = True Then Exit Sub
        blnOptions = True
        blnShow = Not blnShow
        picArrowDown.Visible = Not blnShow
        picArrowUp.Visible = Not picArrowDown.Visible
        ' Shifting the arrows by one pixel and raising the border give a pressed look, which
        ' Timer2_Tick reverses after 350 ms.
        picArrowDown.Left += 1
        picArrowUp.Left += 1
        DirectCast(sender, Label).BorderStyle = BorderStyle.Fixed3D
        Timer2.Interval = 350
        Timer2.Enabled = True
        Me.Height = IIf(blnShow = True, 440, 328)

    End Sub

    Private Sub frmKanjiReverse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        blnBusy = True
    End Sub

    Private Sub frmKanjiReverse_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        blnBusy = False
    End Sub

    Private Sub picArrowDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picArrowDown.Click
        lblOptions_Click(lblOptions, e)
    End Sub

    Private Sub picArrowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picArrowUp.Click
        lblOptions_Click(lblOptions, e)
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        lblOptions.BorderStyle = BorderStyle.None
        picArrowDown.Left -= 1
        picArrowUp.Left -= 1
        Timer2.Enabled = False
        blnOptions = False
    End Sub

    Private Sub frmKanjiReverse_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        SavePosition(Me.Text, Me.Left, Me.Top)

    End Sub

    Private Sub frmKanjiReverse_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        SaveOpenState(Me.Text)

    End Sub

    Private Sub ddlJLPT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlJLPT.SelectedIndexChanged
        If blnLoading Then Exit Sub
        ' A JLPT choice clears the grade and enables chkExclude, which only affects the JLPT
        ' filter in GetData.
        blnLoading = True
        ddlGrade.SelectedIndex = -1
        chkExclude.Enabled = True
        Reload()
        blnLoading = False
    End Sub

    Private Sub ddlOrder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlOrder.SelectedIndexChanged
        If blnLoading Then Exit Sub
        ' Index 0 is in order; any other index uses the Random column order.
        blnRandom = ddlOrder.SelectedIndex <> 0
        Reload()
    End Sub

    Private Sub cboDifficulty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDifficulty.SelectedIndexChanged
        ' blnLoaded is False until Load finishes, so setting the difficulty combo during Load
        ' doesn't reload.
        If blnLoading OrElse Not blnLoaded Then Exit Sub
        Reload()
    End Sub

    Private Sub chkExclude_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExclude.CheckedChanged
        ' This handler has no guard of its own; blnLoading is held for the whole Reload.
        blnLoading = True
        Reload()
        blnLoading = False
    End Sub
End Class

Option Explicit On

Public Class frmKanaChoice

    ''' <summary>
    ''' The kana rows with Character and Meaning columns. The code also reads and writes Random,
    ''' RowID, Include and Incorrect on each row, and uses RowID directly as an index into Rows.
    ''' </summary>
    Private dt As DataTable
    ''' <summary>
    ''' The position in the current run, starting at 0. It is set to -1 before a restart so that the
    ''' increment in the next Timer1 tick lands on 0.
    ''' </summary>
    Private intPlace As Integer
    ''' <summary>
    ''' Counts prompts answered right on the first click. A right click after a wrong one is not
    ''' counted.
    ''' </summary>
    Private intCorrect As Integer
    ''' <summary>
    ''' Counts wrong clicks on the current prompt. The third wrong click reveals the answer and
    ''' moves on.
    ''' </summary>
    Private intWrong As Integer
    Private blnRandom As Boolean
    ''' <summary>
    ''' A right click sets this, so that the next Timer1 tick advances to the next prompt.
    ''' </summary>
    Private blnRight As Boolean
    ''' <summary>
    ''' Records that the current prompt has already had a wrong click.
    ''' </summary>
    Private blnWrong As Boolean
    ''' <summary>
    ''' While this is True, clicks on the answer labels are ignored. Each click sets it, and Timer1
    ''' clears it unless the run has ended.
    ''' </summary>
    Private blnGuessing As Boolean
    ''' <summary>
    ''' Set when a run ends with wrongly answered rows still marked.
    ''' </summary>
    Private blnFinished As Boolean
    Private blnShow As Boolean
    ''' <summary>
    ''' Maps keys 1 to 8 to the eight answer labels, so that slots can be addressed by number. The
    ''' values come back as Object, so member calls on them are late-bound.
    ''' </summary>
    Private hTable As New Hashtable
    ''' <summary>
    ''' Blocks a second options toggle until Timer2 clears it.
    ''' </summary>
    Private blnOptions As Boolean
    ''' <summary>
    ''' GetData reads this during Load, so it must be set before the form loads.
    ''' </summary>
    Public blnHiragana As Boolean
    Public blnReverse As Boolean
    Public blnRetry As Boolean
    ''' <summary>
    ''' True while a key is held down. ChangeIncluded ignores checkbox changes during that time.
    ''' </summary>
    Private blnBusy As Boolean
    ''' <summary>
    ''' Starts True so that handlers fired while Load sets up the controls do nothing.
    ''' </summary>
    Private blnLoading As Boolean = True
    ' The prompt's two fonts, made once: 24 pt for a kana or meaning, 13 pt for "restart".
    Private fntCharacter As New Font("MS Gothic", 24.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
    Private fntRestart As New Font("MS Gothic", 13.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))

    ''' <summary>
    ''' Row index of the prompt on screen.
    ''' </summary>
    Private intCurrent As Integer
    ''' <summary>
    ''' The slot, from 1 to 8, that holds the correct answer.
    ''' </summary>
    Private intAnswer As Integer
    ''' <summary>
    ''' Checkbox states passed to GetDataTable. All of them start selected.
    ''' </summary>
    Private bln1 As Boolean = True
    Private bln2 As Boolean = True
    Private bln3 As Boolean = True
    Private bln4 As Boolean = True
    Private bln5 As Boolean = True
    Private bln6 As Boolean = True
    Private bln7 As Boolean = True
    Private bln8 As Boolean = True
    Private bln9 As Boolean = True
    Private bln10 As Boolean = True

    Private Sub frmKanaChoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            blnLoading = True
            ' hTable must be filled before GetData runs, because GetData calls DisplayCharacter,
            ' which writes to the labels through it.
            hTable.Add(1, lblMeaning1)
            hTable.Add(2, lblMeaning2)
            hTable.Add(3, lblMeaning3)
            hTable.Add(4, lblMeaning4)
            hTable.Add(5, lblMeaning5)
            hTable.Add(6, lblMeaning6)
            hTable.Add(7, lblMeaning7)
            hTable.Add(8, lblMeaning8)
            GetData()
            ToolTip1.SetToolTip(lblTotal, "Total selected kana")
            ToolTip1.SetToolTip(lblCurrent, "Current position")
            ToolTip1.SetToolTip(lblCorrect, "Total correct")
            ' This runs while blnLoading is still True, so ddlOrder_SelectedIndexChanged skips its
            ' Reload.
            ddlOrder.SelectedIndex = 0
            blnLoading = False

            ' Restores the position that the Closing handler saves under the same window title.
            Dim pPosition As System.Drawing.Point = GetPosition(Me.Text)
            Me.Left = pPosition.X
            Me.Top = pPosition.Y
        Catch ex As Exception
            ReportError(Me.Name & ".Load", ex)
        End Try
    End Sub

    Private Sub GetData()
        Try
            Dim strQuery As String
            ' Picks the Hiragana or Katakana column by blnHiragana. It keeps only rows in groups
            ' below 6 that have both a character and a meaning.
            strQuery = "Select " & IIf(blnHiragana, "Hiragana", "Katakana") & " As [Character], Meaning " & _
                    "From Kana " & _
                    "Where " & IIf(blnHiragana, "Hiragana", "Katakana") & " Is Not Null And Meaning Is Not Null " & _
                    "And [Group] < 6 Order By Basic, RecordID"

            dt = GetDataTable(strQuery, True, bln1, bln2, bln3, bln4, bln5, bln6, bln7, bln8, bln9, bln10)
            lblCorrect.Text = "0"
            lblCurrent.Text = "1"
            ' The full set's row count. In retry mode, lblRetry_Click replaces it with the number
            ' of rows to retry, and Timer1 uses it as the end of the run.
            lblTotal.Text = dt.Rows.Count

            DisplayCharacter()
        Catch ex As Exception
            ReportError(Me.Name & ".GetData", ex)
        End Try
    End Sub

    Private Sub DisplayCharacter()
        Try
            Dim intLoop As Integer

            ' Clears all eight slots first, because the distractor check below compares against
            ' every label and would otherwise see the previous prompt's values.
            For intLoop = 1 To 8
                hTable(intLoop).Tag = String.Empty
                hTable(intLoop).Text = String.Empty
            Next

            Dim dRows As DataRow()

            ' Random mode maps the position through the row's Random column. Retry mode ignores
            ' intPlace and takes the first row that is still included and not missed, because
            ' right answers drop rows from Include. Otherwise the position is the row index.
            If blnRandom AndAlso blnRetry = False Then
                intCurrent = CInt(dt.Rows(intPlace)("Random"))
            ElseIf blnRetry Then
                dRows = dt.Select("Include = True And Incorrect = False")
                intCurrent = CInt(dRows(0)("RowID"))
                dRows = Nothing
            Else
                intCurrent = intPlace
            End If

            ' Forward mode shows the character and keeps the meaning in Tag; reverse mode swaps
            ' them. The answer slot gets the two crossed, so its Tag equals the prompt text, which
            ' is what CheckClick compares.
            If blnReverse = False Then
                lblCharacter.Tag = dt.Rows(intCurrent).Item("Meaning")
                lblCharacter.Text = CStr(dt.Rows(intCurrent).Item("Character"))
            Else
                lblCharacter.Text = CStr(dt.Rows(intCurrent).Item("Meaning"))
                lblCharacter.Tag = dt.Rows(intCurrent).Item("Character")
            End If

            Dim intRnd As Integer
            Dim blnUnique As Boolean
            Dim strCharacter As String
            Dim strMeaning As String

            ' Rnd returns at least 0 and less than 1. Times 7 and rounded by CInt, that gives 0 to
            ' 7, so the slot is 1 to 8. For example, 0.99 gives 6.93, which rounds to 7, so slot
            ' 8.
            intAnswer = CInt(Rnd() * 7) + 1
            hTable(intAnswer).Tag = lblCharacter.Text
            hTable(intAnswer).Text = lblCharacter.Tag

            ' A set with fewer than eight distinct meanings leaves the slots past them empty.
            Dim intMeanings As Integer = dt.DefaultView.ToTable(True, "Meaning").Rows.Count - 1
            For intLoop = 1 To 8
                ' The correct meaning is not counted. With five distinct meanings, intMeanings
                ' starts at 4, so four distractors are placed and three slots stay blank.
                If Not intLoop = intAnswer AndAlso intMeanings > 0 Then
                    intMeanings -= 1
                    Randomize()
                    blnUnique = Nothing
                    ' Draws rows until one has a meaning that is on no label yet; intMeanings
                    ' counts the ones still left.
                    Do
                        Randomize()
                        ' Scaling by Count - 1 and rounding gives a row index from 0 to Count - 1.
                        intRnd = CInt(Rnd() * (dt.Rows.Count - 1))

                        strCharacter = CStr(dt.Rows(intRnd)("Character"))
                        strMeaning = CStr(dt.Rows(intRnd)("Meaning"))

                        ' Meanings sit in Text in forward mode and in Tag in reverse mode, so each
                        ' branch checks the matching property. The loop ends because intMeanings
                        ' guarantees that an unused meaning still exists.
                        If blnReverse = False Then
                            If hTable(1).text <> strMeaning AndAlso hTable(2).text <> strMeaning AndAlso hTable(3).text <> strMeaning AndAlso _
                               hTable(4).text <> strMeaning AndAlso hTable(5).text <> strMeaning AndAlso _
                               hTable(6).text <> strMeaning AndAlso hTable(7).text <> strMeaning AndAlso hTable(8).text <> strMeaning Then
                                hTable(intLoop).text = strMeaning
                                hTable(intLoop).tag = strCharacter
                                blnUnique = True
                            End If
                        Else
                            If hTable(1).Tag <> strMeaning AndAlso hTable(2).Tag <> strMeaning AndAlso hTable(3).Tag <> strMeaning AndAlso _
                               hTable(4).Tag <> strMeaning AndAlso hTable(5).Tag <> strMeaning AndAlso _
                               hTable(6).Tag <> strMeaning AndAlso hTable(7).Tag <> strMeaning AndAlso hTable(8).Tag <> strMeaning Then
                                hTable(intLoop).tag = strMeaning
                                hTable(intLoop).text = strCharacter
                                blnUnique = True
                            End If
                        End If
                    Loop Until blnUnique = True
                End If
            Next

        Catch ex As Exception
            ReportError(Me.Name & ".DisplayCharacter", ex)
        End Try
    End Sub

    Private Sub lblMeaning_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMeaning1.Click, lblMeaning2.Click, lblMeaning3.Click, lblMeaning4.Click, lblMeaning5.Click, lblMeaning6.Click, lblMeaning7.Click, lblMeaning8.Click
        CheckClick(sender)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 acts as a one-shot: each tick disables it, and CheckClick or a restart click
        ' turns it on again.
        Timer1.Enabled = Nothing

        Dim intLoop As Integer

        For intLoop = 1 To 8
            hTable(intLoop).BorderStyle = BorderStyle.None
            hTable(intLoop).BackColor = Color.White
        Next

        lblCharacter.BorderStyle = BorderStyle.None
        lblCharacter.Font = fntCharacter
        lblCharacter.ForeColor = Color.Blue

        lblRetry.BorderStyle = BorderStyle.None
        lblRetry.Visible = Nothing

        ' After a run that ended with misses, a restart click reloads the full set here, before
        ' any advance.
        If blnFinished AndAlso blnRetry = False Then
            blnFinished = Nothing
            blnRight = Nothing
            intPlace = 0
            GetData()
        End If

        If blnRight Then
            intPlace += 1
            lblCorrect.Text = intCorrect.ToString()
            ' In normal mode the run ends after the last row; in retry mode it ends after the
            ' count in lblTotal. At the end the prompt shows restart and blnGuessing stays True,
            ' so only the prompt and the retry label respond to clicks.
            If intPlace = IIf(blnRetry = Nothing, dt.Rows.Count, Convert.ToInt32(lblTotal.Text)) Then
                lblCharacter.Font = fntRestart
                lblCharacter.Text = "restart"
                blnGuessing = True
                Dim dRows() As DataRow = dt.Select("Incorrect = True")
                If dRows.Length > 0 Then
                    lblRetry.BringToFront()
                    lblRetry.Visible = True
                    blnFinished = True
                End If
            Else
                lblCurrent.Text = (intPlace + 1).ToString()
                DisplayCharacter()
            End If
        End If

        ' After the third miss the row stays marked Incorrect and the run moves on as after a
        ' right answer, without adding to the score.
        If intWrong = 3 Then
            intWrong = Nothing
            blnWrong = Nothing
            intPlace += 1
            hTable(intAnswer).backcolor = Color.White

            If intPlace = IIf(blnRetry = Nothing, dt.Rows.Count, Convert.ToInt32(lblTotal.Text)) Then
                lblCharacter.Font = fntRestart
                lblCharacter.Text = "restart"
                blnGuessing = True
                Dim dRows As DataRow() = dt.Select("Incorrect = True")
                If dRows.Length > 0 Then
                    lblRetry.BringToFront()
                    lblRetry.Visible = True
                    blnFinished = True
                End If
            Else
                lblCurrent.Text = (intPlace + 1).ToString()
                DisplayCharacter()
            End If
        End If

        ' Reopens the answer labels for the new prompt. At the end of a run they stay blocked.
        If intPlace < IIf(blnRetry = Nothing, dt.Rows.Count, Convert.ToInt32(lblTotal.Text)) Then
            blnGuessing = False
        End If
    End Sub

    Private Sub CheckClick(ByVal sender As Object)
        Try
            ' Ignores clicks while a result is still on screen waiting for Timer1.
            If blnGuessing Then
                Exit Sub
            Else
                blnGuessing = True
            End If

            blnRight = Nothing

            CType(sender, Label).BorderStyle = BorderStyle.Fixed3D

            If CType(sender, Label).Tag = lblCharacter.Text Then
                blnRight = True
                ' Only a row with no miss leaves Include, which moves retry mode's Select on to
                ' the next row. A missed row is skipped there through its Incorrect mark instead.
                If dt.Rows(intCurrent).Item("Incorrect") = False Then
                    dt.Rows(intCurrent).Item("Include") = False
                End If
                intWrong = Nothing
                If blnWrong = Nothing Then
                    intCorrect += 1
                End If
                blnWrong = Nothing
                ' The interval sets how long the feedback stays before Timer1 advances: 350 ms
                ' after a right answer, 750 ms after a wrong one, and 3000 ms when the answer is
                ' revealed.
                Timer1.Interval = 350
            Else
                blnWrong = True
                ' This mark is what lets the end of the run offer a retry.
                dt.Rows(intCurrent).Item("Incorrect") = True
                intWrong += 1
                CType(sender, Label).BackColor = Color.Red
                lblCharacter.ForeColor = Color.Red
                blnRight = Nothing
                Timer1.Interval = 750
            End If

            If intWrong = 3 Then
                CType(sender, Label).BorderStyle = Windows.Forms.BorderStyle.None
                hTable(intAnswer).BackColor = Color.Yellow
                hTable(intAnswer).BorderStyle = BorderStyle.Fixed3D
                Timer1.Interval = 3000
            End If

            Timer1.Enabled = True
        Catch ex As Exception
            ReportError(Me.Name & ".CheckClick", ex)
        End Try
    End Sub

    Private Sub lblCharacter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCharacter.Click
        ' Acts only when the run has ended and the prompt shows restart.
        If intPlace = IIf(blnRetry = Nothing, dt.Rows.Count, Convert.ToInt32(lblTotal.Text)) Then
            ' With -1, the tick's increment starts again at 0. If blnFinished is set, the tick
            ' reloads the full set instead. Otherwise blnRight, still True from the last right
            ' answer, drives the advance.
            intPlace = -1
            intCorrect = Nothing
            blnGuessing = Nothing
            blnWrong = Nothing
            ' Leaving retry mode makes the restart go back to the full set.
            blnRetry = Nothing

            lblCharacter.BorderStyle = BorderStyle.Fixed3D

            Timer1.Interval = 250
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Reload()
        ' Resets every counter and flag and fetches the data again, so a new order or group choice
        ' starts a fresh run.
        Me.Cursor = Cursors.WaitCursor
        intCorrect = Nothing
        intPlace = Nothing
        intWrong = Nothing
        blnGuessing = Nothing
        blnWrong = Nothing
        blnFinished = Nothing
        blnRetry = Nothing
        lblRetry.Visible = Nothing
        ' Restores the large font in case the prompt was showing restart.
        lblCharacter.Font = fntCharacter
        GetData()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub lblRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRetry.Click
        lblRetry.BorderStyle = BorderStyle.Fixed3D
        blnRetry = True

        Dim intCount As Integer
        Dim intLoop As Integer
        ' Rows answered right drop out. Each missed row is counted, cleared of its mark and kept,
        ' so the retry run can mark it again. For example, 46 rows with 3 misses leave lblTotal at
        ' 3, and the retry run ends when intPlace reaches 3.
        For intLoop = 0 To (dt.Rows.Count - 1)
            If dt.Rows(intLoop).Item("Incorrect") = False Then
                dt.Rows(intLoop).Item("Include") = False
            Else
                intCount += 1
                dt.Rows(intLoop).Item("Incorrect") = False
                dt.Rows(intLoop).Item("Include") = True
            End If
        Next
        lblTotal.Text = intCount.ToString
        dt.AcceptChanges()

        ' The same restart as the prompt click, but blnRight is forced True so the tick advances
        ' to position 0. blnFinished may still be True, but the tick skips the reload because
        ' blnRetry is set.
        intPlace = -1
        blnRight = True
        intCorrect = Nothing
        Timer1.Interval = 250
        Timer1.Enabled = True

    End Sub

    Private Sub ddlOrder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlOrder.SelectedIndexChanged
        If blnLoading Then
        Else
            ' Index 0 keeps the query's order; any other choice uses the Random column.
            blnRandom = ddlOrder.SelectedIndex <> 0
            Reload()
        End If
    End Sub

    Private Sub ChangeIncluded(ByVal sender As Object, ByVal e As EventArgs) Handles chk1.CheckedChanged, chk2.CheckedChanged, chk3.CheckedChanged, chk4.CheckedChanged, chk5.CheckedChanged, chk6.CheckedChanged, chk7.CheckedChanged, chk8.CheckedChanged, chk9.CheckedChanged, chk10.CheckedChanged
        If blnLoading Or blnBusy Then
        Else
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
            ' At least one group must stay selected, so clearing the last one checks the first
            ' again.
            If bln1 = False AndAlso bln2 = False AndAlso _
                bln3 = False AndAlso bln4 = False AndAlso bln5 = False AndAlso _
                bln6 = False AndAlso bln7 = False AndAlso bln8 = False AndAlso _
                bln9 = False AndAlso bln10 = False Then
                bln1 = True
                chk1.Checked = True
            End If

            Reload()
        End If
    End Sub

    Private Sub frmKanaChoice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        blnBusy = True
    End Sub

    Private Sub frmKanaChoice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        blnBusy = Nothing
    End Sub

    Private Sub lblOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOptions.Click
        ' Ignores clicks until Timer2 clears blnOptions.
        If blnOptions Then
        Else
            blnOptions = True
            blnShow = Not blnShow

            picArrowDown.Visible = Not blnShow
            picArrowUp.Visible = Not (picArrowDown.Visible)
            ' The arrows shift 1 pixel right along with the label's pressed border. Timer2 moves
            ' them back after 350 ms.
            picArrowDown.Left += 1
            picArrowUp.Left += 1
            CType(sender, Label).BorderStyle = BorderStyle.Fixed3D
            Me.Timer2.Interval = 350
            Me.Timer2.Enabled = True

            ' The taller height reveals the options area, and 240 hides it again.
            Me.Height = CInt(IIf(blnShow, 352, 240))
        End If
    End Sub

    Private Sub picArrowDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picArrowDown.Click
        lblOptions_Click(lblOptions, e)
    End Sub

    Private Sub picArrowUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picArrowUp.Click
        lblOptions_Click(lblOptions, e)
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        lblOptions.BorderStyle = Windows.Forms.BorderStyle.None
        picArrowDown.Left -= 1
        picArrowUp.Left -= 1
        Timer2.Enabled = False
        blnOptions = Nothing
    End Sub

    Private Sub frmKanaChoice_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Saves the position under the window title, which Load reads back through GetPosition.
        SavePosition(Me.Text, CStr(Me.Left), CStr(Me.Top))
    End Sub

    Private Sub frmKanaChoice_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        SaveOpenState(Me.Text)
    End Sub

End Class

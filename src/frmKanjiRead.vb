''' <summary>
''' A kanji reading drill. The form shows a random kanji from the selected grade range and checks
''' the typed romaji against every reading stored for that kanji. Load restores the window position,
''' maps the meaning labels and calls LoadData. LoadData fills dt and calls DisplayEntry, which
''' picks a row, fills dtVariations with that kanji's readings and meanings, and shows them; the
''' Enter handler checks input against dtVariations. Timer1 runs the green or red flash, and only
''' the green (500 ms) flash advances to a new entry.
''' </summary>
Public Class frmKanjiRead

#Region "Variables"
    Private dt As DataTable
    Private dtVariations As DataTable
    Private blnLoading As Boolean
    Private intWrong As Integer
    ''' <summary>
    ''' Keys 1 to 5 map to the five meaning labels, so loops from 1 to Count can index them. Each
    ''' label's Tag holds the reading text that ShowRomaji copies into Text.
    ''' </summary>
    Private htMeanings As New Hashtable()
#End Region

#Region "Form Functions"
    Private Sub frmKanjiRead_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set form start position
        Dim pt As Point

        'Get saved form position
        pt = GetPosition(Me.Text)
        Me.Left = pt.X
        Me.Top = pt.Y

        ' Setting SelectedIndex raises SelectedIndexChanged, and this flag makes that handler skip
        ' LoadData. The explicit LoadData call at the end of Load then does the single load.
        blnLoading = True
        ddlGrade.SelectedIndex = 0
        blnLoading = False

        'Store meanings into a Hashtable
        htMeanings.Add(1, lblMeaning1)
        htMeanings.Add(2, lblMeaning2)
        htMeanings.Add(3, lblMeaning3)
        htMeanings.Add(4, lblMeaning4)
        htMeanings.Add(5, lblMeaning5)

        'Draw forward arrow
        lblForward.Image.RotateFlip(Drawing.RotateFlipType.RotateNoneFlipX)
        ToolTip1.SetToolTip(Me.lblForward, "Next random entry")

        'Load entries
        LoadData(ddlGrade.SelectedIndex)
    End Sub

    Private Sub DisplayEntry()
        Dim lngRandom As Long
        Dim i As Integer

        Dim strSQL As String

        'Randomize
        Randomize()
        intWrong = 0

        'Get rand number
        lngRandom = CLng(Int(Rnd() * dt.Rows.Count))

        'Clear
        lblKanji.Text = String.Empty
        lblMeaning1.Text = String.Empty
        txtInput.Text = String.Empty
        ' Text and Tag are both cleared on all five labels, so a kanji with fewer readings leaves
        ' no stale text from the previous entry.
        For i = 1 To htMeanings.Count
            htMeanings.Item(i).Text = String.Empty
            htMeanings.Item(i).Tag = String.Empty
        Next

        'Get readings and meanings
        strSQL = "SELECT Entries.Romaji, Meanings.Meaning " & _
                 "FROM (Entries INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID) " & _
                 "INNER JOIN Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID " & _
                 "WHERE (((Entries.Kanji)='" & Replace(dt.Rows(lngRandom).Item("Kanji").ToString(), "'", "''") & "') AND ((Entries.ContainsKanji)=True));"

        ' The match is on the kanji text, so every entry sharing this kanji adds its reading and
        ' meanings. Single quotes are doubled to keep the SQL literal intact.
        dtVariations = GetDataTable(strSQL, False, True, True, True, True, True, True, True, True, True, True)

        ' At most five rows are displayed, because extra rows have no label. Extra rows still
        ' count as accepted answers in the Enter handler's check.
        For i = 0 To Math.Min(dtVariations.Rows.Count, htMeanings.Count) - 1
            htMeanings.Item(i + 1).Tag = "- " & dtVariations.Rows(i).Item("Romaji")
            htMeanings.Item(i + 1).Text = "- " & dtVariations.Rows(i).Item("Meaning")
        Next

        'Display kanji
        lblKanji.Text = dt.Rows(lngRandom).Item("Kanji")
        txtInput.Focus()
    End Sub

    Private Sub frmRead_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Escape reveals the readings and resets the miss count, so a later third miss triggers
        ' the reveal again.
        If Asc(e.KeyChar) = Keys.Escape Then
            ShowRomaji()
            intWrong = 0
        End If
    End Sub

    Private Sub ShowRomaji()
        Dim i As Integer
        For i = 1 To htMeanings.Count
            htMeanings.Item(i).Text = htMeanings.Item(i).Tag
        Next
    End Sub

    Private Sub txtInput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInput.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True

            ' Enter is ignored while a flash is running, so a repeated Enter cannot score twice or
            ' skip the pending advance.
            If Timer1.Enabled Then Exit Sub

            Dim blnFound As Boolean
            Dim i As Integer

            'Is input correct?
            For i = 0 To dtVariations.Rows.Count - 1
                ' The input is compared against every row in dtVariations, not just the readings
                ' that fit on the labels.
                If txtInput.Text = dtVariations.Rows(i).Item("Romaji") Then
                    blnFound = True
                    Exit For
                End If
            Next

            ' If no reading matches, an empty box is treated as a request to skip to a new entry
            ' rather than as a wrong answer.
            If blnFound Then
                'Input is correct
                intWrong = 0

                'Mark as correct
                e.Handled = True
                txtInput.BackColor = Color.YellowGreen
                lblBack.BackColor = Color.YellowGreen

                'Flash screen
                Timer1.Interval = 500
                ' The 500 ms interval also marks a correct answer. Timer1_Tick checks it to decide
                ' whether to advance.
                Timer1.Enabled = True
            Else
                'Start new entry?
                If txtInput.Text = String.Empty Then
                    'Display new entry 
                    DisplayEntry()
                Else
                    'Input is incorrect
                    intWrong += 1

                    'Mark as incorrect
                    txtInput.BackColor = Color.Red
                    lblBack.BackColor = Color.Red

                    'Flash screen
                    Timer1.Interval = 1000
                    ' The 1000 ms red flash keeps the same kanji. The readings are revealed only
                    ' when the count reaches exactly 3, because later misses push it past 3.
                    Timer1.Enabled = True

                    'Show romaji
                    If intWrong = 3 Then ShowRomaji()
                End If
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        txtInput.BackColor = Color.WhiteSmoke
        lblBack.BackColor = Color.WhiteSmoke

        ' The interval is the only way the tick knows which flash ended: 500 means correct and
        ' moves to a new entry.
        If Timer1.Interval = 500 Then
            DisplayEntry()
        End If
    End Sub


    ''' <summary>
    ''' Timer2 restores the flat border that lblForward_Click set to show a pressed look.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        lblForward.BorderStyle = BorderStyle.None
    End Sub
#End Region

    Private Sub LoadData(ByVal intIndex As Integer)
        Dim strSQL As String
        SetCursor(Me)

        ' The filter includes every grade up to the selected index, skipping -1. Index 2, for
        ' example, yields grades 0, 1 and 2. The join returns one row per meaning, so kanji with
        ' more meanings are more likely to be drawn.
        strSQL = "SELECT Entries.Romaji, Entries.Kanji, Meanings.Meaning " & _
                 "FROM ((Entries INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID) " & _
                 "INNER JOIN Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID) " & _
                 "Where Len(Kanji) <= 10 And Entries.Proper = False And (Entries.GradeIndex <= " & intIndex & " And Entries.GradeIndex <> -1);"

        dt = GetDataTable(strSQL, False, True, True, True, True, True, True, True, True, True, True)
        DisplayEntry()

        ClearCursor(Me)
    End Sub

    Private Sub lblForward_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblForward.Click
        lblForward.BorderStyle = BorderStyle.Fixed3D
        Timer2.Enabled = True

        DisplayEntry()
    End Sub

    ''' <summary>
    ''' The position is saved under the title text, which is the same key Load uses to read it back.
    ''' </summary>
    Private Sub frmKanjiRead_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'Save window position
        SavePosition(Me.Text, Me.Left, Me.Top)
    End Sub

    Private Sub frmKanjiRead_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        SaveOpenState(Me.Text)
    End Sub

    Private Sub ddlGrade_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlGrade.SelectedIndexChanged
        If blnLoading Then Exit Sub
        LoadData(ddlGrade.SelectedIndex)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub


    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged

    End Sub
End Class

' A kana reading drill. LoadData queries dictionary entries filtered by kana type into a
' DataTable, and DisplayEntry shows a random row's kana, kanji and meaning while keeping the
' romaji hidden as the answer key. Pressing Enter checks the typed romaji: a match flashes green
' for 500 ms, after which Timer1's tick draws a new entry, and a miss flashes red for 1000 ms.
' Timer1's Interval is how the tick tells the two outcomes apart. Clicking the selector label
' cycles H, K and HK and reloads the table, and Escape reveals the answer.
Partial Public Class frmKanaRead

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Replaced on every LoadData call, and DisplayEntry reads from whichever table is current.
    ''' </summary>
    Dim dt As System.Data.DataTable
    Public blnHiragana As Boolean
    Public blnKatakana As Boolean
    ''' <summary>
    ''' Consecutive non-empty wrong answers for the current entry. A new entry, a correct answer or
    ''' Escape resets it.
    ''' </summary>
    Dim intWrong As Integer


    Private Sub frmRead_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Restore previous screen location
        Dim pt As Drawing.Point = GetPosition(Text)
        Me.Left = pt.X
        Me.Top = pt.Y

        lblKanaSelect.Text = IIf(blnHiragana, IIf(blnKatakana, "HK", "H"), "K")
        'flip the forward arrow label
        Dim img As Image = lblForward.Image
        img.RotateFlip(RotateFlipType.RotateNoneFlipX)

        ToolTip1.SetToolTip(lblKanaSelect, "Include only hiragana (H), only katakana (K), or both (HK)")
        ToolTip1.SetToolTip(lblForward, "Next random entry")

        LoadData(lblKanaSelect.Text)
    End Sub

    Private Sub DisplayEntry()
        Randomize()
        intWrong = 0
        ' Rnd returns a value from 0 up to but not including 1, so the index runs from 0 to
        ' Count-1. For example, with 40 rows and Rnd of 0.99, Int(39.6) gives row 39.
        Dim i As Long = CLng(Int(Rnd() * dt.Rows.Count))


        lblRomaji.Text = String.Empty
        lblKana.Text = String.Empty
        lblKanji.Text = String.Empty
        lblMeaning.Text = String.Empty
        txtInput.Text = String.Empty

        ' The romaji is filled in but hidden, because txtInput is compared against this label's
        ' text.
        lblRomaji.Visible = False

        lblRomaji.Text = dt.Rows(i).Item("Romaji")
        lblKana.Text = dt.Rows(i).Item("Kana")
        lblKanji.Text = dt.Rows(i).Item("Kanji")
        lblMeaning.Text = dt.Rows(i).Item("Meaning")

    End Sub

    Private Sub frmRead_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' 27 is the Escape key.
        If Asc(e.KeyChar) = 27 Then
            lblRomaji.Visible = True
            intWrong = 0
        End If
    End Sub

    Private Sub txtInput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInput.KeyPress
        ' 13 is Enter. Marking it handled stops the text box from processing the key itself.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True

            ' While a colour flash is pending, Enter is ignored, so a second correct press can't
            ' queue another new entry or overwrite the colours.
            If Timer1.Enabled Then Exit Sub

            If txtInput.Text = lblRomaji.Text Then
                intWrong = 0
                e.Handled = True
                txtInput.BackColor = Color.YellowGreen
                lblBack.BackColor = Color.YellowGreen
                Timer1.Interval = 500
                Timer1.Enabled = True

            Else
                ' Enter on an empty box skips to a new entry without counting a miss.
                If txtInput.Text = String.Empty Then
                    DisplayEntry()
                Else
                    intWrong += 1

                    txtInput.BackColor = Color.Red
                    lblBack.BackColor = Color.Red

                    Timer1.Interval = 1000
                    Timer1.Enabled = True
                    ' Only the third miss reveals the answer. Later misses keep counting past 3,
                    ' but the label is already visible by then.
                    If intWrong = 3 Then lblRomaji.Visible = True
                End If
            End If
        End If
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        txtInput.BackColor = Color.WhiteSmoke
        lblBack.BackColor = Color.WhiteSmoke
        ' Only a correct answer sets 500, so a red flash clears without changing the entry.
        If Timer1.Interval = 500 Then DisplayEntry()
    End Sub

    Private Sub lblKanaSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblKanaSelect.Click
        lblKanaSelect.BorderStyle = BorderStyle.Fixed3D
        ' Timer2's tick removes the pressed-look border from both selector labels.
        Timer2.Enabled = True
        With lblKanaSelect
            Select Case .Text
                Case "H" 'Hiragana only
                    .Text = "K"
                    Text = "Kana Reading Practice (Katakana)"
                    ToolTip1.SetToolTip(lblKanaSelect, "Katakana only")
                    ' Lets the new label text and caption repaint before LoadData's query runs.
                    Application.DoEvents()
                    LoadData(.Text)
                Case "K" 'Katakana only
                    .Text = "HK"
                    Text = "Kana Reading Practice"
                    ToolTip1.SetToolTip(lblKanaSelect, "Hiragana and Katakana")
                    Application.DoEvents()
                    LoadData(.Text)
                Case "HK" 'Hiragana and Katakana
                    .Text = "H"
                    Text = "Kana Reading Practice (Hiragana)"
                    ToolTip1.SetToolTip(lblKanaSelect, "Hiragana only")
                    Application.DoEvents()
                    LoadData(.Text)
            End Select
        End With
    End Sub


    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        lblForward.BorderStyle = BorderStyle.None
        lblKanaSelect.BorderStyle = BorderStyle.None
    End Sub


    Private Sub LoadData(ByVal strType As String)
        Me.Cursor = Cursors.WaitCursor

        ' Joining through EntriesMeanings yields one row per entry and meaning pair, so an entry
        ' with three meanings is three times as likely to be drawn.
        Dim strSql As String = "SELECT Entries.Romaji, Entries.Kana, Entries.Kanji, Meanings.Meaning " & _
                               "FROM ((Entries INNER JOIN EntriesMeanings ON Entries.EntryID = EntriesMeanings.EntryID) " & _
                               "INNER JOIN Meanings ON EntriesMeanings.MeaningID = Meanings.MeaningID) " & _
                               "Where Entries.Proper = False And Romaji Is Not Null And Len(Kana) <= 14"
        ' "HK" adds no kana filter at all, so it also keeps entries flagged as both or neither.
        Select Case strType
            Case "H"
                strSql &= " And Hiragana = True And Katakana = False"
            Case "K"
                strSql &= " And Katakana = True And Hiragana = False"
        End Select

        dt = GetDataTable(strSql, False, True, True, True, True, True, True, True, True, True, True)
        ' A fresh entry is shown right after every reload, so the displayed row always comes from
        ' the current table.
        DisplayEntry()

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub lblForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblForward.Click
        lblForward.BorderStyle = BorderStyle.Fixed3D
        Timer2.Enabled = True
        DisplayEntry()
    End Sub

    Private Sub frmKanaRead_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'Save current screen location
        SavePosition(Me.Text, CStr(Me.Left), CStr(Me.Top))
    End Sub

    Private Sub frmKanaRead_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        SaveOpenState(Me.Text)
    End Sub

    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class

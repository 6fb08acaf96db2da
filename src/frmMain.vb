''' <summary>
''' Main window: an MDI container whose menu opens each screen as a child.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole menu in code; each item gets a factory, not a form, so every click opens a
    ''' new screen and two clicks on one item give two copies.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Dim mnuMain As New MainMenu
        Dim mnuKana As MenuItem = mnuMain.MenuItems.Add("&Kana")
        Dim mnuKanji As MenuItem = mnuMain.MenuItems.Add("K&anji")
        Dim mnuWords As MenuItem = mnuMain.MenuItems.Add("&Words")
        Dim mnuHelp As MenuItem = mnuMain.MenuItems.Add("&Help")

        ' The object initialiser sets the screen's public flags as the factory runs, before
        ' ShowChild calls Show, so they are in place when the screen's Load event runs.
        AddChild(mnuKana, "Kana Choice: Hiragana", Function() New frmKanaChoice With {.blnHiragana = True})
        ' Items that share a form differ only in these flags; one that sets none, as here, gets
        ' the form's own defaults.
        AddChild(mnuKana, "Kana Choice: Katakana", Function() New frmKanaChoice)
        AddChild(mnuKana, "Kana Choice: Hiragana (reversed)", Function() New frmKanaChoice With {.blnHiragana = True, .blnReverse = True})
        AddChild(mnuKana, "Kana Choice: Katakana (reversed)", Function() New frmKanaChoice With {.blnReverse = True})
        ' A MenuItem whose text is "-" is drawn as a separator line.
        mnuKana.MenuItems.Add("-")
        AddChild(mnuKana, "Kana Match: Hiragana - Meaning", Function() New frmKanaMatch With {.blnHiragana = True})
        AddChild(mnuKana, "Kana Match: Katakana - Meaning", Function() New frmKanaMatch With {.blnKatakana = True})
        AddChild(mnuKana, "Kana Match: Hiragana - Katakana", Function() New frmKanaMatch)
        mnuKana.MenuItems.Add("-")
        AddChild(mnuKana, "Kana Reading: Hiragana", Function() New frmKanaRead With {.blnHiragana = True})
        AddChild(mnuKana, "Kana Reading: Katakana", Function() New frmKanaRead With {.blnKatakana = True})
        AddChild(mnuKana, "Kana Reading: Both", Function() New frmKanaRead With {.blnHiragana = True, .blnKatakana = True})
        mnuKana.MenuItems.Add("-")
        AddChild(mnuKana, "Kana Practice Sheets: Hiragana", Function() New frmKanaPrint With {.blnHiragana = True})
        AddChild(mnuKana, "Kana Practice Sheets: Katakana", Function() New frmKanaPrint)

        AddChild(mnuKanji, "Kanji Reading", Function() New frmKanjiRead)
        mnuKanji.MenuItems.Add("-")
        AddChild(mnuKanji, "Kanji Reverse: by Meaning", Function() New frmKanjiReverse)
        AddChild(mnuKanji, "Kanji Reverse: by On", Function() New frmKanjiReverse With {.blnOn = True})
        AddChild(mnuKanji, "Kanji Reverse: by Kun", Function() New frmKanjiReverse With {.blnKun = True})
        AddChild(mnuKanji, "Kanji Reverse: by Nanori", Function() New frmKanjiReverse With {.blnNanori = True})
        mnuKanji.MenuItems.Add("-")
        AddChild(mnuKanji, "Kanji Stroke Order", Function() New frmKanjiStrokeOrder)
        AddChild(mnuKanji, "Sentences", Function() New frmSentences)
        mnuKanji.MenuItems.Add("-")
        AddChild(mnuKanji, "Kanji pronunciation tool", Function() New KanjiPronunciation)

        AddChild(mnuWords, "Dictionary Lookup", Function() New frmLookup)
        AddChild(mnuWords, "Dictionary Lookup / List Creation", Function() New frmLookup2)
        AddChild(mnuWords, "Vocabulary List Edit", Function() New frmVocabularyListsEdit)
        mnuWords.MenuItems.Add("-")
        AddChild(mnuWords, "Verb conjugation: Ichidan", Function() New frmIchidanVerbsSimple)
        AddChild(mnuWords, "Verb conjugation: Shimo", Function() New frmIchidanVerbsSimple With {.blnShimo = True})
        AddChild(mnuWords, "Verb conjugation: Suru", Function() New frmIchidanVerbsSimple With {.blnSuru = True})
        AddChild(mnuWords, "Verb conjugation: Kuru", Function() New frmIchidanVerbsSimple With {.blnKuru = True})
        AddChild(mnuWords, "Adjective conjugation", Function() New frmAdjectivesSimple)

        AddChild(mnuHelp, "Version Check", Function() New frmVersionCheck)

        Me.Menu = mnuMain
        ' Setting MdiParent to a form that is not an MDI container throws, so this must hold
        ' before any child is shown; children are shown only from Load or from menu clicks, both
        ' after the constructor.
        Me.IsMdiContainer = True
        Me.Text = "TORBERO"
        Me.ClientSize = New System.Drawing.Size(1000, 720)
    End Sub

    Private Sub AddChild(ByVal mnuParent As MenuItem, ByVal strText As String, ByVal NewForm As Func(Of Form))
        ' The lambda keeps NewForm and calls it on each Click, ignoring sender and e.
        mnuParent.MenuItems.Add(strText, Sub(sender As Object, e As EventArgs) ShowChild(NewForm()))
    End Sub

    Private Sub ShowChild(ByVal frm As Form)
        ' Setting MdiParent before Show makes the screen open inside this window and become its
        ' active child, which the tests' Click helper reads back as ActiveMdiChild.
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strVersion = My.Application.Info.Version.ToString

        ' Reopens the screens that were open when the program last closed.
        Dim dt As DataTable = GetDataTable("Select [Form] From WindowPositions Where [Open] = True", False)
        ' A title that NewChild does not know gives Nothing, and that row opens nothing.
        For Each dr As DataRow In dt.Rows
            Dim frm As Form = NewChild(dr("Form"))
            If frm IsNot Nothing Then ShowChild(frm)
        Next
        ' Runs only after the reopened screens are shown, clearing every Open flag, so a screen is
        ' reopened at the next start only if it records itself open again.
        ExecuteQuery("Update WindowPositions Set [Open] = False")
    End Sub

    ''' <summary>
    ''' The screen that records itself open (SaveOpenState) under the title strTitle.
    ''' </summary>
    Private Function NewChild(ByVal strTitle As String) As Form
        ' Only these titles can be restored, each with fixed flags: "Kana Choice" always comes
        ' back as hiragana, whatever mode was closed. The reading titles ending in (Hiragana) or
        ' (Katakana) also set Text back to strTitle, so the screen keeps its title and saves under
        ' the same row next time.
        Select Case strTitle
            Case "Kana Choice" : Return New frmKanaChoice With {.blnHiragana = True}
            Case "Kana Reading Practice" : Return New frmKanaRead With {.blnHiragana = True}
            Case "Kana Reading Practice (Hiragana)" : Return New frmKanaRead With {.blnHiragana = True, .Text = strTitle}
            Case "Kana Reading Practice (Katakana)" : Return New frmKanaRead With {.blnKatakana = True, .Text = strTitle}
            Case "Kanji Reading Practice" : Return New frmKanjiRead
            Case "Kanji Reverse" : Return New frmKanjiReverse
            Case "Sentences" : Return New frmSentences
            Case "Dictionary Lookup" : Return New frmLookup
            Case "Dictionary Lookup / List Creation" : Return New frmLookup2
            Case "Vocabulary List Edit" : Return New frmVocabularyListsEdit
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' blnSaveState is shared state, and nothing here sets it back; the test helper OpenMain resets
    ''' it to False before each new main window.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Each screen still open records itself as it closes with this window.
        blnSaveState = True
    End Sub
End Class

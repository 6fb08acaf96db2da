''' <summary>
''' Checks that child-window state survives closing. A moved Sentences window reopens at the same
''' point. Screens left open when the main window closes reopen at the next start with their
''' location and kana choice, but only at that next start.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub PositionSavedOnCloseIsRestoredAtNextOpen()
        Using frm As frmMain = OpenMain()
            Dim frmChild As Form = Click(frm, "Sentences")
            frmChild.Location = New Point(40, 50)
            frmChild.Close()
            frmChild = Click(frm, "Sentences")
            Assert.Equal(New Point(40, 50), frmChild.Location)
        End Using
    End Sub

    <Fact>
    Public Sub ScreensOpenAtExitReopenAtNextStart()
        ' There is no Using block, since frm.Close must run before the second start reads what it
        ' saved.
        Dim frm As frmMain = OpenMain()
        Click(frm, "Dictionary Lookup")
        ' Closed before exit, so this screen is not reopened.
        Click(frm, "Vocabulary List Edit").Close()
        Dim frmRead As frmKanaRead = Click(frm, "Kana Reading: Hiragana")
        ' The click switches to katakana, shown later by the "K" label and the Katakana caption.
        ClickOn(frmRead.lblKanaSelect)
        frmRead.Location = New Point(30, 20)
        frm.Close()

        frm = OpenMain()
        Assert.Equal({"Dictionary Lookup", "Kana Reading Practice (Katakana)"}, frm.MdiChildren.Select(Function(f) f.Text).OrderBy(Function(s) s))
        frmRead = frm.MdiChildren.OfType(Of frmKanaRead).Single
        Assert.Equal("K", frmRead.lblKanaSelect.Text)
        Assert.Equal(New Point(30, 20), frmRead.Location)
        frm.Dispose()

        ' Reopened once: the start clears what it reopens, and the run above ended with no close.
        frm = OpenMain()
        Assert.Empty(frm.MdiChildren)
        frm.Dispose()
        Assert.Empty(Boxes)
    End Sub
End Class

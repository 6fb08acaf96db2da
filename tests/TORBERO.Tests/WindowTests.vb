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
        Dim frm As frmMain = OpenMain()
        Click(frm, "Dictionary Lookup")
        Click(frm, "Vocabulary List Edit").Close()
        frm.Close()

        frm = OpenMain()
        Assert.Equal({"Dictionary Lookup"}, frm.MdiChildren.Select(Function(f) f.Text))
        frm.Dispose()

        ' Reopened once: the start clears what it reopens, and the run above ended with no close.
        frm = OpenMain()
        Assert.Empty(frm.MdiChildren)
        frm.Dispose()
        Assert.Empty(Boxes)
    End Sub
End Class

Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensVersionCheckAsMdiChild()
        Using frm As frmMain = OpenMain()
            Assert.True(frm.IsMdiContainer)
            Assert.IsType(Of frmVersionCheck)(Click(frm, "Version Check"))
            Assert.Equal(My.Application.Info.Version.ToString, strVersion)
        End Using
    End Sub

    <Fact>
    Public Sub EveryScreenLoadsItsDataWithNoErrorBox()
        Using frm As frmMain = OpenMain()
            For Each mnuTop As MenuItem In frm.Menu.MenuItems
                For Each mnuItem As MenuItem In mnuTop.MenuItems
                    If mnuItem.Text <> "-" AndAlso mnuItem.Text <> "Version Check" Then
                        Dim frmChild As Form = Click(frm, mnuItem.Text)
                        Wait(300)
                        Assert.True(frmChild.Visible, mnuItem.Text)
                        Assert.Empty(Boxes)
                        frmChild.Close()
                    End If
                Next
            Next
        End Using
    End Sub
End Class

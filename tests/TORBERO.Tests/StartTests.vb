Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensVersionCheckAsMdiChild()
        Using frm As New frmMain
            frm.Show()
            Assert.True(frm.IsMdiContainer)
            Click(frm, "Version Check")
            Assert.IsType(Of frmVersionCheck)(frm.ActiveMdiChild)
            Assert.Equal(My.Application.Info.Version.ToString, strVersion)
        End Using
    End Sub
End Class

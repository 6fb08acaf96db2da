''' <summary>
''' Opens the main window and checks its startup and every screen its menus reach. One test checks
''' that the window is an MDI container, that Version Check opens frmVersionCheck, and that
''' strVersion equals the assembly version. The other opens each item of each top menu in turn,
''' skipping separators and Version Check. It checks that the screen is visible and its labels and
''' buttons fit, expects no boxes, then closes the screen before opening the next.
''' </summary>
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
    Public Sub EveryScreenLoadsItsDataWithNoErrorBoxAndShowsItsCaptionsAndButtons()
        Using frm As frmMain = OpenMain()
            For Each mnuTop As MenuItem In frm.Menu.MenuItems
                For Each mnuItem As MenuItem In mnuTop.MenuItems
                    ' Version Check is skipped because, with no server, it raises error boxes, as
                    ' the tool tests show.
                    If mnuItem.Text <> "-" AndAlso mnuItem.Text <> "Version Check" Then
                        Dim frmChild As Form = Click(frm, mnuItem.Text)
                        Wait(300)
                        Assert.True(frmChild.Visible, mnuItem.Text)
                        ' Mono draws no caption whose line is not shorter than its label.
                        Dim ctls As New Stack(Of Control)({frmChild})
                        Do While ctls.Count > 0
                            Dim ctl As Control = ctls.Pop
                            If TypeOf ctl Is Label AndAlso ctl.Text <> String.Empty Then Assert.True(ctl.Font.GetHeight < ctl.ClientSize.Height, mnuItem.Text & ": " & ctl.Name)
                            ' A button must end within its parent's client width.
                            If TypeOf ctl Is Button Then Assert.True(ctl.Right <= ctl.Parent.ClientSize.Width, mnuItem.Text & ": " & ctl.Name)
                            For Each ctlChild As Control In ctl.Controls
                                ctls.Push(ctlChild)
                            Next
                        Loop
                        Assert.Empty(Boxes)
                        frmChild.Close()
                    End If
                Next
            Next
        End Using
    End Sub
End Class

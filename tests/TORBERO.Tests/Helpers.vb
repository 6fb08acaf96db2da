Module Helpers
    ''' <summary>
    ''' Clicks the menu item of the main window whose text is strText, as a user would.
    ''' </summary>
    Public Sub Click(ByVal frm As Form, ByVal strText As String)
        For Each mnuTop As MenuItem In frm.Menu.MenuItems
            For Each mnuItem As MenuItem In mnuTop.MenuItems
                If mnuItem.Text = strText Then
                    mnuItem.PerformClick()
                    Application.DoEvents()
                    Exit Sub
                End If
            Next
        Next
        Throw New ArgumentException("No menu item " & strText)
    End Sub
End Module

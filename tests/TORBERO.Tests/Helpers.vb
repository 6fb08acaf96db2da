Module Helpers
    ''' <summary>
    ''' The message boxes that came up since the last OpenMain, closed as they came.
    ''' </summary>
    Public Boxes As New List(Of String)
    Private WithEvents tmrBoxes As Timer

    ''' <summary>
    ''' Shows the main window as a new start of the program does, and closes each message box that
    ''' comes up.
    ''' </summary>
    Public Function OpenMain() As frmMain
        Boxes.Clear()
        blnSaveState = False
        If tmrBoxes Is Nothing Then tmrBoxes = New Timer With {.Interval = 100, .Enabled = True}
        Dim frm As New frmMain
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Sub tmrBoxes_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrBoxes.Tick
        For Each frm As Form In Application.OpenForms
            If frm.GetType.Name = "MessageBoxForm" Then
                Boxes.Add(CStr(frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)))
                frm.Close()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clicks the menu item of the main window whose text is strText and returns the screen it
    ''' opened.
    ''' </summary>
    Public Function Click(ByVal frm As Form, ByVal strText As String) As Form
        For Each mnuTop As MenuItem In frm.Menu.MenuItems
            For Each mnuItem As MenuItem In mnuTop.MenuItems
                If mnuItem.Text = strText Then
                    mnuItem.PerformClick()
                    Application.DoEvents()
                    Return frm.ActiveMdiChild
                End If
            Next
        Next
        Throw New ArgumentException("No menu item " & strText)
    End Function

    ''' <summary>
    ''' Lets the timers of the open screens run for intMilliseconds.
    ''' </summary>
    Public Sub Wait(ByVal intMilliseconds As Integer)
        Dim dtmEnd As Date = Now.AddMilliseconds(intMilliseconds)
        Do While Now < dtmEnd
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Module

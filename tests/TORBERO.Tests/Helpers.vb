Module Helpers
    ''' <summary>
    ''' The message boxes that came up since the last OpenMain, closed as they came.
    ''' </summary>
    Public Boxes As New List(Of String)
    ''' <summary>
    ''' What to do with the next modal window, a message box too; it runs once.
    ''' </summary>
    Public OnDialog As Action(Of Form)
    Private WithEvents tmrBoxes As Timer

    ''' <summary>
    ''' Shows the main window as a new start of the program does, and closes each message box that
    ''' comes up.
    ''' </summary>
    Public Function OpenMain() As frmMain
        Boxes.Clear()
        OnDialog = Nothing
        blnSaveState = False
        If tmrBoxes IsNot Nothing Then tmrBoxes.Dispose()
        tmrBoxes = New Timer With {.Interval = 100, .Enabled = True}
        Dim frm As New frmMain
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Sub tmrBoxes_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrBoxes.Tick
        For Each frm As Form In Application.OpenForms
            If frm.Modal AndAlso OnDialog IsNot Nothing Then
                Dim actDialog As Action(Of Form) = OnDialog
                OnDialog = Nothing
                actDialog(frm)
                Exit For
            ElseIf frm.GetType.Name = "MessageBoxForm" Then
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
    ''' Clicks ctl as a user would: its Click handlers run.
    ''' </summary>
    Public Sub ClickOn(ByVal ctl As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Types chKey into ctl as a user would: the form sees it first where its KeyPreview is set.
    ''' </summary>
    Public Sub TypeKey(ByVal ctl As Control, ByVal chKey As Char)
        Dim e As New KeyPressEventArgs(chKey)
        Dim mthKeyPress As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If ctl.FindForm.KeyPreview AndAlso ctl IsNot ctl.FindForm Then mthKeyPress.Invoke(ctl.FindForm, {e})
        If Not e.Handled Then mthKeyPress.Invoke(ctl, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Clicks the button of the window frm whose text is strText.
    ''' </summary>
    Public Sub PressButton(ByVal frm As Control, ByVal strText As String)
        For Each ctl As Control In frm.Controls
            If TypeOf ctl Is Button AndAlso ctl.Text = strText Then
                CType(ctl, Button).PerformClick()
                Exit Sub
            End If
            PressButton(ctl, strText)
        Next
    End Sub

    ''' <summary>
    ''' The labels strName & 1 to strName & intCount of frm, in order.
    ''' </summary>
    Public Function Numbered(ByVal frm As Form, ByVal strName As String, ByVal intCount As Integer) As List(Of Label)
        Return Enumerable.Range(1, intCount).Select(Function(i) CType(frm.Controls.Find(strName & i, True)(0), Label)).ToList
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

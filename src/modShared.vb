Option Explicit On

Module modShared
    Public blnSaveState As Boolean
    Public blnHide As Boolean
    Public strFont As String
    Public strVersion As String
    ' The two fonts ShowTag switches a label between, made once and shared by every label.
    Private fntTagHidden As New System.Drawing.Font("Ms Gothic", 20.25, Drawing.FontStyle.Regular)
    Private fntTagShown As New System.Drawing.Font("Ms Gothic", 15.0, Drawing.FontStyle.Regular)

    ''' <summary>
    ''' Static event KanaClicked
    ''' </summary>
    Public Event KanaClicked(ByVal strTag As String)

    ''' <summary>
    ''' Present a common error message
    ''' </summary>
    Public Sub ReportError(ByVal strName As String, ByVal ex As Exception)
        ' Builds one message from the exception's message, source and stack trace so every caller
        ' reports errors the same way. Only the first line names the caller.
        Dim strMessage As String
        strMessage = "Error in " & strName & ":" & vbCrLf
        strMessage &= "Message: " & ex.Message.ToString & vbCrLf
        strMessage &= "Source: " & ex.Source.ToString & vbCrLf
        strMessage &= "Stack trace: " & ex.StackTrace.ToString & vbCrLf

        MsgBox(strMessage, MsgBoxStyle.Exclamation, "Error in TORBERO")
    End Sub

    ''' <summary>
    ''' Set the cursor
    ''' </summary>
    Public Sub SetCursor(ByRef frm As System.Windows.Forms.Form)
        frm.Cursor = Cursors.WaitCursor
        ' ParentForm is set only when this form is hosted inside another form. The parent's cursor
        ' is changed too, so the wait cursor shows over the whole window.
        If Not frm.ParentForm Is Nothing Then
            frm.ParentForm.Cursor = Cursors.WaitCursor
        End If
    End Sub

    ''' <summary>
    ''' Clear the cursor
    ''' </summary>
    Public Sub ClearCursor(ByRef frm As System.Windows.Forms.Form)
        frm.Cursor = Cursors.Default
        ' Undoes SetCursor on the form and on any parent form, so call it after each SetCursor.
        If Not frm.ParentForm Is Nothing Then
            frm.ParentForm.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Track which forms are open
    ''' </summary>
    Public Sub SaveOpenState(ByVal strName As String)
        Dim strSQL As String

        Try
            ' Nothing is written unless blnSaveState is set. A form with no stored row matches
            ' nothing, so nothing is marked open for it.
            If blnSaveState = True Then
                ' Single quotes are doubled so a form name with an apostrophe stays inside the SQL
                ' literal.
                strSQL = "Update WindowPositions Set [Open] = True Where [Form] = '" & Replace(strName, "'", "''") & "';"
                modDB.ExecuteQuery(strSQL)
            End If
        Catch ex As Exception
            ReportError("SaveOpenState", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the position of the specified form
    ''' </summary>
    Public Sub SavePosition(ByVal strName As String, ByVal strLeft As String, ByVal strTop As String)
        Dim dt As DataTable
        Dim strSQL As String

        Try
            dt = modDB.GetDataTable("Select Form From WindowPositions Where Form = '" & Replace(strName, "'", "''") & "'", False)

            ' Left and Top are placed in the SQL without quotes, so both must be numeric. If
            ' either is not, nothing is saved and no message is shown.
            If IsNumeric(strLeft) AndAlso IsNumeric(strTop) Then
                ' With no stored row for this form, a new one is inserted. Otherwise the existing
                ' row is updated, which keeps one row per form name.
                If dt.Rows.Count = 0 Then
                    strSQL = "Insert Into WindowPositions ([Form], [Left], [Top]) Values ('" & Replace(strName, "'", "''") & "', " & strLeft & ", " & strTop & ");"
                    modDB.ExecuteQuery(strSQL)
                Else
                    strSQL = "Update WindowPositions Set [Left] = " & strLeft & ", [Top] = " & strTop & " Where Form = '" & Replace(strName, "'", "''") & "'"
                    modDB.ExecuteQuery(strSQL)
                End If
            End If
        Catch ex As Exception
            ReportError("SavePosition", ex)
        Finally
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the stored position of the specified form
    ''' </summary>
    Public Function GetPosition(ByVal strName As String) As Point
        Dim dt As DataTable = Nothing
        Dim intLeft As Integer
        Dim intTop As Integer

        Try
            ' With no stored row the result is (0, 0). A failure also gives (0, 0), because the
            ' function then ends with no Return and a Point defaults to zero.
            intLeft = 0
            intTop = 0

            dt = modDB.GetDataTable("Select [Left], [Top] From WindowPositions Where [Form] = '" & Replace(strName, "'", "''") & "'", False)

            If dt.Rows.Count > 0 Then
                intLeft = dt.Rows.Item(0).Item("Left")
                intTop = dt.Rows.Item(0).Item("Top")
            End If

            Return New Point(intLeft, intTop)
        Catch ex As Exception
            ReportError("GetPosition", ex)
        Finally
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Draws strText on a printed page at (sngX, sngY) as DrawString would, as a path of the
    ''' font's outline (its size in points in the page's hundredths of an inch), so that on paper
    ''' it lands where the preview shows it: Mono's printer places DrawString text at 100/72 of
    ''' the position that the same coordinates give lines and pictures.
    ''' </summary>
    Public Sub DrawPrintString(ByVal g As Graphics, ByVal strText As String, ByVal fnt As Font, ByVal bsh As Brush, ByVal sngX As Single, ByVal sngY As Single)
        Using pth As New Drawing2D.GraphicsPath
            pth.AddString(strText, fnt.FontFamily, fnt.Style, fnt.SizeInPoints * 100 / 72, New PointF(sngX, sngY), StringFormat.GenericDefault)
            g.FillPath(bsh, pth)
        End Using
    End Sub

    ''' <summary>
    ''' Used to show and hide the reading for a Label
    ''' on mouse over/out
    ''' </summary>
    Public Function ShowTag(ByVal sender As Object, ByVal blnOn As Boolean) As String
        ' Handles both mouse over (blnOn True) and mouse out (False). The label's Text and Tag are
        ' swapped each time, so two calls restore the original text.
        Dim lbl As Label
        Dim strHolder As String

        Try
            lbl = CType(sender, Label)

            If blnOn = False Then
                If lbl.Text = "we" OrElse lbl.Text = "wi" Then
                    lbl.ForeColor = System.Drawing.Color.LightGray
                Else
                    lbl.ForeColor = System.Drawing.Color.Black
                End If

                ' The resting font is 20.25 pt. While the tag text is shown the font drops to 15
                ' pt.
                lbl.Font = fntTagHidden
            Else
                lbl.ForeColor = System.Drawing.Color.Blue
                lbl.Font = fntTagShown
            End If

            strHolder = lbl.Text
            lbl.Text = lbl.Tag
            lbl.Tag = strHolder

            ' The shown text is returned only on mouse over. On mouse out, or after an error, the
            ' result is Nothing.
            If blnOn Then
                Return lbl.Text
            End If
        Catch ex As Exception
            ReportError("ShowTag", ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks to see if a link is valid
    ''' </summary>
    Public Function WebSiteIsAvailable(ByVal linkText As String) As Boolean
        ' The Uri is built outside the Try, so a malformed link throws to the caller instead of
        ' returning False.
        Dim uri As New System.Uri(linkText)
        Dim Req As System.Net.WebRequest
        Dim resp As System.Net.WebResponse

        ' Runs synchronously on the calling thread. Any failure to get a response returns False,
        ' whatever the cause.
        Try
            Req = System.Net.WebRequest.Create(uri)
            resp = Req.GetResponse
            resp.Close()
            Return True
        Catch ex As Exception
            Return False
        Finally
            resp = Nothing
            Req = Nothing
            uri = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Opens a specific link
    ''' </summary>
    Public Sub OpenLink(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim strURL As String
        Try
            strURL = CType(sender, LinkLabel).Text.Substring(e.Link.Start, e.Link.Length)

            ' Mail links skip the availability check, because WebRequest cannot fetch a mail
            ' address and would report it unavailable. A link shorter than four characters makes
            ' Substring throw, and the Catch below reports it.
            If strURL.Substring(0, 4) = "mail" OrElse WebSiteIsAvailable(strURL) Then
                Dim process As New Process()
                ' With the shell's default handling, a URL opens in the default browser or mail
                ' program.
                process.StartInfo.FileName = strURL
                process.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                process.Start()
            Else
                MsgBox("Unable to connect to " & strURL & ".")
            End If
        Catch ex As Exception
            ReportError("OpenLink", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a specific link
    ''' </summary>
    Public Sub OpenLink(ByVal strURL As String)
        Try
            ' Unlike the LinkLabel overload, this one has no mail exception, so every link is
            ' checked first.
            If WebSiteIsAvailable(strURL) Then
                Dim process As New Process()
                process.StartInfo.FileName = strURL
                process.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                process.Start()
            Else
                MsgBox("Request has failed.")
            End If
        Catch ex As Exception
            ReportError("OpenLink", ex)
        End Try
    End Sub
End Module

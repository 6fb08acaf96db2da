' Checks online for a newer program version and offers links to the download page and change log.
' On load the form shows itself and starts job, a background thread that runs getPage, which reads
' up to 10 characters from a fixed URL into strLatest. Each Timer1 tick checks whether job has
' stopped; once it has, the tick resets the progress bar and compares the trimmed text with
' strVersion to pick the message shown. Closing the form aborts job if it is still running.
Imports System.Threading
Public Class frmVersionCheck
    ''' <summary>
    ''' Created with the form, so it can be started just once; Load starts it.
    ''' </summary>
    Private job As New Thread(AddressOf getPage)
    ''' <summary>
    ''' Written only by getPage on the worker thread and read by Timer1_Tick after that thread has
    ''' stopped.
    ''' </summary>
    Private strLatest As String

    Private Sub frmVersionCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Showing the form and pumping messages first lets it paint before the network call
        ' begins.
        Me.Show()
        Application.DoEvents()
        job.Start()
    End Sub

    Private Sub getPage()
        Try
            Dim request As System.Net.WebRequest
            Dim response As System.Net.WebResponse
            Dim stream As System.IO.Stream
            Dim encode As System.Text.Encoding
            Dim readStream As System.IO.StreamReader
            Dim read() As Char
            Dim count As Integer
            request = System.Net.WebRequest.Create("http://updates.example/files/Version.txt")
            response = request.GetResponse
            stream = response.GetResponseStream
            encode = System.Text.Encoding.GetEncoding("utf-8")
            readStream = New System.IO.StreamReader(stream, encode)
            Debug.WriteLine(String.Empty)
            Debug.WriteLine("Response stream received")
            ' The array has 11 slots, indexes 0 to 10, while Read fills at most 10.
            read = New Char(10) {}
            ' One Read call returns at most 10 characters, possibly fewer; only the first count of
            ' them go into strLatest.
            count = readStream.Read(read, 0, 10)
            strLatest = New String(read, 0, count)
            response.Close()
        Catch ex As Exception
            ' strLatest stays Nothing, which Timer1_Tick reports on the form's own thread.
        End Try
    End Sub

    Private Sub lnkDownload_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDownload.LinkClicked
        ' The wait cursor covers the OpenLink call and is reset afterwards.
        Me.Cursor = Cursors.WaitCursor
        OpenLink("http://updates.example/download.html")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Until the worker has stopped, whether it finished or threw, a tick does nothing.
        If job.ThreadState = System.Threading.ThreadState.Stopped Then
            Timer1.Enabled = False
            pbDL.MarqueeAnimationSpeed = 0
            pbDL.Style = ProgressBarStyle.Continuous
            pbDL.Value = 0
            pbDL.Refresh()
            lblStatus.Text = "Done."
            Application.DoEvents()
            ' strLatest stays Nothing when any step before its assignment threw.
            If strLatest Is Nothing Then
                lblResult.Text = "Error connecting to server."
                MsgBox("Error connecting to server.  Please try again later.")
                Exit Sub
            End If
            ' TrimEnd drops trailing whitespace, so "2.0" followed by a line break compares as
            ' "2.0"; the message below shows the untrimmed text.
            If strLatest.TrimEnd <> strVersion Then
                lblResult.Text = "Version " & strLatest & " is available for download."
                lblResult.Visible = True
                lnkDownload.Visible = True
                lnkLog.Visible = True
            Else
                lblResult.Text = "You have the most current version."
                lblResult.Visible = True
            End If
        End If
    End Sub

    Private Sub lnkLog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLog.LinkClicked
        Me.Cursor = Cursors.WaitCursor
        OpenLink("http://updates.example/files/ChangeLog.txt")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' A request still waiting on the network is stopped too.
        If job.IsAlive Then
            job.Abort()
        End If
        Me.Close()
    End Sub
End Class

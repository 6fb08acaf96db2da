' Prints handwriting practice sheets for hiragana or katakana from a table read at load, and lets
' the user page through a print preview of them. Each PrintPage call resumes at the row index kept
' in intPlace. It draws one line per row: the kana, its stroke-order picture, and ten practice
' boxes with fading tracing guides. It stops after each sixteenth row or at intMax. The print
' button and the checkbox must reset intPlace and intMax before each rendering, because the page
' handler only ever advances them.
Option Strict On

Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D


Public Class frmKanaPrint
    ''' <summary>
    ''' Rows with Kana, Meaning and Picture columns; Picture holds image bytes or DBNull.
    ''' </summary>
    Dim dt As System.Data.DataTable
    ''' <summary>
    ''' Index of the next row to draw; kept between PrintPage calls so each page resumes where the
    ''' last one stopped.
    ''' </summary>
    Dim intPlace As Integer
    ''' <summary>
    ''' Last row index allowed in the current print run.
    ''' </summary>
    Dim intMax As Integer
    ''' <summary>
    ''' Zero-based page shown in the preview, cycled between 0 and 2.
    ''' </summary>
    Dim intPage As Integer
    ''' <summary>
    ''' Set by the caller before the form loads; chooses the hiragana or katakana columns.
    ''' </summary>
    Public blnHiragana As Boolean

    ''' <summary>
    ''' Draws rows from intPlace onward until a page boundary or the end of the run, then sets
    ''' HasMorePages so the document calls back for the next page.
    ''' </summary>
    Private Sub PrintKanaWorkSheet(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim intX As Integer
        Dim sngAlpha As Single
        Dim intCornerX As Integer
        Dim intCornerY As Integer
        Dim bytKana As Byte()
        Dim fntKana As New Font("Ms Gothic", 30, FontStyle.Regular, GraphicsUnit.Point, 0)
        Dim bshBrush As New SolidBrush(Color.Black)
        Dim penGrey As New Pen(System.Drawing.Color.Gray, 1)
        ' Side of each practice box in page units; the corner marks drawn on it are
        ' intSmallBoxLength long.
        Dim intMainBoxLength As Integer = 55
        Dim intSmallBoxLength As Integer = 8
        Dim cm As ColorMatrix
        Dim bmp As Bitmap
        Dim imgAttributes As ImageAttributes  'used to render kana
        Dim blnNewPage As Boolean
        Dim intTextY As Integer
        Dim msKana As System.IO.MemoryStream

        ' Set up the ColorMatrix. 
        Dim colorMatrixElements As Single()() = _
           {New Single() {1.0F, 0.0F, 0.0F, 0.0F, 0.0F}, _
            New Single() {0.0F, 1.0F, 0.0F, 0.0F, 0.0F}, _
            New Single() {0.0F, 0.0F, 1.0F, 0.0F, 0.0F}, _
            New Single() {0.0F, 0.0F, 0.0F, 0.0F, 0.0F}, _
            New Single() {0.0F, 0.0F, 0.0F, 0.0F, 1.0F}}

        ' Identity matrix with an alpha scale of 0; it is rebuilt for each box below with that
        ' box's fading alpha.
        cm = New ColorMatrix(colorMatrixElements)
        imgAttributes = New ImageAttributes()
        msKana = New System.IO.MemoryStream

        Try
            ' Set the color matrix attribute in the ImageAttributes object.  
            imgAttributes.SetColorMatrix(cm, ColorMatrixFlag.[Default], ColorAdjustType.Bitmap)

            With PrintDocument1.DefaultPageSettings
                .Margins.Left = 50
                .Margins.Top = 75
            End With

            Do
                ' A page ends after row indexes 15, 31, 47 and so on: with intPlace = 15, 16 Mod
                ' 16 = 0, so that row is drawn, the loop stops, and another page is requested.
                blnNewPage = (intPlace + 1) Mod 16 = 0 And intPlace <> 0
                If blnNewPage Then e.HasMorePages = True
                intX = PrintDocument1.DefaultPageSettings.Margins.Left
                ' intTextY is local and starts at 0 on each page, so the first row sits at 60 and
                ' the sixteenth at 960.
                intTextY += 60
                DrawPrintString(e.Graphics, CStr(dt.Rows(intPlace).Item("Kana")), fntKana, bshBrush, intX + 680, intTextY + 4)
                If Not IsDBNull(dt.Rows(intPlace).Item("Picture")) Then 'is there a picture?
                    bytKana = CType(dt.Rows(intPlace).Item("Picture"), Byte())
                    ' msKana keeps this row's picture bytes; the tracing guides below build new
                    ' bitmaps from the same stream.
                    msKana = New System.IO.MemoryStream(bytKana)
                    Using imgKana As Image = System.Drawing.Bitmap.FromStream(msKana)
                        e.Graphics.DrawImage(imgKana, intX + 10, intTextY + 2, 45, 45)
                    End Using
                    bytKana = Nothing
                End If
                intX = intX + 80
                sngAlpha = 0.4F
                ' Ten boxes spaced 60 apart, each 55 wide, starting 80 to the right of the left
                ' margin.
                For intGapX As Integer = 0 To 540 Step 60
                    intCornerX = intX + intGapX
                    intCornerY = intTextY
                    ' Alpha runs 0.35, 0.30, 0.25 and so on, so the guide fades across the row,
                    ' and boxes whose alpha is no longer above 0 get no guide.
                    sngAlpha = CSng(sngAlpha - 0.05)
                    ' Element [3][3] scales the alpha channel; the setup matrix has it at 0. A row
                    ' with no picture gets no guide.
                    colorMatrixElements(3)(3) = sngAlpha
                    If sngAlpha > 0 AndAlso chkKana.Checked = True AndAlso Not IsDBNull(dt.Rows(intPlace).Item("Picture")) Then
                        cm = New ColorMatrix(colorMatrixElements)
                        imgAttributes.SetColorMatrix(cm, ColorMatrixFlag.Default, ColorAdjustType.Bitmap)
                        imgAttributes.SetWrapMode(WrapMode.Clamp)

                        bmp = New Bitmap(msKana)
                        e.Graphics.DrawImage(bmp, New Rectangle(intCornerX, intCornerY, bmp.Width, bmp.Height), 0, 0, bmp.Width, bmp.Height, GraphicsUnit.Pixel, imgAttributes)
                        bmp.Dispose()
                    End If

                    ' Each box is outlined by four L-shaped corner marks rather than a full
                    ' square: top-left, bottom-left, then top-right and bottom-right.
                    e.Graphics.DrawLine(penGrey, intCornerX, intCornerY, intCornerX + intSmallBoxLength, intCornerY)
                    e.Graphics.DrawLine(penGrey, intCornerX, intCornerY, intCornerX, intCornerY + intSmallBoxLength)

                    intCornerY = intTextY + intMainBoxLength
                    e.Graphics.DrawLine(penGrey, intCornerX, intCornerY, intCornerX + intSmallBoxLength, intCornerY)
                    e.Graphics.DrawLine(penGrey, intCornerX, intCornerY, intCornerX, intCornerY - intSmallBoxLength)

                    intCornerX = intX + intGapX + intMainBoxLength
                    intCornerY = intTextY
                    e.Graphics.DrawLine(penGrey, intCornerX, intCornerY, intCornerX - intSmallBoxLength, intCornerY)
                    e.Graphics.DrawLine(penGrey, intCornerX, intCornerY, intCornerX, intCornerY + intSmallBoxLength)

                    intCornerY = intTextY + intMainBoxLength
                    e.Graphics.DrawLine(penGrey, intCornerX, intCornerY, intCornerX - intSmallBoxLength, intCornerY)
                    e.Graphics.DrawLine(penGrey, intCornerX, intCornerY, intCornerX, intCornerY - intSmallBoxLength)
                Next
                intPlace += 1
                ' Stops once past the last row or past intMax. For example, printing pages 2 to 3
                ' of a 40-row table stops after row 39, even though intMax is 47.
                If Not intPlace <= dt.Rows.Count - 1 OrElse intPlace > intMax Then
                    blnNewPage = True
                    e.HasMorePages = False
                End If
            Loop Until blnNewPage

        Catch ex As Exception
            ReportError(Me.Name & ".PrintKanaSheet", ex)
        Finally
            msKana = Nothing
            penGrey.Dispose()
            bshBrush.Dispose()
            fntKana.Dispose()
            imgAttributes.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads only rows marked Basic; the query aliases the chosen script's columns to Kana and
    ''' Picture, so the page handler reads the same names for either script.
    ''' </summary>
    Private Sub frmKanaPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If blnHiragana Then
                dt = GetDataTable("Select Hiragana as Kana, Meaning, HiraganaStrokeOrder as Picture From Kana Where Basic = True", False, True, True, True, True, True, True, True, True, True, True)
            Else
                dt = GetDataTable("Select Katakana as Kana, Meaning, KatakanaStrokeOrder as Picture From Kana Where Basic = True", False, True, True, True, True, True, True, True, True, True, True)
            End If
            intMax = dt.Rows.Count - 1
        Catch ex As Exception
            ReportError(Me.Name & ".Load", ex)
        Finally
            If Not dt Is Nothing Then dt.Dispose()
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        intPlace = 0
        intMax = dt.Rows.Count - 1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            Select Case PrintDocument1.PrinterSettings.PrintRange
                Case PrintRange.AllPages
                    intPlace = 0
                Case PrintRange.SomePages
                    ' Pages hold 16 rows, so From 2 To 3 gives rows 16 through 47.
                    intPlace = 16 * (PrintDocument1.PrinterSettings.FromPage - 1)
                    intMax = 16 * PrintDocument1.PrinterSettings.ToPage - 1
                Case PrintRange.CurrentPage
                    ' The current page is the one the preview shows.
                    intPlace = 16 * intPage
                    intMax = intPlace + 15
            End Select
            ' These checks run after the range is computed; any failure returns before printing
            ' and leaves the form open.
            If PrintDocument1.PrinterSettings.FromPage > PrintDocument1.PrinterSettings.ToPage Then
                MsgBox("From page must be less than or equal to the to page")
                Exit Sub
            ElseIf PrintDocument1.PrinterSettings.FromPage > 3 Then
                MsgBox("From page must be less than or equal 3")
                Exit Sub
            ElseIf PrintDocument1.PrinterSettings.PrintRange = PrintRange.SomePages AndAlso PrintDocument1.PrinterSettings.FromPage < 1 Then
                MsgBox("From page must be at least 1")
                Exit Sub
            End If
            ' Three pages is also the limit the preview page buttons cycle through.
            If PrintDocument1.PrinterSettings.ToPage > 3 Then
                MsgBox("To page may be no greater than 3")
                Exit Sub
            End If
            ' The preview leaves its own controller on the document under Mono, which would print to
            ' the preview again instead of the printer.
            PrintDocument1.PrintController = New StandardPrintController
            PrintDocument1.Print()
            ' The form closes once the job has been sent to the printer.
            Me.Close()
        End If
    End Sub

    Private Sub chkKana_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKana.CheckedChanged
        ' The preview re-renders from the first page, so the row position must restart at 0 and
        ' run to the last row. The designer checks the box before Load has read dt.
        intPlace = 0
        If dt IsNot Nothing Then intMax = dt.Rows.Count - 1
        pvcKanaSheet.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' Next page: wraps from 2 back to 0, and the label shows the page one-based.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        intPage += 1
        If intPage > 2 Then intPage = 0
        lblPage.Text = "Page " & CStr(intPage + 1)
        pvcKanaSheet.StartPage = intPage
    End Sub

    ''' <summary>
    ''' Previous page: wraps from 0 round to 2.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        intPage -= 1
        If intPage < 0 Then intPage = 2
        lblPage.Text = "Page " & CStr(intPage + 1)
        pvcKanaSheet.StartPage = intPage
    End Sub
End Class

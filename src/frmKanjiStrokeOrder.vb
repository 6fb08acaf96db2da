' Shows the stroke-order pictures of one kanji, chosen from a combo box bound to the distinct IDs
' in the StrokeOrder table, and prints a practice sheet for it. Load maps thirty picture boxes to
' stroke numbers, binds the combo, settles strID and calls DisplayKanji, which fills the boxes
' from the database. Picking an entry or pressing Enter in the combo leads back to DisplayKanji
' through the selection handler. blnLoading is raised around the index changes made during loading
' and after display, so the handler does not reload for them. Printing reuses the images
' DisplayKanji left in the boxes, so the sheet follows the kanji last shown.
Imports System.IO
Imports System.ComponentModel
Partial Public Class frmKanjiStrokeOrder
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Distinct stroke-order IDs, bound to the combo, so the combo's item order is this table's row
    ''' order and a combo index doubles as a row index.
    ''' </summary>
    Private dt As DataTable
    ''' <summary>
    ''' Index of the shown entry in both dt and the combo; it starts at 0, so Load falls back to the
    ''' first ID when strID is empty.
    ''' </summary>
    Private intPlace As Integer
    ''' <summary>
    ''' Maps stroke number to picture box with boxed Integer keys, so lookups must pass an Integer
    ''' to find the entries.
    ''' </summary>
    Private hTable As New Hashtable()
    ''' <summary>
    ''' True while code moves the combo itself, telling cboKanji_SelectedIndexChanged to ignore the
    ''' event.
    ''' </summary>
    Private blnLoading As Boolean
    ''' <summary>
    ''' ID to show; a caller may set it before the form loads to preselect that kanji, and each
    ''' later selection overwrites it.
    ''' </summary>
    Public strID As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Form events "
    'Stroke order.

    Private Sub frmKanjiStrokeOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ptPosition As Point
        ' Restores the spot that SavePosition stored under the same caption when the form last
        ' closed.
        ptPosition = GetPosition(Me.Text)
        Me.Left = ptPosition.X
        Me.Top = ptPosition.Y

        ' Box n shows stroke n; DisplayKanji and PrintPage both look boxes up here, so these
        ' thirty boxes bound how many strokes can be shown.
        hTable.Add(1, picStroke1)
        hTable.Add(2, picStroke2)
        hTable.Add(3, picStroke3)
        hTable.Add(4, picStroke4)
        hTable.Add(5, picStroke5)
        hTable.Add(6, picStroke6)
        hTable.Add(7, picStroke7)
        hTable.Add(8, picStroke8)
        hTable.Add(9, picStroke9)
        hTable.Add(10, picStroke10)
        hTable.Add(11, picStroke11)
        hTable.Add(12, picStroke12)
        hTable.Add(13, picStroke13)
        hTable.Add(14, picStroke14)
        hTable.Add(15, picStroke15)
        hTable.Add(16, picStroke16)
        hTable.Add(17, picStroke17)
        hTable.Add(18, picStroke18)
        hTable.Add(19, picStroke19)
        hTable.Add(20, picStroke20)
        hTable.Add(21, picStroke21)
        hTable.Add(22, picStroke22)
        hTable.Add(23, picStroke23)
        hTable.Add(24, picStroke24)
        hTable.Add(25, picStroke25)
        hTable.Add(26, picStroke26)
        hTable.Add(27, picStroke27)
        hTable.Add(28, picStroke28)
        hTable.Add(29, picStroke29)
        hTable.Add(30, picStroke30)

        ' Binding the DataSource moves the selection and raises SelectedIndexChanged; the flag
        ' stops that from loading a kanji before strID is settled.
        blnLoading = True
        'get all the info
        dt = GetDataTable("SELECT Distinct StrokeOrder.ID FROM Kanji RIGHT JOIN StrokeOrder ON Kanji.ID = StrokeOrder.ID;", False, True, True, True, True, True, True, True, True, True, True)

        cboKanji.ValueMember = "ID"
        cboKanji.DisplayMember = "ID"
        cboKanji.DataSource = dt

        ' VB compares Nothing as equal to String.Empty, so a strID never set by a caller also
        ' takes this branch.
        If strID = String.Empty Then
            strID = dt.Rows(intPlace).Item("ID")
        End If
        ' FindString picks the first item whose text starts with strID, ignoring case; it returns
        ' -1 when none does, and intPlace then becomes -1 as well.
        cboKanji.SelectedIndex = cboKanji.FindString(strID)
        intPlace = cboKanji.SelectedIndex

        blnLoading = False

        DisplayKanji(strID)

    End Sub

    Private Sub DisplayKanji(ByVal strID As String)
        Dim dtData As DataTable = Nothing
        Dim intRow As Integer
        Dim ms As New MemoryStream()
        Try
            If Not strID = String.Empty Then
                ' Rows with Stroke 0 or less are left out, so the lowest stroke above 0 lands in
                ' box 1; doubling quotes keeps the ID a single SQL literal.
                dtData = GetDataTable("Select Picture From StrokeOrder Where ID = '" & Replace(strID, "'", "''") & "' " & _
                                                                                    "And Stroke > 0 Order By Stroke", False, True, True, True, True, True, True, True, True, True, True)

                For intRow = 0 To dtData.Rows.Count - 1
                    Dim data() As Byte = dtData.Rows(intRow)("Picture")
                    ms = New MemoryStream(data)
                    Try
                        ' A picture that fails to load is reported and the loop goes on to the
                        ' next stroke, leaving that box as it was.
                        hTable(intRow + 1).Image = Image.FromStream(ms)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Next

                ' When the first loop ends, intRow equals the row count, so clearing starts at the
                ' first unused box: with 12 strokes, boxes 13 to 30 are emptied and no image from
                ' an earlier kanji remains.
                For intRow = intRow To hTable.Count - 1
                    hTable(intRow + 1).Image = Nothing
                Next
                ' Puts the combo back on the shown entry, for example after text was typed into
                ' it, without re-entering the selection handler.
                blnLoading = True
                cboKanji.SelectedIndex = intPlace
                blnLoading = False
            End If
        Catch ex As Exception
            MsgBox(Me.Name & ".DisplayKanji: " & ex.Message)
        Finally
            ms = Nothing
            If Not dtData Is Nothing Then dtData.Dispose()
        End Try
    End Sub

    Private Sub cboKanji_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKanji.SelectedIndexChanged
        ' Enter on text that matches no ID leaves nothing selected, and nothing to show.
        If blnLoading OrElse cboKanji.SelectedIndex = -1 Then
            Exit Sub
        End If
        intPlace = cboKanji.SelectedIndex
        ' Reads the ID through the same index, relying on dt's row order matching the combo's
        ' items.
        strID = dt.Rows(intPlace).Item("ID")
        DisplayKanji(strID)
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            ' Print raises PrintPage, which draws the whole sheet.
            PrintDocument1.Print()
        End If
    End Sub
    Private Sub PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim penCross As New System.Drawing.Pen(System.Drawing.Color.Gray, 1.0)
        Dim intX, intY As Integer, intBoxSize, intWBoxSize, intHBoxSize As Integer, intSpaceX, intSpaceY As Integer
        Const intWBoxCount As Integer = 4
        Const intHBoxCount As Integer = 3

        ' Right and bottom grid edges: 155*4+10 = 630 and 155*3+300 = 765, giving a four by three
        ' grid of 155-unit squares from (10, 300).
        intBoxSize = 155
        intSpaceX = 10
        intWBoxSize = intBoxSize * intWBoxCount + intSpaceX
        intSpaceY = 300
        intHBoxSize = intBoxSize * intHBoxCount + intSpaceY

        Dim intCharSpace As Integer = 10

        Dim dtData, dtBrief As DataTable
        Dim intRow As Integer
        Dim ms As MemoryStream
        Dim strField As String
        Dim fntBrief As Font = New Font("Ms Gothic", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
        Dim brush As Brush = New SolidBrush(Color.Black)
        Try
            dtBrief = GetDataTable("Select Meaning, [On], Kun, Nanori From Kanji Where ID = '" & Replace(Me.strID, "'", "''") & "'", False, True, True, True, True, True, True, True, True, True, True)
            ' Unlike DisplayKanji there is no Stroke > 0 filter, so the first row is the lowest
            ' stroke number, drawn large at the top left.
            dtData = GetDataTable("Select Picture From StrokeOrder Where ID = '" & Replace(Me.strID, "'", "''") & "' Order By Stroke", False, True, True, True, True, True, True, True, True, True, True)
            PrintDocument1.DefaultPageSettings.Margins.Left = 50
            PrintDocument1.DefaultPageSettings.Margins.Top = 50

            If dtData.Rows.Count > 0 Then
                ' intRow still holds its default 0, so this reads the first row.
                Dim data() As Byte = dtData.Rows(intRow)("Picture")
                ms = New MemoryStream(data)

                'Brief info, for an ID that the Kanji table holds
                If dtBrief.Rows.Count > 0 Then
                    ' A null field prints as an empty value after its label; the four lines are
                    ' spaced 13 units apart below the grid.
                    strField = IIf(IsDBNull(dtBrief.Rows(0)("Meaning")), String.Empty, dtBrief.Rows(0)("Meaning"))
                    DrawPrintString(e.Graphics, "Meaning: " & strField, fntBrief, brush, 0, 863)
                    strField = IIf(IsDBNull(dtBrief.Rows(0)("On")), String.Empty, dtBrief.Rows(0)("On"))
                    DrawPrintString(e.Graphics, "On: " & strField, fntBrief, brush, 0, 876)
                    strField = IIf(IsDBNull(dtBrief.Rows(0)("Kun")), String.Empty, dtBrief.Rows(0)("Kun"))
                    DrawPrintString(e.Graphics, "Kun: " & strField, fntBrief, brush, 0, 889)
                    strField = IIf(IsDBNull(dtBrief.Rows(0)("Nanori")), String.Empty, dtBrief.Rows(0)("Nanori"))
                    DrawPrintString(e.Graphics, "Nanori: " & strField, fntBrief, brush, 0, 902)
                End If

                ' Small stroke images start at x 160, just right of the 150-wide large image.
                Dim intWSpace As Integer = 160
                Dim intHSpace As Integer = 0
                For intRow = 0 To dtData.Rows.Count - 1
                    If intRow = 0 Then
                        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                        Using imgLarge As Image = System.Drawing.Image.FromStream(ms)
                            e.Graphics.DrawImage(imgLarge, 0, 0, 150, 150)
                        End Using
                        intHSpace = 0
                        ' Frames the first small slot, which sits at (160, 0) with size 50,
                        ' leaving one unit of space on each side.
                        e.Graphics.DrawRectangle(penCross, New Rectangle(159, 0, 52, 52))
                    Else
                        Dim rec As New RectangleF(intWSpace, intHSpace, 50, 50)
                        ' Draws the on-screen image of box intRow rather than this row's bytes;
                        ' row intRow matches box intRow when exactly one row has a Stroke of 0 or
                        ' less.
                        e.Graphics.DrawImage(hTable(intRow).Image, rec)

                        intWSpace += 60
                        If intRow Mod 8 = 0 Then
                            intHSpace += 60
                            intWSpace = 160
                        End If
                    End If
                Next

                'make the box
                For intX = intSpaceX To intWBoxSize Step intBoxSize
                    ' intX runs 10, 165, 320, 475, 630 and intY runs 300, 455, 610, 765, the
                    ' corners of the grid squares; each point gets 10-unit ticks pointing only
                    ' inward, as an L at corners, a T on edges and a full cross inside.
                    For intY = intSpaceY To intHBoxSize Step intBoxSize
                        If (intX = intSpaceX AndAlso intY = intSpaceY) Then
                            e.Graphics.DrawLine(penCross, intX, intY, intX + intCharSpace, intY)
                            e.Graphics.DrawLine(penCross, intX, intY, intX, intY + intCharSpace)
                        ElseIf (intX = intSpaceX AndAlso intY = intHBoxSize) Then
                            e.Graphics.DrawLine(penCross, intX, intY, intX + intCharSpace, intY)
                            e.Graphics.DrawLine(penCross, intX, intY - intCharSpace, intX, intY)
                        ElseIf intX = intSpaceX Then
                            e.Graphics.DrawLine(penCross, intX, intY, intX + intCharSpace, intY)
                            e.Graphics.DrawLine(penCross, intX, intY - intCharSpace, intX, intY + intCharSpace)
                        ElseIf (intY = intSpaceY AndAlso intX = intWBoxSize) Then
                            e.Graphics.DrawLine(penCross, intX - intCharSpace, intY, intX, intY)
                            e.Graphics.DrawLine(penCross, intX, intY, intX, intY + intCharSpace)
                        ElseIf intY = intSpaceY Then
                            e.Graphics.DrawLine(penCross, intX - intCharSpace, intY, intX + intCharSpace, intY)
                            e.Graphics.DrawLine(penCross, intX, intY, intX, intY + intCharSpace)
                        ElseIf (intY = intHBoxSize And intX = intWBoxSize) Then
                            e.Graphics.DrawLine(penCross, intX - intCharSpace, intY, intX, intY)
                            e.Graphics.DrawLine(penCross, intX, intY - intCharSpace, intX, intY)
                        ElseIf intX = intWBoxSize Then
                            e.Graphics.DrawLine(penCross, intX - intCharSpace, intY, intX, intY)
                            e.Graphics.DrawLine(penCross, intX, intY - intCharSpace, intX, intY + intCharSpace)
                        ElseIf intY = intHBoxSize Then
                            e.Graphics.DrawLine(penCross, intX - intCharSpace, intY, intX + intCharSpace, intY)
                            e.Graphics.DrawLine(penCross, intX, intY - intCharSpace, intX, intY)
                        Else
                            e.Graphics.DrawLine(penCross, intX - intCharSpace, intY, intX + intCharSpace, intY)
                            e.Graphics.DrawLine(penCross, intX, intY - intCharSpace, intX, intY + intCharSpace)
                        End If
                    Next
                Next
            End If

        Catch ex As Exception
            MsgBox(Me.Name & ".PrintPage - " & ex.Message)
        Finally
            If Not dtData Is Nothing Then dtData.Dispose()
            If Not dtBrief Is Nothing Then dtBrief.Dispose()
            penCross.Dispose()
            brush.Dispose()
            fntBrief.Dispose()
            ms = Nothing
            ' The sheet always fits on one page, so the job ends after this call.
            e.HasMorePages = False
        End Try
    End Sub

    Private Sub cboKanji_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboKanji.KeyPress
        ' The Enter key's character code equals Keys.Enter; marking it handled stops the default
        ' key handling, and setting SelectedIndex raises SelectedIndexChanged, which shows the
        ' match.
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            cboKanji.SelectedIndex = cboKanji.FindString(cboKanji.Text)
        End If
    End Sub

    Private Sub cmdRules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRules.Click
        Dim frmBuffer As New frmKanjiStrokeOrderRules
        ' Opens the rules as a child of the same MDI parent as this form.
        frmBuffer.MdiParent = Me.ParentForm
        frmBuffer.Show()
    End Sub

    Private Sub frmKanjiStrokeOrder_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Stored under the caption, which Load passes to GetPosition to restore the spot.
        SavePosition(Me.Text, Me.Left, Me.Top)
    End Sub
#End Region
End Class

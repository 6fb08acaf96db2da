''' <summary>
''' Shows the general rules of kanji stroke order, opened by View Rules on the stroke order screen.
''' </summary>
Public Class frmKanjiStrokeOrderRules
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The rules live in a text box built here rather than a label, so the long text can scroll and
    ''' be selected, while ReadOnly keeps the user from changing it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Dim txtRules As New TextBox
        txtRules.Multiline = True
        txtRules.ReadOnly = True
        txtRules.ScrollBars = ScrollBars.Vertical
        txtRules.Dock = DockStyle.Fill
        ' MS Gothic is a Japanese face, needed to draw the example characters; the compounds list
        ' uses the same face.
        txtRules.Font = New System.Drawing.Font("MS Gothic", 11.25!)
        ' Rules are parted by two vbCrLf, a blank line each, since a multiline TextBox breaks
        ' lines on CR LF.
        txtRules.Text = "1. Top to bottom: 三 is written from the top stroke down." & vbCrLf & vbCrLf & _
            "2. Left to right: 川 is written from the left stroke to the right." & vbCrLf & vbCrLf & _
            "3. Horizontal before vertical: in 十 the horizontal stroke comes before the vertical one that crosses it." & vbCrLf & vbCrLf & _
            "4. Centre before sides: in 小 and 水 the middle stroke comes before the strokes beside it." & vbCrLf & vbCrLf & _
            "5. Outside before inside: in 月 and 同 the frame comes before what it holds." & vbCrLf & vbCrLf & _
            "6. Close the box last: in 国 and 日 the bottom stroke that closes the frame is written after the inside." & vbCrLf & vbCrLf & _
            "7. Right-falling after left-falling: in 人 and 文 the stroke falling to the left comes first." & vbCrLf & vbCrLf & _
            "8. Piercing strokes last: in 中 and 車 the vertical stroke through the middle comes last; in 女 and 母 the horizontal one." & vbCrLf & vbCrLf & _
            "9. Minor strokes last: the dot of 犬 and 玉 comes after the body of the character." & vbCrLf & vbCrLf & _
            "10. Exceptions: the enclosing 辶 and 廴 are written after what they enclose, as in 近 and 建."
        ' Keeps the caret at the start, so the view opens at rule 1.
        txtRules.SelectionStart = 0
        Me.Controls.Add(txtRules)
        Me.ClientSize = New System.Drawing.Size(420, 420)
        Me.Text = "Kanji Stroke Order Rules"
    End Sub
End Class

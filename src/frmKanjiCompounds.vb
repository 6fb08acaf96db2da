''' <summary>
''' Lists the rows (Kanji, Kana, Meaning) that strSQL returns: the compounds, idioms or entries
''' holding a kanji, opened from the kanji menu of the sentences screen.
''' </summary>
Public Class frmKanjiCompounds
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must be set before the form loads.
    ''' </summary>
    Public strSQL As String
    ''' <summary>
    ''' Set for the idioms list, whose Kanji column holds four characters.
    ''' </summary>
    Public blnIdioms As Boolean
    Private dgvRows As New DataGridView

    Public Sub New()
        MyBase.New()
        dgvRows.Dock = DockStyle.Fill
        dgvRows.ReadOnly = True
        dgvRows.AllowUserToAddRows = False
        dgvRows.RowHeadersVisible = False
        dgvRows.Font = New System.Drawing.Font("MS Gothic", 12.0!)
        Me.Controls.Add(dgvRows)
        Me.ClientSize = New System.Drawing.Size(520, 360)
    End Sub

    Private Sub frmKanjiCompounds_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = GetDataTable(strSQL, False)
        If dt Is Nothing Then Exit Sub
        dgvRows.DataSource = dt
        For Each strColumn As String In New String() {"RowID", "Incorrect", "Include"}
            dgvRows.Columns(strColumn).Visible = False
        Next
        dgvRows.Columns("Kanji").Width = IIf(blnIdioms, 120, 80)
        dgvRows.Columns("Meaning").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
End Class

' Shows the ten most recent score rows for the form whose ID the caller puts in intID before
' loading, filling three columns of ten labels. Both buttons close the dialog with
' DialogResult.OK, so callers must read blnContinue to tell quitting from continuing.
Option Explicit On

Public Class frmScores
    Inherits System.Windows.Forms.Form

    Public blnContinue As Boolean
    Public intID As Integer


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Private Sub frmScores_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim htDate As New Hashtable
        Dim htScore As New Hashtable
        Dim htLevel As New Hashtable
        Dim dt As DataTable
        Dim j As Integer
        Dim k As Integer
        Dim strSQL As String

        ' Keys run 1 to 10 so that result row k maps to label key k+1.
        htDate.Add(1, lblDate1)
        htDate.Add(2, lblDate2)
        htDate.Add(3, lblDate3)
        htDate.Add(4, lblDate4)
        htDate.Add(5, lblDate5)
        htDate.Add(6, lblDate6)
        htDate.Add(7, lblDate7)
        htDate.Add(8, lblDate8)
        htDate.Add(9, lblDate9)
        htDate.Add(10, lblDate10)

        htScore.Add(1, lblScore1)
        htScore.Add(2, lblScore2)
        htScore.Add(3, lblScore3)
        htScore.Add(4, lblScore4)
        htScore.Add(5, lblScore5)
        htScore.Add(6, lblScore6)
        htScore.Add(7, lblScore7)
        htScore.Add(8, lblScore8)
        htScore.Add(9, lblScore9)
        htScore.Add(10, lblScore10)

        htLevel.Add(1, lblLevel1)
        htLevel.Add(2, lblLevel2)
        htLevel.Add(3, lblLevel3)
        htLevel.Add(4, lblLevel4)
        htLevel.Add(5, lblLevel5)
        htLevel.Add(6, lblLevel6)
        htLevel.Add(7, lblLevel7)
        htLevel.Add(8, lblLevel8)
        htLevel.Add(9, lblLevel9)
        htLevel.Add(10, lblLevel10)

        ' intID is concatenated straight into the query, and ordering by ID descending puts the
        ' newest rows first.
        strSQL = "Select Top 10 [Date], [Level], Score " & _
                "From Scores " & _
                "Where FormID = " & intID & " " & _
                "Order By ID Desc"
        dt = modDB.GetDataTable(strSQL, False, True, True, True, True, True, True, True, True, True, True)

        ' The last row index is capped at 9. With 3 rows, j is 2 and labels 1 to 3 are filled
        ' while the others keep their designer text. With no rows, j is -1 and the loop is
        ' skipped.
        j = CInt(IIf(dt.Rows.Count - 1 > 9, 9, dt.Rows.Count - 1))
        For k = 0 To j
            ' Hashtable values are typed Object, so setting Text here relies on late binding.
            htDate(k + 1).Text = dt.Rows(k).Item("Date")
            htLevel(k + 1).Text = dt.Rows(k).Item("Level")
            htScore(k + 1).Text = dt.Rows(k).Item("Score")
        Next

        dt.Dispose()

    End Sub

    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click
        Me.blnContinue = False
        ' Setting DialogResult on a modal form closes it.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.blnContinue = True
        Me.DialogResult = DialogResult.OK
    End Sub

End Class

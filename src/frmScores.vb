Option Explicit On

Public Class frmScores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True after Play Again, False after Quit; both buttons hide the form so the caller can still
    ''' read it.
    ''' </summary>
    Public blnContinue As Boolean
    ''' <summary>
    ''' Must be set before the form first loads, because Load uses it to pick the scores.
    ''' </summary>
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
        Dim h As New Hashtable
        Dim i As New Hashtable
        Dim ii As New Hashtable
        Dim dt As New DataTable
        Dim j As Integer
        Dim k As Integer
        Dim strSQL As String

        h.Add(1, lblDate1)
        h.Add(2, lblDate2)
        h.Add(3, lblDate3)
        h.Add(4, lblDate4)
        h.Add(5, lblDate5)
        h.Add(6, lblDate6)
        h.Add(7, lblDate7)
        h.Add(8, lblDate8)
        h.Add(9, lblDate9)
        h.Add(10, lblDate10)

        i.Add(1, lblScore1)
        i.Add(2, lblScore2)
        i.Add(3, lblScore3)
        i.Add(4, lblScore4)
        i.Add(5, lblScore5)
        i.Add(6, lblScore6)
        i.Add(7, lblScore7)
        i.Add(8, lblScore8)
        i.Add(9, lblScore9)
        i.Add(10, lblScore10)

        ii.Add(1, lblLevel1)
        ii.Add(2, lblLevel2)
        ii.Add(3, lblLevel3)
        ii.Add(4, lblLevel4)
        ii.Add(5, lblLevel5)
        ii.Add(6, lblLevel6)
        ii.Add(7, lblLevel7)
        ii.Add(8, lblLevel8)
        ii.Add(9, lblLevel9)
        ii.Add(10, lblLevel10)

        strSQL = "Select Top 10 [Date], [Level], Score " & _
                "From Scores " & _
                "Where FormID = " & intID & " " & _
                "Order By ID Desc"
        dt = modDB.GetDataTable(strSQL, False, True, True, True, True, True, True, True, True, True, True)

        j = CInt(IIf(dt.Rows.Count - 1 > 9, 9, dt.Rows.Count - 1))
        For k = 0 To j
            ' Label tables are keyed 1 to 10 while rows start at 0.
            h(k + 1).Text = dt.Rows(k).Item("Date")
            ii(k + 1).Text = dt.Rows(k).Item("Level")
            i(k + 1).Text = dt.Rows(k).Item("Score")
        Next

        dt.Dispose()

    End Sub

    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click
        Me.blnContinue = False
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.blnContinue = True
        Me.DialogResult = DialogResult.OK
    End Sub

End Class

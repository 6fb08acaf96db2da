' Every member runs SQL against the Japanese.mdb Jet file in the application's startup folder, and
' each call opens its own OleDb connection and releases it before returning, so no connection is
' shared between calls. Exceptions are never rethrown. They go to ReportError, after which a
' function falls through and returns its type's default: 0, Nothing or a Nothing table.
' GetDataTable fills a table, can drop chosen tenths of its rows and renumber them, then adds flag
' columns and an optional random order. UpdateDataTable writes a DataSet table's changes back
' through a command builder.
Option Explicit On

Module modDB

    ''' <summary>
    ''' Queries the DB for the desired value
    ''' </summary>
    Public Function GetValue(ByVal strSQL As String) As Integer
        Dim intValue As Integer
        ' The same provider and file path are rebuilt in every method, so a change to the database
        ' location must be made in each one.
        Dim dbConn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Japanese.mdb")
        Dim dbComm As New System.Data.OleDb.OleDbCommand

        Try
            dbConn.Open()
            ' strSQL runs exactly as given, so callers building it from values must double single
            ' quotes themselves, as the callers in modShared do for form names.
            dbComm.CommandText = strSQL
            dbComm.Connection = dbConn
            ' ExecuteScalar returns the first column of the first row, or Nothing when there are
            ' no rows, which converts to 0. A DBNull cannot convert to Integer, so it ends in the
            ' Catch branch.
            intValue = dbComm.ExecuteScalar

            Return intValue
        Catch ex As Exception
            ' After the report the function returns 0, which callers cannot tell apart from a real
            ' 0.
            ReportError("modDB.GetValue", ex)
        Finally
            dbConn.Close()
            dbConn.Dispose()
            dbComm.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Queries and returns the desired String value from the DB
    ''' </summary>
    Public Function GetValueString(ByVal strSQL As String) As String
        Dim strValue As String
        Dim dbConn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Japanese.mdb")
        Dim dbComm As New System.Data.OleDb.OleDbCommand

        Try
            dbConn.Open()
            dbComm.CommandText = strSQL
            dbComm.Connection = dbConn
            ' With no rows, Nothing is returned unchanged. Any other scalar is converted to its
            ' string form.
            strValue = dbComm.ExecuteScalar

            Return strValue
        Catch ex As Exception
            ReportError("modDB.GetValueString", ex)
        Finally
            dbConn.Close()
            dbConn.Dispose()
            dbComm.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Issue a DB command
    ''' </summary>
    Public Sub ExecuteQuery(ByVal strSQL As String)
        Dim dbConn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Japanese.mdb")
        Dim dbComm As New System.Data.OleDb.OleDbCommand

        Try
            dbConn.Open()
            dbComm.CommandText = strSQL
            dbComm.Connection = dbConn
            ' The affected row count is discarded, so callers cannot tell whether an Update
            ' matched any row.
            dbComm.ExecuteNonQuery()
        Catch ex As Exception
            ReportError("modDB.ExecuteQuery", ex)
        Finally
            dbConn.Close()
            dbConn.Dispose()
            dbComm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Issue a DB Command and return a DataTable
    ''' </summary>
    Public Function GetDataTable(ByVal strSQL As String, ByVal blnAddRandomColumn As Boolean, Optional ByVal bln1 As Boolean = True, Optional ByVal bln2 As Boolean = True, Optional ByVal bln3 As Boolean = True, Optional ByVal bln4 As Boolean = True, Optional ByVal bln5 As Boolean = True, Optional ByVal bln6 As Boolean = True, Optional ByVal bln7 As Boolean = True, Optional ByVal bln8 As Boolean = True, Optional ByVal bln9 As Boolean = True, Optional ByVal bln10 As Boolean = True) As DataTable
        Dim blnCheck As Boolean
        Dim dbConn As New System.Data.OleDb.OleDbConnection
        Dim dbAdap As New System.Data.OleDb.OleDbDataAdapter
        Dim dc As DataColumn
        Dim dt As DataTable
        Dim intTenth As Integer
        Dim intLoops As Integer
        Dim intTemp As Integer
        Dim i As Integer

        dt = New DataTable
        dc = New DataColumn
        Try
            ' RowID is added before Fill, so it becomes the first column, and AutoIncrement
            ' numbers the filled rows 0, 1, 2 and so on.
            dc.ColumnName = "RowID"
            dc.DataType = System.Type.GetType("System.Int32")
            dc.AutoIncrement = True
            dc.AutoIncrementSeed = 0
            dc.AutoIncrementStep = 1
            dc.ReadOnly = False
            dt.Columns.Add(dc)

            dbConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Japanese.mdb"

            dbAdap.SelectCommand = New System.Data.OleDb.OleDbCommand(strSQL, dbConn)

            ' Fill opens and closes the still-closed connection itself, which is why this method
            ' never calls Open.
            dbAdap.Fill(dt)

            '----- Subsection all of the words
            If bln1 = True And bln2 = True Then
                ' The nesting leaves intTemp at 0 only when all ten flags are True and sets it to
                ' 1 otherwise. Row removal and renumbering therefore run only when at least one
                ' tenth is excluded.
                If bln3 = True Then
                    If bln4 = True Then
                        If bln5 = True Then
                            If bln6 = True Then
                                If bln7 = True Then
                                    If bln8 = True Then
                                        If bln9 = True Then
                                            If bln10 = True Then
                                                intTemp = 0
                                            Else
                                                intTemp = 1
                                            End If
                                        Else
                                            intTemp = 1
                                        End If
                                    Else
                                        intTemp = 1
                                    End If
                                Else
                                    intTemp = 1
                                End If
                            Else
                                intTemp = 1
                            End If
                        Else
                            intTemp = 1
                        End If
                    Else
                        intTemp = 1
                    End If
                Else
                    intTemp = 1
                End If
            Else
                intTemp = 1
            End If

            If intTemp <> 0 Then
                ' Each of the first nine tenths holds Count \ 10 rows and the tenth takes the rest;
                ' for example, 47 rows give 4 rows per tenth and 11 in the last.
                intTenth = dt.Rows.Count \ 10
                ' With fewer than ten rows intTenth is 0, so tenths one to nine remove nothing and
                ' the last tenth covers every row.
                If bln10 = False Then
                    For i = 0 To intTenth - 1
                        If dt.Rows.Count > intTenth * 9 Then
                            dt.Rows.RemoveAt(intTenth * 9)
                        End If
                    Next

                    ' The For bounds are read once. With 47 rows the loop above leaves 43, and
                    ' this loop runs from 36 to 42, removing the 7 remaining rows at index 36.
                    For i = intTenth * 9 To dt.Rows.Count - 1
                        dt.Rows.RemoveAt(intTenth * 9)
                    Next
                End If

                ' Tenths are removed from the last to the first. Removing a later tenth never
                ' shifts an earlier one, so intTenth * n still marks where tenth n + 1 starts.
                ' Removing at the same index intTenth times works because each removal shifts the
                ' following rows down.
                If bln9 = False Then
                    For i = 0 To intTenth - 1
                        dt.Rows.RemoveAt(intTenth * 8)
                    Next
                End If

                If bln8 = False Then
                    For i = 0 To intTenth - 1
                        dt.Rows.RemoveAt(intTenth * 7)
                    Next
                End If

                If bln7 = False Then
                    For i = 0 To intTenth - 1
                        dt.Rows.RemoveAt(intTenth * 6)
                    Next
                End If

                If bln6 = False Then
                    For i = 0 To intTenth - 1
                        dt.Rows.RemoveAt(intTenth * 5)
                    Next
                End If

                If bln5 = False Then
                    For i = 0 To intTenth - 1
                        dt.Rows.RemoveAt(intTenth * 4)
                    Next
                End If

                If bln4 = False Then
                    For i = 0 To intTenth - 1
                        dt.Rows.RemoveAt(intTenth * 3)
                    Next
                End If

                If bln3 = False Then
                    For i = 0 To intTenth - 1
                        dt.Rows.RemoveAt(intTenth * 2)
                    Next
                End If

                If bln2 = False Then
                    For i = 0 To intTenth - 1
                        ' The second tenth starts at intTenth * 1, which is rows 4 to 7 when there
                        ' are 47 rows.
                        dt.Rows.RemoveAt(intTenth)
                    Next
                End If

                If bln1 = False Then
                    For i = 0 To intTenth - 1
                        ' The first tenth goes last. Removing at index 0 shifts the rows of every
                        ' other tenth down, which would invalidate the offsets used above.
                        dt.Rows.RemoveAt(0)
                    Next
                End If
            End If

            '----- Resets autoincremented fields
            If bln1 = True And bln2 = True Then
                If bln3 = True Then
                    If bln4 = True Then
                        If bln5 = True Then
                            If bln6 = True Then
                                If bln7 = True Then
                                    If bln8 = True Then
                                        If bln9 = True Then
                                            If bln10 = True Then
                                                intTemp = 0
                                            Else
                                                intTemp = 1
                                            End If
                                        Else
                                            intTemp = 1
                                        End If
                                    Else
                                        intTemp = 1
                                    End If
                                Else
                                    intTemp = 1
                                End If
                            Else
                                intTemp = 1
                            End If
                        Else
                            intTemp = 1
                        End If
                    Else
                        intTemp = 1
                    End If
                Else
                    intTemp = 1
                End If
            Else
                intTemp = 1
            End If

            ' Removal leaves gaps in RowID. If only the first tenth of 47 rows is dropped, IDs 4
            ' to 46 remain, and this loop renumbers them 0 to 42 so that RowID again matches the
            ' row index.
            If intTemp <> 0 Then
                For intLoops = 0 To dt.Rows.Count - 1
                    dt.Rows(intLoops)("RowID") = intLoops
                Next

                ' AcceptChanges clears the Modified state set by the renumbering, so the rows look
                ' unchanged, as freshly filled rows do.
                dt.AcceptChanges()
            End If

            dc = New DataColumn
            ' Adding a column with a DefaultValue to a filled table gives every existing row that
            ' value, so every row starts as False here.
            dc.ColumnName = "Incorrect"
            dc.DataType = System.Type.GetType("System.Boolean")
            dc.DefaultValue = False
            dc.ReadOnly = False
            dt.Columns.Add(dc)

            dc = New DataColumn
            dc.ColumnName = "Include"
            dc.DataType = System.Type.GetType("System.Boolean")
            dc.DefaultValue = False
            dc.ReadOnly = False
            dt.Columns.Add(dc)

            If blnAddRandomColumn Then
                dc = New DataColumn
                dc.ColumnName = "Random"
                dc.DataType = System.Type.GetType("System.Int32")
                ' -1 marks a row that has not yet received its place in the random order. The loop
                ' below relies on this value.
                dc.DefaultValue = -1
                dc.ReadOnly = False
                dt.Columns.Add(dc)

                ' Gives each row a distinct value from 0 to Count - 1, a random order of the rows.
                ' Each value is placed on a random row still at -1, so later values need more
                ' draws as fewer free rows remain. intTenth is reused here as a row index.
                For intLoops = 0 To dt.Rows.Count - 1
                    blnCheck = False
                    Do
                        ' Randomize reseeds from the system timer before every draw.
                        Randomize()
                        ' Assigning the Single to an Integer rounds it, so the index stays within
                        ' 0 to Count - 1. With 5 rows, Rnd() = 0.9 gives 3.6, which becomes row 4.
                        ' With one row the index is always 0.
                        intTenth = (dt.Rows.Count - 1) * Rnd()
                        If dt.Rows(intTenth)("Random") = -1 Then
                            dt.Rows(intTenth)("Random") = intLoops
                            blnCheck = True
                        End If
                    Loop Until blnCheck = True
                Next
            End If

            Return dt
        Catch ex As Exception
            ' On failure the function returns Nothing, so callers reading Rows on the result would
            ' fail in turn.
            ReportError("modDB.GetDataTable", ex)
        Finally
            dbConn.Dispose()
            dbAdap.Dispose()
            dc.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Updates a datatable
    ''' </summary>
    Public Sub UpdateDataTable(ByVal strSQL As String, ByVal ds As DataSet, ByVal strTable As String)
        Dim dbConn As New System.Data.OleDb.OleDbConnection
        Dim dbAdap As New System.Data.OleDb.OleDbDataAdapter
        Dim dbComm As System.Data.OleDb.OleDbCommandBuilder

        Try
            dbConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Japanese.mdb"

            dbAdap.SelectCommand = New System.Data.OleDb.OleDbCommand(strSQL, dbConn)

            ' The builder derives its commands from strSQL's table and columns, so the query must
            ' select from one table and include its key for updates to be generated.
            dbComm = New System.Data.OleDb.OleDbCommandBuilder(dbAdap)

            dbAdap.UpdateCommand = dbComm.GetUpdateCommand()
            dbAdap.InsertCommand = dbComm.GetInsertCommand()

            ' Update opens the connection as needed and applies each row by its RowState, using
            ' the commands set above for modified and added rows.
            dbAdap.Update(ds.Tables(strTable))
        Catch ex As Exception
            ReportError("modDB.UpdateDataTable", ex)
        Finally
            dbComm.Dispose()
            dbAdap.Dispose()
            ' The caller's DataSet is disposed on both paths, so the caller gets it back disposed.
            ds.Dispose()

            dbConn.Close()
        End Try
    End Sub
End Module

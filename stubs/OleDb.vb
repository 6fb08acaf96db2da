' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which does not run on this
' platform: the System.Data.OleDb classes and members that modDB calls, handing the work on to
' SQLite through Mono.Data.Sqlite. It opens the file that the connection string's Data Source names
' and rewrites the Jet SQL that the forms send where SQLite would read it otherwise. Built into the
' program only where the OS is not Windows; a Windows build keeps the real provider.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Friend ReadOnly Connection As New Global.Mono.Data.Sqlite.SqliteConnection
        Private strConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return strConnectionString
            End Get
            Set(ByVal value As String)
                strConnectionString = value
                Dim strFile As String = Text.RegularExpressions.Regex.Match(value, "Data Source=([^;]*)").Groups(1).Value
                ' Only Data Source is kept, with backslashes turned into the OS separator;
                ' Provider and every other key are dropped, where the real OleDbConnection reads
                ' them. FailIfMissing makes Open throw for a missing file instead of letting
                ' SQLite create an empty one.
                Connection.ConnectionString = "Data Source=" & strFile.Replace("\"c, IO.Path.DirectorySeparatorChar) & ";FailIfMissing=True"
            End Set
        End Property

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Connection.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Friend Command As New Global.Mono.Data.Sqlite.SqliteCommand
        Private strCommandText As String
        Private dbConnection As OleDbConnection

        Shared Sub New()
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetInStr))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Property CommandText() As String
            Get
                Return strCommandText
            End Get
            Set(ByVal value As String)
                strCommandText = value
                Command.CommandText = ToSqlite(value)
            End Set
        End Property

        Public Property Connection() As OleDbConnection
            Get
                Return dbConnection
            End Get
            Set(ByVal value As OleDbConnection)
                dbConnection = value
                ' Setting Nothing throws here, because value.Connection is read; the real
                ' OleDbCommand accepts Nothing.
                Command.Connection = value.Connection
            End Set
        End Property

        Public Function ExecuteScalar() As Object
            Return Command.ExecuteScalar()
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Command.Dispose()
        End Sub

        ''' <summary>
        ''' Jet SQL to SQLite: Top n becomes Limit n, #date# a text literal, & joins text, True is
        ''' -1 and False 0, Len is length. Text inside quotes is left as it is.
        ''' </summary>
        Friend Shared Function ToSqlite(ByVal strSQL As String) As String
            Dim strLimit As String = String.Empty
            Dim mTop As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(strSQL, "^\s*Select\s+(Distinct\s+)?Top\s+(\d+)\s", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If mTop.Success Then
                strSQL = "Select " & mTop.Groups(1).Value & strSQL.Substring(mTop.Length)
                strLimit = " Limit " & mTop.Groups(2).Value
            End If
            Dim strParts() As String = strSQL.Split("'"c)
            For i As Integer = 0 To strParts.Length - 1 Step 2
                strParts(i) = Text.RegularExpressions.Regex.Replace(strParts(i), "#([^#]*)#", "'$1'")
                strParts(i) = Text.RegularExpressions.Regex.Replace(strParts(i), "\bTrue\b", "-1", Text.RegularExpressions.RegexOptions.IgnoreCase)
                strParts(i) = Text.RegularExpressions.Regex.Replace(strParts(i), "\bFalse\b", "0", Text.RegularExpressions.RegexOptions.IgnoreCase)
                strParts(i) = Text.RegularExpressions.Regex.Replace(strParts(i), "\bLen\(", "length(", Text.RegularExpressions.RegexOptions.IgnoreCase)
                strParts(i) = strParts(i).Replace("&", "||")
            Next
            Return String.Join("'", strParts).TrimEnd(";"c, " "c) & strLimit
        End Function
    End Class

    ''' <summary>
    ''' Jet's InStr(start, text, find), which compares text without regard to case.
    ''' </summary>
    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="InStr", Arguments:=3, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetInStr
        Inherits Global.Mono.Data.Sqlite.SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(1)) OrElse IsDBNull(args(2)) Then Return DBNull.Value
            Return InStr(CInt(args(0)), CStr(args(1)), CStr(args(2)), CompareMethod.Text)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Friend ReadOnly Adapter As New Global.Mono.Data.Sqlite.SqliteDataAdapter
        Private cmdSelect, cmdInsert, cmdUpdate As OleDbCommand

        Public Property SelectCommand() As OleDbCommand
            Get
                Return cmdSelect
            End Get
            Set(ByVal value As OleDbCommand)
                cmdSelect = value
                Adapter.SelectCommand = value.Command
            End Set
        End Property

        Public Property InsertCommand() As OleDbCommand
            Get
                Return cmdInsert
            End Get
            Set(ByVal value As OleDbCommand)
                cmdInsert = value
                Adapter.InsertCommand = value.Command
            End Set
        End Property

        Public Property UpdateCommand() As OleDbCommand
            Get
                Return cmdUpdate
            End Get
            Set(ByVal value As OleDbCommand)
                cmdUpdate = value
                Adapter.UpdateCommand = value.Command
            End Set
        End Property

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Adapter.Update(dataTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Adapter.Dispose()
        End Sub
    End Class

    Public Class OleDbCommandBuilder
        Implements IDisposable
        Private ReadOnly Builder As Global.Mono.Data.Sqlite.SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Builder = New Global.Mono.Data.Sqlite.SqliteCommandBuilder(adapter.Adapter)
        End Sub

        Public Function GetInsertCommand() As OleDbCommand
            ' The command returned has no CommandText or Connection of its own, so both read
            ' Nothing, though the SQLite command inside holds them; the real builder returns a
            ' command with both set.
            Return New OleDbCommand With {.Command = Builder.GetInsertCommand()}
        End Function

        Public Function GetUpdateCommand() As OleDbCommand
            Return New OleDbCommand With {.Command = Builder.GetUpdateCommand()}
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Builder.Dispose()
        End Sub
    End Class
End Namespace

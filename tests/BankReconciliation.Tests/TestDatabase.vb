Imports System.Configuration
Imports System.Data.SqlClient

' The test databases on the SQL Server stand-in, as this assembly's config names them (not the settings' server).
Friend Module TestDatabase

    ''' <summary>
    ''' Opening the configuration by this assembly's location reads the test assembly's own config
    ''' file, whatever process hosts the tests.
    ''' </summary>
    Private ReadOnly Config As Configuration = ConfigurationManager.OpenExeConfiguration(GetType(TestDatabase).Assembly.Location)

    Friend Function ConnectionString(ByVal name As String) As String
        ' A name missing from the config makes the indexer return Nothing, so reading
        ' ConnectionString then throws NullReferenceException.
        Return Config.ConnectionStrings.ConnectionStrings(name).ConnectionString
    End Function

    ''' <summary>
    ''' Every data context in the tests targets the TWO05 database, which is also where Exec and
    ''' Clear write.
    ''' </summary>
    Friend Function NewContext() As CompanyDataDataContext
        Return New CompanyDataDataContext(ConnectionString("TWO05"))
    End Function

    Friend Function NewConnection() As EvtaNex.Connection
        Return New EvtaNex.Connection(ConnectionString("TWO05"), "DYNAMICS")
    End Function

    ' Runs one statement with its values as @p0, @p1, ... in the named database.
    Friend Function ExecIn(ByVal database As String, ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using conn As New SqlConnection(ConnectionString(database))
            conn.Open()
            Using cmd As SqlCommand = conn.CreateCommand()
                cmd.CommandText = sql
                For i As Integer = 0 To values.Length - 1
                    ' Parameter names follow position, so the SQL must refer to the values as @p0,
                    ' @p1 and so on, in order. AddWithValue infers each SQL type from the .NET
                    ' value.
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                ' ExecuteScalar returns the first column of the first row, or Nothing when there
                ' is no row. Count relies on this; Insert and Clear ignore the result.
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Friend Function Exec(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        ' Passing the ParamArray array on hands the same values to ExecIn unchanged.
        Return ExecIn("TWO05", sql, values)
    End Function

    ' Inserts each row's values, as parameters, into the named columns.
    Friend Sub Insert(ByVal table As String, ByVal columns As String, ByVal ParamArray rows As Object()())
        ' Each comma-separated column gets a numbered placeholder: "A, B, C" becomes "@p0, @p1,
        ' @p2". Each row therefore needs the same number of values, in column order.
        Dim names As String = String.Join(", ", columns.Split(","c).Select(Function(c, i) "@p" & i))
        For Each row As Object() In rows
            ' Only the values are parameters. The table and column names are pasted into the SQL
            ' text.
            Exec("INSERT INTO dbo." & table & " (" & columns & ") VALUES (" & names & ")", row)
        Next
    End Sub

    Friend Sub Clear(ByVal ParamArray tables() As String)
        For Each t As String In tables
            ' DELETE with no WHERE empties the whole table in TWO05.
            Exec("DELETE FROM dbo." & t)
        Next
    End Sub

    Friend Function Count(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        ' CInt covers both COUNT(*) and a single integer column such as NXTNUM. No row gives
        ' Nothing, which CInt turns into 0.
        Return CInt(Exec(sql, values))
    End Function

End Module

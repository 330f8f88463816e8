Imports System.Data
Imports System.Data.SqlClient

Namespace EvtaNex.Sql
    Public Class SqlHelper

        ' A new SqlConnection on the Connection's connection string, pooled or not, opened when asked.
        Public Shared Function CreateSqlConnection(ByVal nConnection As EvtaNex.Connection, ByVal nPooling As Boolean, ByVal nOpen As Boolean) As SqlConnection
            ' The secure string is turned back into plain text only to seed the builder, which
            ' parses it, so a malformed connection string throws here before any connection
            ' exists.
            Dim builder As New SqlConnectionStringBuilder(EvtaNex.Authentication.Security.ConvertToUnsecureString(nConnection.SecuredConnectionString))
            builder.Pooling = nPooling
            Dim conn As New SqlConnection(builder.ConnectionString)
            ' With nOpen False the caller must open the connection; either way the caller owns and
            ' disposes it.
            If nOpen Then conn.Open()
            Return conn
        End Function

        ' Runs nSql in nDatabase and returns the first column of each row as T (DBNull as Nothing).
        ' The connection is opened if need be and left in nState afterwards.
        Public Shared Function SqlExecuteQuery(Of T)(ByVal nConnection As SqlConnection, ByVal nState As ConnectionState, ByVal nDatabase As String, ByVal nSql As String, ByVal nTimeout As Integer) As List(Of T)
            Dim result As New List(Of T)
            If nConnection.State <> ConnectionState.Open Then nConnection.Open()
            Try
                ' The names are compared ignoring case, so "two05" against "TWO05" skips the
                ' switch, and an empty nDatabase stays in the current database.
                If Not String.IsNullOrEmpty(nDatabase) AndAlso Not String.Equals(nConnection.Database, nDatabase, StringComparison.OrdinalIgnoreCase) Then
                    nConnection.ChangeDatabase(nDatabase)
                End If
                Using command As SqlCommand = nConnection.CreateCommand()
                    command.CommandText = nSql
                    command.CommandTimeout = nTimeout
                    Using reader As SqlDataReader = command.ExecuteReader()
                        ' Convert.ChangeType cannot target a Nullable type, so for T = Integer?
                        ' the value is converted to Integer, then cast to T.
                        Dim target As Type = If(Nullable.GetUnderlyingType(GetType(T)), GetType(T))
                        While reader.Read()
                            If reader.IsDBNull(0) Then
                                ' For a value-type T, Nothing adds its default, so a null read
                                ' into a List(Of Integer) comes back as 0.
                                result.Add(Nothing)
                            Else
                                result.Add(CType(Convert.ChangeType(reader.GetValue(0), target), T))
                            End If
                        End While
                    End Using
                End Using
            Finally
                ' Passing Open leaves the connection open, and switched to nDatabase, for the
                ' caller's next command.
                If nState <> ConnectionState.Open Then nConnection.Close()
            End Try
            Return result
        End Function

    End Class
End Namespace

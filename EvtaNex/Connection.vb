Imports System.Data
Imports System.Data.Linq
Imports System.Security

Namespace EvtaNex
    ' The author's connection holder: the company's connection details, handed between the add-in's parts.
    Public Class Connection
        Implements IDisposable

        Private _securedConnectionString As SecureString
        Private _sysDatabase As String

        ' connectionString names the company database; sysDatabase is GP's system database (DYNAMICS).
        Public Sub New(ByVal connectionString As String, ByVal sysDatabase As String)
            _securedConnectionString = New SecureString()
            For Each c As Char In connectionString
                _securedConnectionString.AppendChar(c)
            Next
            _securedConnectionString.MakeReadOnly()
            _sysDatabase = sysDatabase
        End Sub

        Private Sub New(ByVal securedConnectionString As SecureString, ByVal sysDatabase As String)
            _securedConnectionString = securedConnectionString
            _sysDatabase = sysDatabase
        End Sub

        ' The connection string, kept out of plain memory; Authentication.Security.ConvertToUnsecureString reads it.
        Public ReadOnly Property SecuredConnectionString As SecureString
            Get
                Return _securedConnectionString
            End Get
        End Property

        Public ReadOnly Property SysDatabase As String
            Get
                Return _sysDatabase
            End Get
        End Property

        ' An independent copy: disposing one leaves the other usable.
        Public Function Clone() As Connection
            Return New Connection(_securedConnectionString.Copy(), _sysDatabase)
        End Function

        ' Opens the context's connection and leaves it open, so the caller can work on it (ChangeDatabase, queries).
        Public Sub dbConnect(ByVal db As DataContext)
            If db.Connection.State <> ConnectionState.Open Then db.Connection.Open()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If _securedConnectionString IsNot Nothing Then _securedConnectionString.Dispose()
            _securedConnectionString = Nothing
        End Sub
    End Class
End Namespace

Imports System.Data.Linq.Mapping
Imports System.Reflection

Namespace EvtaNex.Common.Utilities
    Public Class Utilities

        Private Shared ReadOnly EmptyDate As New Date(1900, 1, 1)

        ' Gives a new LINQ to SQL entity's NOT NULL columns the defaults GP stores for empty values: an empty
        ' string for text and 1900-01-01 for dates. Database-generated columns and values already set are left.
        Public Shared Sub loadTblDefaults(ByVal entity As Object)
            If entity Is Nothing Then Throw New ArgumentNullException("entity")
            For Each p As PropertyInfo In entity.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                Dim column As ColumnAttribute = CType(Attribute.GetCustomAttribute(p, GetType(ColumnAttribute)), ColumnAttribute)
                If column Is Nothing OrElse column.IsDbGenerated OrElse Not p.CanWrite Then Continue For
                Dim notNull As Boolean = Not column.CanBeNull OrElse (column.DbType IsNot Nothing AndAlso column.DbType.ToUpperInvariant().Contains("NOT NULL"))
                If Not notNull Then Continue For
                Dim value As Object = p.GetValue(entity, Nothing)
                If p.PropertyType Is GetType(String) Then
                    If value Is Nothing Then p.SetValue(entity, String.Empty, Nothing)
                ElseIf p.PropertyType Is GetType(Date) Then
                    If CDate(value) = Date.MinValue Then p.SetValue(entity, EmptyDate, Nothing)
                End If
            Next
        End Sub

    End Class
End Namespace

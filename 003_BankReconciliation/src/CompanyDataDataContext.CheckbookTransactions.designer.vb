Option Strict On
Option Explicit On

Partial Public Class CompanyDataDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    Public Function getActiveReconciliation(ByVal nCheckbookID As String, ByVal nRecond As ReconciledState) As IEnumerable(Of CM20500)
        EvtaNex.Logging.Logger.WriteLine(String.Format("Starting - {0} Class {1}", System.Reflection.MethodInfo.GetCurrentMethod.Name, System.Reflection.MethodInfo.GetCurrentMethod.DeclaringType))
        Try
            If (existsActiveReconciliation(nCheckbookID.Trim, nRecond) = True) Then
                Return (From r In CM20500s Where (r.CHEKBKID = nCheckbookID.Trim) And (r.Recond = nRecond))
            Else
                Throw New DataException("Recordset would result in empty recordset")
            End If
        Catch ex As DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
        
    End Function

    Public Function existsCheckbookTransactions(ByVal nCheckBookID As String) As Boolean
        Try
            If (From c In CM20200s Where c.CHEKBKID = nCheckBookID.Trim).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function existsCheckbookTransactions(ByVal nCheckBookID As String, ByVal nRecond As Int16) As Boolean
        Try
            If (From c In CM20200s Where c.CHEKBKID = nCheckBookID.Trim And c.Recond = nRecond).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function existsCheckbookTransactions(ByVal nCheckBookID As String, ByVal nCMRecnum As Integer, ByVal nReconciled As Short) As Boolean
        Try
            If (From c In CM20200s Where c.CHEKBKID = nCheckBookID.Trim And c.CMRECNUM = nCMRecnum And c.Recond = nReconciled).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function existsCheckbookTransactions(ByVal nCheckBookID As String, ByVal nReconNum As Decimal) As Boolean
        Try
            If (From c In CM20200s Where c.CHEKBKID = nCheckBookID.Trim And c.RECONUM = nReconNum And c.VOIDED = 0).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function getCheckBookTransactions(ByVal nCheckBookID As String) As IEnumerable(Of CM20200)
        Try
            If (existsCheckbookTransactions(nCheckBookID.Trim)) Then
                Return (From r In CM20200s Where (r.CHEKBKID = nCheckBookID.Trim) And (r.VOIDED = 0))
            Else
                Throw New DataException("Recordset would result in empty recordset")
            End If
        Catch ex As DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function getCheckBookTransactions(ByVal nCheckBookID As String, ByVal nRecond As ReconciledState) As IEnumerable(Of CM20200)
        Try
            If (From r In CM20200s Where (r.CHEKBKID = nCheckBookID.Trim) And (r.Recond = nRecond) And (r.VOIDED = 0)).Take(1).Count > 0 Then
                Return (From r In CM20200s Where (r.CHEKBKID = nCheckBookID.Trim) And (r.Recond = nRecond) And (r.VOIDED = 0))
            Else
                Throw New DataException("Recordset would result in empty recordset")
            End If
        Catch ex As DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function getCheckBookTransactions(ByVal nCheckBookID As String, ByVal nReconNum As Decimal) As IEnumerable(Of CM20200)
        Try
            If (existsCheckbookTransactions(nCheckBookID.Trim, nReconNum)) Then
                Return (From r In CM20200s Where (r.CHEKBKID = nCheckBookID.Trim) And (r.RECONUM = nReconNum) And (r.VOIDED = 0))
            Else
                Throw New DataException("Recordset would result in empty recordset")
            End If
        Catch ex As DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class

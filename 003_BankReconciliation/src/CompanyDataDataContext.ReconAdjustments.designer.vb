Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq
Imports System.Linq.Expressions


Partial Public Class CompanyDataDataContext
	Inherits System.Data.Linq.DataContext

    Function getCheckBookTransactions(ByVal nCheckBookID As String, ByVal nCMRecnum As Integer, ByVal nReconciled As Short) As IEnumerable(Of CM20200)
        Try
            If Me.existsCheckbookTransactions(nCheckBookID.Trim, nCMRecnum, nReconciled) Then
                Return From r In Me.CM20200s
               Where r.CHEKBKID = nCheckBookID.Trim And r.CMRECNUM = nCMRecnum And
                   r.Recond = nReconciled And r.VOIDED = 0
               Select r
            Else
                Throw New DataException("Recordset would result in empty recordset")
            End If
        Catch ex As DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try


    End Function
    'existsGPReconAdjustments
    Public Function existsGPReconAdjustments(ByVal nCheckbookID As String, ByVal nReconum As Decimal) As Boolean
        Try
            Dim a = Me.CM20501s.Where(Function(c) c.CHEKBKID = nCheckbookID.Trim And c.RECONUM = nReconum).Select(Function(c) c.DSTSQNUM).Take(1).Count()
            If a > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function existsGPReconAdjustments(ByVal nCheckbookID As String, ByVal nReconum As Decimal, ByVal nSeqnumber As Integer) As Boolean
        Try
            Dim a = Me.CM20501s.Where(Function(c) c.CHEKBKID = nCheckbookID.Trim And c.RECONUM = nReconum And c.DSTSQNUM = nSeqnumber).Select(Function(c) c.DSTSQNUM).Take(1).Count()
            If a > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function getGPReconAdjustments(ByVal nCheckbookID As String, ByVal nReconum As Decimal) As IEnumerable(Of CM20501)
        Try
            If Not Me.existsGPReconAdjustments(nCheckbookID.Trim, nReconum) Then
                Throw New Exception("This would result in an empty record set.")
            Else
                Return From a In Me.CM20501s
                    Where a.CHEKBKID = nCheckbookID.Trim And a.RECONUM = nReconum
                    Select a
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function getGPReconAdjustments(ByVal nCheckbookID As String, ByVal nReconum As Decimal, ByVal nSeqnumber As Integer) As IEnumerable(Of CM20501)
        Try
            If Not Me.existsGPReconAdjustments(nCheckbookID.Trim, nReconum, nSeqnumber) Then
                Throw New Exception("This would result in an empty record set.")
            Else
                Return From a In Me.CM20501s
                    Where a.CHEKBKID = nCheckbookID.Trim And a.RECONUM = nReconum And a.DSTSQNUM = nSeqnumber
                    Select a
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Temp Records
    Function existsTempReconRecord(ByVal nCheckbookID As String, ByVal nReconNum As Decimal, ByVal nCMRecnum As Integer) As Boolean
        Dim c = (From r In Me.CM00002s
                    Where r.CHEKBKID = nCheckbookID.Trim And r.RECONUM = nReconNum And
                        r.CMRECNUM = nCMRecnum
                    Select r.CMRECNUM).Take(1).Count
        If c > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Function getTempReconRecord(ByVal nCheckbookID As String, ByVal nReconNum As Decimal, ByVal nCMRecnum As Integer) As IEnumerable(Of CM00002)
        Try
            If Me.existsTempReconRecord(nCheckbookID.Trim, nReconNum, nCMRecnum) = False Then
                Throw New Exception("This would result in an empty recordset")
            Else
                Dim a = From r In Me.CM00002s
                    Where r.CHEKBKID = nCheckbookID.Trim And
                            r.RECONUM = nReconNum And
                            r.CMRECNUM = nCMRecnum
                    Select r
                Return a
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Function existsLinkRecordsForRecon(ByVal nReconum As Integer) As Boolean
        Try
            Dim a = (From l In Me.TWO_BankTrxMatching_TEMPs
                    Where l.RECONUM = nReconum
                    Select l.RECONUM).Take(1).Count
            If a > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class

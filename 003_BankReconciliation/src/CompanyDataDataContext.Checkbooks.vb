' Runs LINQ to SQL queries over the checkbook, bank transaction and reconciliation tables for a
' bank reconciliation. The existence checks use Take(1).Count, so at most one row is read. Each
' get method calls its matching existence check first, then returns a deferred query, or Nothing
' or an exception when no rows match. The transaction method combines work rows that are already
' reconciled or voided with work rows dated after the reconciliation cutoff.
Imports System.Data.Common
Imports EvtaNex.EzBankRec.DataModel
Imports EvtaNex.EzBankRec.Reports
Imports EvtaNex.Logging
Imports System.Linq.Enumerable

Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Returns the CMRECNUM values in the work table for this checkbook and reconciliation number
    ''' that should be left out of the bank reconciliation.
    ''' </summary>
    Public Function getBankTrxRecsThatShouldNotBeInBankRec(ByVal nCheckbookID As String,
                                            ByVal nReconum As Decimal,
                                            ByVal nReconInfo As Reconciliation) As List(Of Decimal)

        Try
            ' Counts a transaction as settled when it is reconciled (Recond = 1) or voided (any
            ' nonzero VOIDED).
            Dim cmTrans = From c In CM20200s
                          Where c.CHEKBKID = nCheckbookID.Trim And (c.Recond = 1 Or c.VOIDED <> 0)

            Dim workTrans = From r In TWO_BankTrxRec_WORKs
                            Where r.CHEKBKID = nCheckbookID.Trim And r.RECONUM = nReconum

            ' Joining on CMRECNUM keeps only work rows whose transaction is already settled, and
            ' materializes them so the later Contains runs in memory.
            Dim matchedRecNums As List(Of Decimal) =
                (From cm In cmTrans
                 Join gp In workTrans
                   On cm.CMRECNUM Equals gp.CMRECNUM
                 Select gp.CMRECNUM).ToList

            Dim workAfterCutoff = From r In TWO_BankTrxRec_WORKs
                                  Where r.CHEKBKID = nCheckbookID And r.RECONUM = nReconum _
                                   And r.TRXDATE > nReconInfo.CutoffDateGP

            ' Keeps post-cutoff rows that the join did not already catch. For example, matched {5,
            ' 7} and post-cutoff {7, 9} give {9}.
            Dim unmatchedRecNums As List(Of Decimal) =
                (From t In workAfterCutoff
                 Where Not (From n In matchedRecNums Select n).Contains(t.CMRECNUM)
                 Select t.CMRECNUM).ToList

            ' Union also drops duplicates, so the example above returns {9, 5, 7}.
            Return (From n In unmatchedRecNums Select n).Union(
                    From n In matchedRecNums Select n).ToList
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function existsCheckbookIDs() As Boolean

        If (From c In CM00100s Select c.CHEKBKID).Take(1).Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function existsCheckbookIDs(ByVal nCheckbookID As String) As Boolean

        If (From c In CM00100s
            Where c.CHEKBKID = nCheckbookID.Trim
            Select c.CHEKBKID).Take(1).Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function


    Public Function getCheckbookIDs() As IEnumerable(Of CM00100)

        ' With no checkbooks this returns Nothing rather than an empty sequence, so callers must
        ' test for Nothing.
        If Me.existsCheckbookIDs() Then
            ' The query is deferred and runs against the database each time it is enumerated.
            Return From c In CM00100s Select c
        Else
            Return Nothing
        End If

    End Function


    Public Function getCheckbookIDs(ByVal nCheckbookID As String) As IEnumerable(Of CM00100)

        If Me.existsCheckbookIDs(nCheckbookID) Then
            Return From c In CM00100s
                   Where c.CHEKBKID = nCheckbookID.Trim
                   Select c
        Else
            Return Nothing
        End If

    End Function


    Public Function existsActiveReconciliation(ByVal nCheckBookID As String) As Boolean

        If (From r In CM20500s
          Where r.CHEKBKID = nCheckBookID.Trim
          Select r.CHEKBKID).Take(1).Count > 0 Then
            Return True
        Else
            Return False
        End If


    End Function


    Public Function existsActiveReconciliation(ByVal nCheckBookID As String,
                                               ByVal nRecond As ReconciledState) As Boolean
        Logger.WriteLine($"Starting - {System.Reflection.MethodInfo.GetCurrentMethod.Name} Class {System.Reflection.MethodInfo.GetCurrentMethod.DeclaringType}")

        If (From r In CM20500s
          Where r.CHEKBKID = nCheckBookID.Trim And r.Recond = nRecond
          Select r.CHEKBKID).Take(1).Count > 0 Then
            Return True
        Else
            Return False
        End If


    End Function


    Public Function getActiveReconciliation(ByVal nCheckbookID As String) As IEnumerable(Of CM20500)

        Try
            ' An empty result is reported as a DataException rather than as an empty sequence.
            If Me.existsActiveReconciliation(nCheckbookID.Trim) Then
                Return From r In CM20500s
                     Where r.CHEKBKID = nCheckbookID.Trim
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

End Class

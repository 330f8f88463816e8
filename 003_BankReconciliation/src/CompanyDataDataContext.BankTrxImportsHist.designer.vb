Imports System
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq
Imports System.Linq.Expressions


Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext
    Public Function getNextBankImportsRecSeqnumber(nCheckbookID As String) As Integer
        Try
            If Me.existsBankTrxImportsWork(nCheckbookID) Then
                Return (Aggregate r In Me.TWO_BankTrxImports_WORKs
                       Where r.CHEKBKID = nCheckbookID.Trim.ToUpper
                       Into Max(r.SEQNUMBR)) + 1
            End If
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function existsBankTrxImportsHist(nCheckbookID As String) As Boolean
        If String.IsNullOrEmpty(nCheckbookID) Then Throw New ArgumentException("You must select a valid Checkbook First.", "nCheckbookID")
        If (From b In Me.TWO_BankTrxImports_HISTs
            Where b.CHEKBKID = nCheckbookID.Trim
            Select b.CHEKBKID
            Take 1).Count > 0 Then
            Return True
        End If
        Return False
    End Function
    Public Function existsBankTrxImportsHist(nCheckbookID As String, nSequenceNumber As Integer) As Boolean
        If (From b In Me.TWO_BankTrxImports_HISTs
            Where b.CHEKBKID = nCheckbookID.Trim And b.SEQNUMBR = nSequenceNumber
            Select b.CHEKBKID
            Take 1).Count > 0 Then
            Return True
        End If
        Return False
    End Function
    Public Function getBankTrxImportsHist(nCheckbookID As String) As IEnumerable(Of BankReconciliation.TWO_BankTrxImports_HIST)
        If existsBankTrxImportsHist(nCheckbookID) = True Then
            Return From c In Me.TWO_BankTrxImports_HISTs
                   Where c.CHEKBKID = nCheckbookID.Trim
                   Select c
        End If
        Throw New Exception("There where no records found for the query.  Null exception would insue.")
    End Function
    Public Function getBankTrxImportsHist(nCheckbookID As String, nSequenceNumber As Integer) As IEnumerable(Of BankReconciliation.TWO_BankTrxImports_HIST)

        If existsBankTrxImportsHist(nCheckbookID, nSequenceNumber) = True Then
            Return From b In Me.TWO_BankTrxImports_HISTs
                   Where b.CHEKBKID = nCheckbookID.Trim And b.SEQNUMBR = nSequenceNumber
                   Select b
        End If
        Return Nothing
    End Function
    Public Function existsBankTrxImportsHistByImportID(nImportID As String) As Boolean
        If (From b In Me.TWO_BankTrxImports_HISTs
            Where b.Import_ID = nImportID.Trim
            Select b.Import_ID
            Take 1).Count > 0 Then
            Return True
        End If
        Return False
    End Function
    Public Function existsBankTrxImportsHistByImportID(nImportID As String, nSequenceNumber As Integer) As Boolean
        If (From b In Me.TWO_BankTrxImports_HISTs
            Where b.Import_ID = nImportID.Trim And b.SEQNUMBR = nSequenceNumber
            Select b.Import_ID
            Take 1).Count > 0 Then
            Return True
        End If
        Return False
    End Function
    Public Function existsBankTrxImportsHistByImportID(nImportID As String, nCheckbookID As String) As Boolean
        If (From b In Me.TWO_BankTrxImports_HISTs
            Where b.Import_ID = nImportID.Trim And
                b.CHEKBKID = nCheckbookID.Trim
            Select b.Import_ID
            Take 1).Count > 0 Then
            Return True
        End If
        Return False
    End Function
    Public Function getBankTrxImportHistByImportID(nImportID As String) As IEnumerable(Of TWO_BankTrxImports_HIST)
        Try

            If existsBankTrxImportsHistByImportID(nImportID.Trim) = False Then
                Throw New ApplicationException("This would result in an empty record set")
            End If

            Return From r In Me.TWO_BankTrxImports_HISTs
                    Where r.Import_ID = nImportID.Trim
                    Select r

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function getBankTrxImportHistByImportID(nImportID As String, nSequenceNumber As Integer) As IEnumerable(Of TWO_BankTrxImports_HIST)
        Try
            If existsBankTrxImportsHistByImportID(nImportID.Trim, nSequenceNumber) = False Then
                Throw New ApplicationException("This would result in an empty record set")
            End If
            Return From r In Me.TWO_BankTrxImports_HISTs
                   Where r.Import_ID = nImportID.Trim And r.SEQNUMBR = nSequenceNumber
                   Select r
        Catch ex As Exception
            Throw ex
        End Try
    End Function


End Class

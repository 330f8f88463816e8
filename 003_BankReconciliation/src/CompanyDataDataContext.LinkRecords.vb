' Reads the TWO_BankTrxMatching_TEMP link table through this data context, answering yes/no
' existence questions and returning the rows for a link or a reconciliation. Each exists method
' asks the database for at most one matching row and reports whether one came back. The get
' methods run such a check first and throw rather than return an empty set, so callers must catch
' that or call the matching exists method beforehand. Option Strict Off lets Integer and Decimal
' keys be mixed freely against the table's columns.
#Region " Imports "

Option Strict Off


Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Imports EvtaNex.EzBankRec.Common

#End Region

Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext

#Region " Methods "

    ''' <summary>
    ''' Returns all link rows for one reconciliation. The existence check runs at once, but the
    ''' returned query is deferred, so rows are fetched only when enumerated and reflect the table
    ''' at that time, not at the check.
    ''' </summary>
    Public Function getLinkRecordsForRecon(ByVal nReconum As Integer) As IEnumerable(Of TWO_BankTrxMatching_TEMP)
        Try
            If Not (existsLinkRecordsForRecon(nReconum)) Then
                ' This is an ApplicationException, not the DataException used by getLinkRecords,
                ' so a caller catching only DataException will not see this empty case.
                Throw New ApplicationException("This would result in an empty recored set")
            End If
            Dim recs = (From l In TWO_BankTrxMatching_TEMPs
                        Where l.RECONUM = nReconum
                        Select l)
            Return recs
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' True when at least one row carries this LinkID, in any reconciliation.
    ''' </summary>
    Public Function existsLinkRecords(ByVal nLinkID As Integer) As Boolean
        Dim exists As Boolean
        Try
            ' Take(1) before Count limits the query to one row, so the count is 0 or 1 however
            ' many rows match.
            If (From l In TWO_BankTrxMatching_TEMPs
                Where l.LinkID = nLinkID
                Select l.LinkID).Take(1).Count > 0 Then
                exists = True
            Else
                exists = False
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return exists

    End Function

    ''' <summary>
    ''' All four keys must match together; a row with the same LinkID but another GP or bank
    ''' sequence number answers False.
    ''' </summary>
    Public Function existsLinkRecords(ByVal nLinkID As Integer, ByVal nReconum As Integer, ByVal nGPSeqNumber As Decimal, ByVal nBankSeqNumber As Decimal) As Boolean
        Dim exists As Boolean
        Try
            If (From l In TWO_BankTrxMatching_TEMPs
                Where l.LinkID = nLinkID And
                       l.BankSequenceNumber = nBankSeqNumber And _
                       l.GPSequenceNumber = nGPSeqNumber And _
                       l.RECONUM = nReconum
                Select l.LinkID).Take(1).Count > 0 Then
                exists = True
            Else
                exists = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return exists
    End Function

    ''' <summary>
    ''' Makes two trips to the database: existsLinkRecords now, then the deferred row query when the
    ''' result is enumerated.
    ''' </summary>
    Public Function getLinkRecords(ByVal nLinkID As Integer) As IEnumerable(Of TWO_BankTrxMatching_TEMP)
        Try
            If (existsLinkRecords(nLinkID)) Then
                Dim recs = From l In TWO_BankTrxMatching_TEMPs
                            Where l.LinkID = nLinkID
                            Select l
                Return recs
            Else
                ' Both catch blocks rethrow, so this DataException reaches the caller with its
                ' type unchanged.
                Throw New DataException("Recordset would result in empty recordset")
            End If
        Catch ex As DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try


    End Function

    ''' <summary>
    ''' nReconum is Decimal here, while getLinkRecordsForRecon takes an Integer; either is compared
    ''' directly against RECONUM.
    ''' </summary>
    Public Function getLinkRecords(ByVal nLinkID As Integer, ByVal nReconum As Decimal) As IEnumerable(Of TWO_BankTrxMatching_TEMP)
        Try
            If ((From l In TWO_BankTrxMatching_TEMPs
                 Where l.LinkID = nLinkID And _
                         l.RECONUM = nReconum
                 Select l.LinkID).Take(1).Count > 0) Then
                ' The existence check above tests the link within this reconciliation, so a
                ' link with no rows for it raises DataException instead of returning an
                ' empty sequence.
                Dim recs = From l In TWO_BankTrxMatching_TEMPs
                            Where l.LinkID = nLinkID And _
                                    l.RECONUM = nReconum
                            Select l
                Return recs
            Else
                Throw New DataException("Recordset would result in empty recordset")
            End If
        Catch ex As DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try


    End Function

    ''' <summary>
    ''' Asks whether a GP-side transaction is already linked within a reconciliation, whichever link
    ''' holds it.
    ''' </summary>
    Public Function existsGPLinkRecordsByRecon(ByVal nReconum As Decimal, ByVal nGPSeqNumber As Decimal) As Boolean
        Dim exists As Boolean
        Try
            If (From l In TWO_BankTrxMatching_TEMPs
                Where l.GPSequenceNumber = nGPSeqNumber And _
                       l.RECONUM = nReconum
                Select l.LinkID).Take(1).Count > 0 Then
                exists = True
            Else
                exists = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return exists
    End Function

    ''' <summary>
    ''' Looks for the GP sequence number under one link, across all reconciliations; here the link
    ''' ID is Decimal and the sequence number Integer.
    ''' </summary>
    Public Function existsGPLinkRecordsByLinkID(ByVal nLinkID As Decimal, ByVal nGPSeqNumber As Integer) As Boolean
        Dim exists As Boolean
        Try
            If (From l In TWO_BankTrxMatching_TEMPs
                Where l.GPSequenceNumber = nGPSeqNumber And _
                       l.LinkID = nLinkID
                Select l.LinkID).Take(1).Count > 0 Then
                exists = True
            Else
                exists = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return exists
    End Function

    ''' <summary>
    ''' Despite the name, this matches link, reconciliation and GP sequence number;
    ''' BankSequenceNumber is not tested.
    ''' </summary>
    Public Function existsBankLinkRecordsByLinkID(ByVal nLinkID As Integer, ByVal nReconum As Integer, ByVal nGPSeqNumber As Integer) As Boolean
        Dim exists As Boolean
        Try
            If (From l In TWO_BankTrxMatching_TEMPs
                Where l.LinkID = nLinkID And _
                    l.GPSequenceNumber = nGPSeqNumber And _
                    l.RECONUM = nReconum
                Select l.LinkID).Take(1).Count > 0 Then
                exists = True
            Else
                exists = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return exists
    End Function

    ''' <summary>
    ''' Asks whether a bank-side transaction is linked within the reconciliation; selecting RECONUM
    ''' instead of LinkID does not change the count.
    ''' </summary>
    Public Function existsBankLinkRecordsByRecon(ByVal nReconum As Integer, ByVal nBankSeqNumber As Integer) As Boolean
        Dim exists As Boolean
        Try
            If (From l In TWO_BankTrxMatching_TEMPs
                Where l.RECONUM = nReconum And _
                    l.BankSequenceNumber = nBankSeqNumber
                Select l.RECONUM).Take(1).Count > 0 Then
                exists = True
            Else
                exists = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return exists
    End Function

    ''' <summary>
    ''' Tests the bank sequence number across all reconciliations and links, so True means it is
    ''' linked somewhere in the table.
    ''' </summary>
    Public Function existsBankLinkRecords(ByVal nBankSeqNumber As Integer) As Boolean
        Dim exists As Boolean
        Try
            If (From l In TWO_BankTrxMatching_TEMPs
                Where l.BankSequenceNumber = nBankSeqNumber
                Select l.RECONUM).Take(1).Count > 0 Then
                exists = True
            Else
                exists = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return exists
    End Function

#End Region

End Class

Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Reflection
Imports System.Data.Linq.Mapping

Imports EvtaNex.Logging


Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext

    'The way this data context will be used is to get the trx records for
    ' the currently selected checkbook from the TWO_BankTrxRec_WORK table;
    ' differentiate bank and gp transactions by TRXTYPE

    Public Function getBankTrxRecords(ByVal nCheckbookID As String, ByVal nReconNum As Decimal) As IEnumerable(Of TWO_BankTrxRec_WORK)
        Try
            Logger.WriteLine(String.Format("Starting a - {0} Class {1}", _
                                           MethodBase.GetCurrentMethod.Name, _
                                           MethodBase.GetCurrentMethod.DeclaringType))
            If existsBankTrxRecords(nCheckbookID.Trim, nReconNum) = True Then
                Dim bankTrxRecs = From r In TWO_BankTrxRec_WORKs _
                    Where (r.CHEKBKID = nCheckbookID.Trim _
                    And r.RECONUM = nReconNum) _
                    Select r
                Return bankTrxRecs
            Else
                Throw New System.Data.DataException("Recordset would result in empty recordset")
            End If

        Catch exUC As DataException
            Throw exUC
        Catch ex As Exception
            Throw ex
        End Try


    End Function

    Public Function getBankTrxRecords(ByVal nCheckbookID As String, ByVal cmRecNum As Decimal, Optional ByVal bogus As Boolean = True) As IEnumerable(Of TWO_BankTrxRec_WORK)
        'this should only be called for the import of recon
        Try
            Logger.WriteLine(String.Format("Starting b - {0} Class {1}", _
                                           MethodBase.GetCurrentMethod.Name, _
                                           MethodBase.GetCurrentMethod.DeclaringType))
            If existsBankTrxRecords(nCheckbookID.Trim, cmRecNum, bogus) = True Then

                Dim bankTrxRecs = From r In TWO_BankTrxRec_WORKs _
                    Where (r.CHEKBKID = nCheckbookID.Trim _
                    And r.CMRECNUM = cmRecNum) _
                    Select r
                Return bankTrxRecs
            Else
                Throw New System.Data.DataException("Recordset would result in empty recordset")
            End If

        Catch exUC As DataException
            Throw exUC
        Catch ex As Exception
            Throw ex
        End Try


    End Function

    <Obsolete("Never search by Seqnumbr again.  Use the CmRecnum instead", True)> _
    Public Function getBankTrxRecords(ByVal nCheckbookID As String, ByVal nSequenceNumber As Integer) As IEnumerable(Of TWO_BankTrxRec_WORK)
        'this should only be called for the import of recon
        Try
            If existsBankTrxRecords(nCheckbookID.Trim, CDec(nSequenceNumber), True) = True Then
                Dim bankTrxRecs = From r In TWO_BankTrxRec_WORKs _
                    Where (r.CHEKBKID = nCheckbookID.Trim _
                    And r.SEQNUMBR = nSequenceNumber) _
                    Select r
                Return bankTrxRecs
            Else
                Throw New System.Data.DataException("Recordset would result in empty recordset")
            End If

        Catch exUC As DataException
            Throw exUC
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    <Obsolete("Never search by Seqnumbr again.  Use the CmRecnum instead", True)> _
    Public Function getBankTrxRecords(ByVal nCheckbookID As String, ByVal nSequenceNumber As Integer, ByVal nReconum As Decimal) As IEnumerable(Of TWO_BankTrxRec_WORK)
        'this should only be called for the import of recon
        Try
            If existsBankTrxRecords(nCheckbookID.Trim, nSequenceNumber) = True Then

                Dim bankTrxRecs = From r In TWO_BankTrxRec_WORKs _
                    Where (r.CHEKBKID = nCheckbookID.Trim _
                    And r.SEQNUMBR = nSequenceNumber _
                    And r.RECONUM = nReconum) _
                    Select r
                Return bankTrxRecs
            Else
                Throw New System.Data.DataException("Recordset would result in empty recordset")
            End If

        Catch exUC As DataException
            Throw exUC
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function getBankTrxRecords(ByVal nCheckbookID As String, ByVal nReconum As Decimal, ByVal nTrxType As CMTrxType) As IEnumerable(Of TWO_BankTrxRec_WORK)
        'this should only be called to distinguish gp trx records from bank trx
        Try
            Logger.WriteLine(String.Format("Starting c- {0} Class {1}", _
                                           MethodBase.GetCurrentMethod.Name, _
                                           MethodBase.GetCurrentMethod.DeclaringType))
            If Me.existsBankTrxRecords(nCheckbookID.Trim, nReconum, nTrxType) = False Then
                Throw New ApplicationException("This would result in an empty record set")
            End If

            Dim bankTrxRecs = From r In TWO_BankTrxRec_WORKs _
                Where (r.CHEKBKID = nCheckbookID.Trim _
                And r.RECONUM = nReconum _
                And r.TRXTYPE = nTrxType) _
                Select r
            Return bankTrxRecs

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function existsBankTrxRecordsByLinkID(ByVal nCheckbookID As String, ByVal nReconum As Decimal, ByVal nLinkID As Integer) As Boolean
        Try
            Dim recordCount = (From t In TWO_BankTrxRec_WORKs _
                Where (t.CHEKBKID = nCheckbookID.Trim) _
                And (t.RECONUM = nReconum) _
                And (t.LinkID = nLinkID) _
                Select t.LinkID _
                Take (1)).Count()
            If recordCount > 0 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function getBankTrxRecordsByLinkID(ByVal nCheckbookID As String, ByVal nReconum As Decimal, ByVal nLinkID As Integer) As IEnumerable(Of TWO_BankTrxRec_WORK)
        'this should only be called to distinguish bank transactions with gp transactions using the linkID
        'the bank trx record has an unique link record; the gp trx record will have only one; 
        Try
            Logger.WriteLine(String.Format("Starting d - {0} Class {1}", _
                                           MethodBase.GetCurrentMethod.Name, _
                                           MethodBase.GetCurrentMethod.DeclaringType))

            If existsBankTrxRecordsByLinkID(nCheckbookID.Trim, nReconum, nLinkID) = False Then
                Throw New ApplicationException("This would result in an empty record set.")
            End If

            Dim bankTrxRecs = From t In TWO_BankTrxRec_WORKs _
                Where (t.CHEKBKID = nCheckbookID.Trim _
                And t.RECONUM = nReconum _
                And t.LinkID = nLinkID) _
                Select t
            Return bankTrxRecs

        Catch ex As Exception
            Throw ex
        End Try

    End Function


End Class

' Adds query helpers to the LINQ to SQL data context for the TWO_BankTrxMatching_TEMPs link table
' and the TWO_Import_MSTRs import field map. The exists functions give a yes or no answer by
' fetching at most one row. Each get function first calls a matching exists check and throws a
' DataException rather than return an empty sequence, so callers must check or catch.
' deleteLinkRecords queues every row of one reconciliation for deletion and commits with
' SubmitChanges. The import functions read the field names for an import ID and record type,
' either as a sorted list or mapped to physical names.
Imports System.Data.Linq.Mapping
Imports System.Linq
Imports System.Linq.Expressions
Imports System.Data
Imports System.Data.Linq

Partial Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext

    Public Function existsReconLinkRecords(ByVal nReconum As Decimal) As Boolean
        Try
            ' Take 1 caps the query at one row, so Count is only 0 or 1 and no further matches are
            ' read.
            If (From l In Me.TWO_BankTrxMatching_TEMPs
                  Where l.RECONUM = nReconum
                  Select l.LinkID
                  Take 1).Count > 0 Then
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same one-row test, narrowed to a single bank sequence number within the reconciliation.
    ''' </summary>
    Public Function existsReconLinkRecords(ByVal nReconum As Decimal, ByVal nSequenceNumber As Integer) As Boolean
        Try
            If (From l In Me.TWO_BankTrxMatching_TEMPs
                  Where l.RECONUM = nReconum And l.BankSequenceNumber = nSequenceNumber
                  Select l.LinkID
                  Take 1).Count > 0 Then
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function getGPLinkRecordsByRecon(ByVal nReconum As Decimal, ByVal nSequenceNumber As Decimal) As IEnumerable(Of TWO_BankTrxMatching_TEMP)
        Try
            If existsGPLinkRecordsByRecon(nReconum, nSequenceNumber) Then
                ' The query is deferred, so rows are read only when the caller enumerates it. The
                ' result can therefore differ from what the exists check saw. This overload
                ' filters on GPSequenceNumber.
                Return (From l In Me.TWO_BankTrxMatching_TEMPs
                        Where l.RECONUM = nReconum And l.GPSequenceNumber = nSequenceNumber
                        Select l)

            Else
                Throw New System.Data.DataException("Recordset would result in empty recordset")
            End If
        Catch ex As System.Data.DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function getBankLinkRecords(ByVal nReconum As Decimal, ByVal nSequenceNumber As Integer) As IEnumerable(Of TWO_BankTrxMatching_TEMP)
        Try
            ' CInt rounds nReconum to an Integer for the check only. The query below compares the
            ' unrounded Decimal.
            If existsBankLinkRecordsByRecon(CInt(nReconum), nSequenceNumber) Then
                Return (From l In Me.TWO_BankTrxMatching_TEMPs
                        Where l.RECONUM = nReconum And l.BankSequenceNumber = nSequenceNumber
                        Select l)

            Else
                Throw New System.Data.DataException("Recordset would result in empty recordset")
            End If
        Catch ex As System.Data.DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function getBankLinkRecords(ByVal nSequenceNumber As Integer) As IEnumerable(Of TWO_BankTrxMatching_TEMP)
        Try
            If existsBankLinkRecords(nSequenceNumber) Then
                ' Matches this bank sequence number across every reconciliation.
                Return (From l In Me.TWO_BankTrxMatching_TEMPs
                        Where l.BankSequenceNumber = nSequenceNumber
                        Select l)

            Else
                Throw New System.Data.DataException("Recordset would result in empty recordset")
            End If
        Catch ex As System.Data.DataException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function deleteLinkRecords(ByVal nReconum As Integer) As Boolean
        Try
            If existsLinkRecordsForRecon(nReconum) Then
                ' DeleteAllOnSubmit only marks the rows as pending deletes. Nothing leaves the
                ' database until SubmitChanges runs.
                Me.TWO_BankTrxMatching_TEMPs.DeleteAllOnSubmit( _
                    From r In Me.TWO_BankTrxMatching_TEMPs Where r.RECONUM = nReconum Select r)

                Me.SubmitChanges()
            End If

            ' Returns True whether rows were deleted or none existed. Failures surface only as
            ' exceptions.
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    '##########################################################################################################
    '#######################   IMPORT MAPPING CONFIGURATION AND PROCESSING   ##################################
    '##########################################################################################################

    Public Function getGPFieldList(ByVal nImportID As String, ByVal nRecordType As Integer) As List(Of String)
        ' The import ID is trimmed before comparing. Rows are sorted by the stored FieldName, and
        ' only then is each name trimmed.
        Return (From f In Me.TWO_Import_MSTRs
               Where f.Import_ID = nImportID.Trim And f.RCRDTYPE = nRecordType
               Order By f.FieldName
               Select f.FieldName.Trim()).ToList
    End Function

    Public Function getTemplateGPFieldNames(ByVal nImportID As String, ByVal nRecordType As ddlImportTypes) As Dictionary(Of String, String)
        ' Keys are trimmed FieldName values and values are trimmed physical names. ToDictionary
        ' throws ArgumentException if two rows share a trimmed FieldName.
        Return (From ele In Me.TWO_Import_MSTRs Where ele.Import_ID = nImportID.Trim And ele.RCRDTYPE = nRecordType Select New With {.FieldName = ele.FieldName.Trim, .Field_Physical_Name = ele.Field_Physical_Name.Trim}).ToDictionary(Of String, String)(Function(k) k.FieldName, Function(k) k.Field_Physical_Name)
    End Function

End Class

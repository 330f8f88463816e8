Option Strict On
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection
Imports System.Transactions
Imports EvtaNex.Common.Utilities
Imports System.Linq
Imports EvtaNex.Authentication.Security

Partial Public Class CompanyDataDataContext
    Inherits DataContext

    ''' <summary>
    ''' Method should check the Tolerance Master Resultsset to make sure at least one
    ''' record, is returned.  If not, one must be created with base BPP records as defined
    ''' in the Default Bank Formats sheet for a generic CSV based on the import ID.
    ''' </summary>
    ''' <param name="importid">CheckbookID, for the specific strings that will be required to cofigure the Tolerance Master and layer of the sheet, into other Tolerance records.</param>
    ''' <returns>Integer - 0=success</returns>
    ''' <remarks>*************DEPRECATED: Should not be used in V17 Code.********</remarks>
    Public Function initToleranceSetup(importid As String, nListOfImportIDs As List(Of String), _
                                myConnCls As EvtaNex.Connection) As Integer

        Try

            ' The secured connection string is converted to plain text only to construct the
            ' context.
            Using db As New CompanyDataDataContext(EvtaNex.Authentication.Security.ConvertToUnsecureString(myConnCls.SecuredConnectionString))
                myConnCls.dbConnect(db)

                ' Switches the new context's connection to the database this context uses.
                db.Connection.ChangeDatabase(Connection.Database)

                For Each strItem As String In nListOfImportIDs

                    ' Import ids that already have a tolerance setup are skipped entirely.
                    If Not existsToleranceSetup(strItem.Trim) Then

                        ' Every transaction type is visited, so each one ends up with a master and
                        ' its three fields.
                        Dim nTrxTypeList = (From t In TWO_BankRec_Trx_Types
                                            Select t)

                        For Each rTT In nTrxTypeList

                            ' Only transaction types with no master get a new one. Existing
                            ' masters are left unchanged.
                            If Not existsToleranceMaster(rTT.TRXTYPESTRING.Trim) Then

                                'Create a new Tolerance Master Record and Flag it for Insert
                                'If the Tolerance Master Was created, then we should
                                'go create all the default records for the mapped fields.
                                Using scope As New TransactionScope 'this is the outer tran

                                    Dim nToleranceMasterRecord As New TWO_Tolerances_MSTR
                                    ' Defaults are loaded first so that the explicit values set
                                    ' below override them.
                                    Utilities.loadTblDefaults(nToleranceMasterRecord)

                                    nToleranceMasterRecord.TRXTYPESTRING = rTT.TRXTYPESTRING.Trim

                                    ' A new master starts with zero day and amount tolerance. The
                                    ' match flag and ranks are stored as given.
                                    nToleranceMasterRecord.INT_BankDaysTolerance = 0
                                    nToleranceMasterRecord.DLR_BankAmountTolerance = 0
                                    nToleranceMasterRecord.Bank_String_Match = 1

                                    nToleranceMasterRecord.Bank_Matching_Rank = 3
                                    nToleranceMasterRecord.Bank_Matching_Rank_Date = 3
                                    nToleranceMasterRecord.Bank_Matching_Rank_Numer = 3

                                    TWO_Tolerances_MSTRs.InsertOnSubmit(nToleranceMasterRecord)

                                    If Not existsToleranceMasterFields(strItem.Trim, rTT.TRXTYPESTRING.Trim, BankToleranceRecordTypes.MasterRecord) Then
                                        Try
                                            ' Both calls below run SubmitChanges on this same
                                            ' context, so the master row queued above is written
                                            ' by the first field insert. The outer scope still
                                            ' decides whether any of it commits.
                                            createToleranceMasterFields(strItem.Trim, rTT.TRXTYPESTRING.Trim, 0)

                                        Catch ex As Exception
                                            ' Disposing without Complete rolls back the master row
                                            ' and any field rows already flushed within this
                                            ' scope.
                                            scope.Dispose()
                                            Throw ex
                                        End Try
                                    End If

                                    '1.  1.2.2
                                    SubmitChanges()

                                    ' It is accepted practice to call Complete as the last statement within the transaction.
                                    scope.Complete()

                                End Using

                            End If

                            ' This runs whether or not a master was just created. Transaction
                            ' types that already had a master still get any missing fields, and
                            ' existing sequences are skipped.
                            If Not existsToleranceMasterFields(strItem.Trim, rTT.TRXTYPESTRING.Trim, BankToleranceRecordTypes.MasterRecord) Then
                                createToleranceMasterFields(strItem, rTT.TRXTYPESTRING.Trim, 0)
                            End If

                        Next

                    End If

                Next

            End Using

            ' Only 0 is ever returned. Any failure surfaces as an exception.
            Return 0

        Catch appEx As ApplicationException
            Throw appEx
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Method will creates a TWO_Tolerances_DTL - TOL_Type = 0 - that is dynamically lkinked to the importID detail, and is really
    ''' a virtual field, in our tolerance logic.  The reason for doing this, is that the INDEX for the recordms, correspond to our
    ''' System.Int64 array value feilds in the ImportBatchTransaction (BankTRXImports) SQL file, and allows the system to simply contravertr
    ''' to them via INDEX, vs name.
    ''' 
    ''' So, the main purpose of this routine, is to create the missing records in the Logical Detail file.
    ''' </summary>
    ''' <param name="nImportID">ImportID or "CustomCSV</param>
    ''' <param name="nTrxType"></param>
    ''' <param name="nToleranceType"></param>
    ''' <remarks></remarks>
    Public Sub createToleranceMasterFields(ByVal nImportID As String, _
                                           ByVal nTrxType As String, _
                                           ByVal nToleranceType As Integer)

        Try

            ' A default TransactionScope joins an ambient transaction if one exists. When called
            ' from initToleranceSetup, these field rows commit only when that outer scope
            ' completes.
            Using scope As New TransactionScope 'this is the outer tran

                'Must be mapped vs postingdate or docdate
                Dim nList As New List(Of String)(New String() {"TRX Date", "TRX Amount", "Document Number"})

                ' Starting at 0 makes the first sequence exactly SEQUENCE_NUMBER.
                Dim nSeq As Integer = 0
                Dim strFieldName As String = String.Empty
                Dim nFieldNumber As Integer = 0
                ' Field numbers for GENERIC are 1-based, matching the nonzero rule in
                ' createToleranceMasterField.
                Dim i As Int16 = 1

                'create standard string matches
                For Each strItem As String In nList

                    ' Sequences step by SEQUENCE_NUMBER from zero, so TRX Date, TRX Amount and
                    ' Document Number get 16384, 32768 and 49152.
                    nSeq = nSeq + SEQUENCE_NUMBER

                    ' Sequences that already exist for this import id, type and record type are
                    ' skipped, so a rerun adds only the missing fields.
                    If Not existsToleranceMasterField(nImportID, nTrxType.Trim, CType(nToleranceType, BankToleranceRecordTypes), nSeq) Then

                        'Get the trxdate field # from TWO_ImportIds map
                        If CStr(nImportID) = CStr("GENERIC") Then

                            strFieldName = strItem.Trim

                            ' For GENERIC the field number is the list position: TRX Date is 1,
                            ' TRX Amount 2, Document Number 3. Other import ids take theirs from
                            ' the mapping.
                            nFieldNumber = i

                        Else

                            '22200 = tbankreccmapping is the TYPE value for the map
                            getMappingFields(nImportID, ddlImportTypes.tBankRecCMMapping).TryGetValue(strItem.Trim, strFieldName)

                            'this is how to get file mapped colums
                            getImportIDVirtualFieldsDic(nImportID, ddlImportTypes.tBankRecCMMapping).TryGetValue(strFieldName, nFieldNumber)

                        End If

                        'must be a numeric string:  13.3
                        If createToleranceMasterField(nImportID, nTrxType, nToleranceType, nSeq, strItem.Trim, nFieldNumber) <> 0 Then
                            ' Disposing without Complete rolls back every field row this call has
                            ' already submitted.
                            scope.Dispose()
                            Throw New ApplicationException("Error saving Tolerance Field Record")
                        End If

                    End If

                    i = CType(i + 1, Int16)

                Next

                ' It is accepted practice to call Complete as the last statement within the transaction.
                scope.Complete()

            End Using

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Method will create a new standard tolerance field entry, with values such as name type sequence etc.
    ''' </summary>
    ''' <param name="nImportID">string - CheckbookID</param>
    ''' <param name="nTrxType">string - TrxType</param>
    ''' <param name="nToleranceType">Integer - The toleranceRecord type - Master, Detail, GLDetail</param>
    ''' <param name="nSequence">Integer - Sequence number (+SEQUENCE_NUMBER</param>
    ''' <param name="nGpFieldName">String - GP Fieldname</param>
    ''' <param name="nBankFieldNumber">Integer - for Detail there is only a Bank # for physical import CSV files.</param>
    ''' <returns>Integer - 0=success, otherwise will throw and exception</returns>
    ''' <remarks>When THis is ineracted go back through teh loop and make sure it has a base value of + SEQUENCE_NUMBER</remarks>
    Public Function createToleranceMasterField(ByVal nImportID As String, _
                                               ByVal nTrxType As String, _
                                               ByVal nToleranceType As Integer, _
                                               ByVal nSequence As Integer, _
                                               ByVal nGpFieldName As String, _
                                               ByVal nBankFieldNumber As Integer) As Integer

        Try

            ' Nothing compares as 0 for an Integer, so both tests reject only 0. No field row is
            ' ever written with bank field number 0.
            If nBankFieldNumber = Nothing OrElse nBankFieldNumber = 0 Then
                Throw New ArgumentException("Bank Field Number is invalid.", "nBankFieldNumber")
            End If

            ' The field name and transaction type must be non-empty before any row is queued.
            If String.IsNullOrEmpty(nGpFieldName) Then
                Throw New ArgumentException("GP Fieldname cannot be empty", "nGpFieldName")
            End If

            If String.IsNullOrEmpty(nTrxType) Then
                Throw New ArgumentException("Transaction Type cannot be empty", "nTrxType")
            End If

            ' As above, only a sequence of 0 is rejected. Negative sequences pass.
            If nSequence = Nothing OrElse nSequence = 0 Then
                Throw New ArgumentException("Sequence # is out of range", "nSequence")
            End If


            If Not nBankFieldNumber = Nothing AndAlso Not nBankFieldNumber = 0 Then

                Dim nToleranceDetailRecord As New TWO_Tolerance_Field

                nToleranceDetailRecord.Import_ID = nImportID
                nToleranceDetailRecord.TRXTYPESTRING = nTrxType
                nToleranceDetailRecord.Bank_GP_Field_Name = nGpFieldName.Trim
                ' CShort throws OverflowException for values outside the Short range, so tolerance
                ' types and field numbers must fit in a Short.
                nToleranceDetailRecord.RCRDTYPE = CShort(nToleranceType)
                nToleranceDetailRecord.SEQNUMBR = nSequence
                nToleranceDetailRecord.Bank_Bank_Field_Number = CShort(nBankFieldNumber)
                nToleranceDetailRecord.TXTFIELD = String.Empty

                '2.
                TWO_Tolerance_Fields.InsertOnSubmit(nToleranceDetailRecord)

                '1.1
                SubmitChanges()

            End If

            Return 0

        Catch ex As Exception
            Throw ex
        End Try

    End Function

#Region " TWO_BankTrxImportsWork table "

    ''' <summary>
    ''' Method will check to see if a TWO_BankTRxImportsWork file exists for the selected checkbook.
    ''' It's not intended to be used as a global repository of transctions.  Rather just transaction
    ''' being processed in a particular session, that can be rolled back, if needed.  These records
    ''' Should be cleaned up after transaction import, and reconcilliation if sucessful.
    ''' If any problems occur, these records should be left for detail analysis of the data.
    ''' </summary>
    ''' <param name="nCheckbookID">Checkbook ID with the records.</param>
    ''' <returns>Boolean - true/false</returns>
    ''' <remarks></remarks>
    Public Function existsBankTrxImportsWork(ByVal nCheckbookID As String) As Boolean

        Using db As New CompanyDataDataContext

            Dim exists = (From t In TWO_BankTrxImports_WORKs
                     Where t.CHEKBKID = nCheckbookID.Trim
                     Select t.CHEKBKID).Take(1)

            ' Take(1) limits the database to at most one row, so Count is 0 or 1.
            If exists.Count > 0 Then
                Return True
            Else
                Return False
            End If

        End Using

    End Function

    ''' <summary>
    ''' Method will check to see if a TWO_BankTRxImportsWork file exists for the selected checkbook.
    ''' It's not intended to be used as a global repository of transctions.  Rather just transaction
    ''' being processed in a particular session, that can be rolled back, if needed.  These records
    ''' Should be cleaned up after transaction import, and reconcilliation if sucessful.
    ''' If any problems occur, these records should be left for detail analysis of the data.
    ''' </summary>
    ''' <param name="nCheckbookID">Checkbook ID with the records.</param>
    ''' <param name="nSequenceNumber">Sequence number of the transaction within that checkbook.</param>
    ''' <returns>Boolean - true/false</returns>
    ''' <remarks></remarks>
    Public Function existsBankTrxImportsWork(ByVal nCheckbookID As String, ByVal nSequenceNumber As Integer) As Boolean

        Using db As New CompanyDataDataContext

            ' The match needs both checkbook and sequence. The same sequence under another
            ' checkbook does not count.
            Dim exists = (From t In TWO_BankTrxImports_WORKs
                     Where t.CHEKBKID = nCheckbookID.Trim AndAlso _
                           t.SEQNUMBR = nSequenceNumber
                     Select t.CHEKBKID).Take(1)

            'Unless this is a re-import, there seems to be no need for 
            'this kind of code.
            If exists.Count > 0 Then

                Return True

            Else

                Return False

            End If

        End Using

    End Function

    ''' <summary>
    ''' Method will read a TrxImports table for a list of transactions, if found.
    ''' </summary>
    ''' <param name="nCheckbookID">String - for a specific CheckbookID</param>
    ''' <returns>IEnumerable(Of TWO_BankTrxImports_WORK)</returns>
    ''' <remarks>Sequenceed by Checkbook ID</remarks>
    Public Function getBankTrxImportsWork(ByVal nCheckbookID As String) As IEnumerable(Of TWO_BankTrxImports_WORK)

        ' Writes a start entry with method and class names before the lookup.
        Dim prmCheckbookID As String = nCheckbookID
        EvtaNex.Logging.Logger.WriteLine(String.Format("Starting - {0} Class {1}", _
                         Reflection.MethodBase.GetCurrentMethod().Name, _
                         Reflection.MethodBase.GetCurrentMethod().DeclaringType))

        If existsBankTrxImportsWork(prmCheckbookID) Then

            ' The query is deferred. It runs when enumerated, against this context, so the result
            ' must be enumerated while the context is alive. Rows may also change between the
            ' exists check and enumeration.
            Return From c In TWO_BankTrxImports_WORKs
                   Where c.CHEKBKID = prmCheckbookID.Trim

        Else
            ' No rows means an exception here, not an empty sequence. Callers must test existence
            ' first or catch.
            Throw New Exception("There where no records found for the query.  Null exception would insue.")
        End If

    End Function

    ''' <summary>
    ''' Method will read a TrxImports table for a list of transactions, if found.
    ''' </summary>
    ''' <param name="nCheckbookID">String - for a specific CheckbookID</param>
    ''' <param name="nSequenceNumber">Integer - for a specfic sequenceNumber in the list of transactions. </param>
    ''' <returns>IEnumerable(Of TWO_BankTrxImports_WORK)</returns>
    ''' <remarks>Sequenceed by Checkbook ID and sequenceNumber (desc)</remarks>
    Public Function getBankTrxImportsWork(ByVal nCheckbookID As String, ByVal nSequenceNumber As Integer) As IEnumerable(Of TWO_BankTrxImports_WORK)

        Dim prmCheckbookID As String = nCheckbookID
        Dim prmSequenceNumber As Integer = nSequenceNumber

        If existsBankTrxImportsWork(prmCheckbookID, prmSequenceNumber) Then

            Return From b In TWO_BankTrxImports_WORKs
                   Where b.CHEKBKID = prmCheckbookID.Trim AndAlso _
                               b.SEQNUMBR = prmSequenceNumber

        Else

            ' Unlike the checkbook-only overload, no rows returns Nothing. Callers must check for
            ' Nothing before enumerating.
            Return Nothing

        End If

    End Function

    ''' <summary>
    ''' Method will check brTrxImports_WORK tabel for any rows assigned the nLinkID field passed in
    ''' </summary>
    ''' <param name="nCheckbookID">CHEKBKID</param>
    ''' <param name="nLinkID">LinkID field, and AuditID value</param>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Function existsBankTrxImportsWorkByLinkID(ByVal nCheckbookID As String, ByVal nLinkID As Integer) As Boolean

        Try

            Dim nResult = (From t In TWO_BankTrxImports_WORKs
                          Where t.CHEKBKID = nCheckbookID.Trim AndAlso _
                          t.LinkID = nLinkID
                          Select t.LinkID).Take(1)

            ' Take(1) keeps this to a single-row probe. The result is only whether any row shares
            ' the link id.
            If nResult.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Method will show the results of a set of transaction results where the LinkID = LinkID passed in.
    ''' </summary>
    ''' <param name="nCheckbookID">CheckbookID</param>
    ''' <param name="nLinkID">LinkID</param>
    ''' <returns>IEnumerable(Of TWO_BankTrxImports_WORK)</returns>
    ''' <remarks></remarks>
    Public Function getBankTrxImportsWorkByLinkID(ByVal nCheckbookID As String, ByVal nLinkID As Integer) As IEnumerable(Of TWO_BankTrxImports_WORK)

        Try

            If Not existsBankTrxImportsWorkByLinkID(nCheckbookID.Trim, nLinkID) Then
                ' No matching rows raises ApplicationException instead of returning an empty
                ' sequence.
                Throw New ApplicationException("This would result in an emptye result set.")
            End If

            ' Deferred like the other getters: evaluated on enumeration against this context.
            Return From t In TWO_BankTrxImports_WORKs
                   Where t.CHEKBKID = nCheckbookID.Trim AndAlso _
                   t.LinkID = nLinkID
                   Select t

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Method will check to see if a TWO_BankTRxImportsWork file exists for the selected checkbook.
    ''' It's not intended to be used as a global repository of transctions.  Rather just transaction
    ''' being processed in a particular session, that can be rolled back, if needed.  These records
    ''' Should be cleaned up after transaction import, and reconcilliation if sucessful.
    ''' If any problems occur, these records should be left for detail analysis of the data.
    ''' </summary>
    ''' <param name="nImportID">Import ID for the Import Transactions.</param>
    ''' <returns>Boolean - true/false</returns>
    ''' <remarks></remarks>
    Public Function existsBankTrxImportsWorkByImportID(ByVal nImportID As String) As Boolean

        Using db As New CompanyDataDataContext

            ' Matches by import id across all checkbooks.
            Dim exists = (From t In TWO_BankTrxImports_WORKs
                     Where t.Import_ID = nImportID.Trim
                     Select t.Import_ID).Take(1)

            'Unless this is a re-import, there seems to be no need for 
            'this kind of code.
            If exists.Count > 0 Then

                Return True

            Else

                Return False

            End If

        End Using

    End Function

    ''' <summary>
    ''' Method will check to see if a TWO_BankTRxImportsWork file exists for the selected checkbook.
    ''' It's not intended to be used as a global repository of transctions.  Rather just transaction
    ''' being processed in a particular session, that can be rolled back, if needed.  These records
    ''' Should be cleaned up after transaction import, and reconcilliation if sucessful.
    ''' If any problems occur, these records should be left for detail analysis of the data.
    ''' </summary>
    ''' <param name="nImportID">Import ID for the Import Transactions.</param>
    ''' <param name="nSequenceNumber">Sequence number of the transaction within that checkbook.</param>
    ''' <returns>Boolean - true/false</returns>
    ''' <remarks></remarks>
    Public Function existsBankTrxImportsWorkByImportID(ByVal nImportID As String, ByVal nSequenceNumber As Integer) As Boolean

        Using db As New CompanyDataDataContext

            ' Import id and sequence must both match. Checkbook is not considered.
            Dim exists = (From t In TWO_BankTrxImports_WORKs
                     Where t.Import_ID = nImportID.Trim AndAlso _
                           t.SEQNUMBR = nSequenceNumber
                     Select t.Import_ID).Take(1)

            'Unless this is a re-import, there seems to be no need for 
            'this kind of code.
            If exists.Count > 0 Then

                Return True

            Else

                Return False

            End If

        End Using

    End Function

#End Region

End Class

' Provides the data context's "next number" helpers for bank reconciliation. Most of them read the
' current maximum or counter for a checkbook, reconciliation or company and step past it; the
' note-index lookup instead asks a stored procedure on a separate connection. An existence check
' usually comes first and throws when the lookup would be empty, so callers must handle exceptions
' rather than empty results. The history-version and note-index helpers depend on constants and
' helpers defined outside this file.
Imports System.Data
Imports System.Data.SqlClient
Imports EvtaNex.EzBankRec.DataModel.BankReconciliation.CompanyMethodExtensions
Imports EvtaNex
Imports EvtaNex.Attributes
Imports EvtaNex.Common
Imports EvtaNex.Enumerations
Imports EvtaNex.Logging
Imports EvtaNex.Sql
Imports EvtaNex.Sql.Extensions

Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext

#Region "Class Variables"
#End Region

#Region "New Methods"

    ''' <summary>
    ''' Return results as a IEnumerable(Of TWO_BankTrxImports_HIST)
    ''' </summary>
    ''' <param name="nImportID"></param>
    ''' <param name="nCheckbookID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getBankTrxImportHistByImportID(ByVal nImportID As String, ByVal nCheckbookID As String) As IEnumerable(Of TWO_BankTrxImports_HIST)
        Dim _result As IEnumerable(Of TWO_BankTrxImports_HIST) = Nothing

        Try
            ' The existence check runs first, so when no history rows match the import and
            ' checkbook the caller gets an exception instead of an empty sequence.
            If Not Me.existsBankTrxImportsHistByImportID(nImportID.Trim, nCheckbookID.Trim) Then Throw New ApplicationException("This would result in an empty record set")

            ' This query is deferred and runs only when the caller enumerates the result, so rows
            ' added between the check and the enumeration still appear.
            _result = From r In Me.TWO_BankTrxImports_HISTs
                        Where r.Import_ID = nImportID.Trim _
                            And r.CHEKBKID = nCheckbookID.Trim _
                        Select r

        Catch ex As Exception
            Throw ex
        End Try

        Return _result
    End Function

    ''' <summary>
    ''' Using a specific Database context, we'll ask for the next note index which is to be used.
    ''' </summary>
    ''' <param name="nCompanyDatabase"></param>
    ''' <param name="nConnClass"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' this method circumvents deadlocks which can occur occassionally when calling GetNextNoteindex
    ''' when GP Dynamics runs under the TRANSACTON mode, ie. when you are currently making changes to a recor/s.
    ''' </remarks>
    Public Function getNextNoteIndex(ByVal nCompanyDatabase As String, ByVal nConnClass As EvtaNex.Connection) As Integer
        Dim _result As Integer = 0
        Dim _spid As Integer
        Dim _companyid As Integer

        Try
            ' Works on its own connection built from the clone, and the Using blocks dispose it
            ' even on error, so the caller's connection and any open transaction on it are not
            ' involved.
            Using _connClass As Connection = nConnClass.Clone
                Using _sqlConn As SqlConnection = SqlHelper.CreateSqlConnection(_connClass, True, False)
                    If _sqlConn.State = ConnectionState.Closed Then _sqlConn.Open()
                    ' Switches to the system database, because both the company lookup and the
                    ' stored procedure are run there.
                    _sqlConn.ChangeDatabase(nConnClass.SysDatabase)
                    ' Reads this connection's server session id, which the stored procedure
                    ' receives as its session parameter.
                    _spid = SqlHelper.SqlExecuteQuery(Of Integer)(_sqlConn, _sqlConn.State, _connClass.SysDatabase, "SELECT @@SPID", 30).SingleOrDefault

                    Using _companyCommand As SqlCommand = _sqlConn.CreateCommand
                        _companyCommand.CommandText = "SELECT CMPANYID FROM SY01500 WHERE INTERID = @INTERID"
                        _companyCommand.CommandTimeout = 30
                        _companyCommand.Parameters.AddWithValue("@INTERID", nCompanyDatabase.Trim)
                        Dim _companyValue As Object = _companyCommand.ExecuteScalar
                        ' If no company row matches the trimmed database name, or the value is
                        ' DBNull, the company id stays 0 and is still passed on.
                        If _companyValue IsNot Nothing AndAlso Not IsDBNull(_companyValue) Then _companyid = CInt(_companyValue)
                    End Using

                    ' An Integer used as a condition is True when nonzero, so the procedure runs
                    ' only when a session id was read; otherwise the result stays 0.
                    If _spid Then
                        'proceed here
                        Dim _storedProcedure As String = "smGetNextNoteIndex"

                        Using _command As SqlCommand = _sqlConn.CreateCommand
                            With _command
                                .CommandText = _storedProcedure
                                .CommandType = CommandType.StoredProcedure
                                Dim _i_scompanyid As SqlParameter = .Parameters.AddWithValue("@I_sCompanyID", _companyid)
                                Dim _i_isqlsessionid As SqlParameter = .Parameters.AddWithValue("@I_iSQLSessionID", _spid)
                                ' The output parameters are seeded with values only so
                                ' AddWithValue can infer a type; their directions are set below,
                                ' before execution.
                                Dim _o_mnoteindex As SqlParameter = .Parameters.AddWithValue("@O_mNoteIndex", 0)
                                Dim _o_ierrorstate As SqlParameter = .Parameters.AddWithValue("@O_iErrorState", 18)
                                Dim _return As SqlParameter = .Parameters.AddWithValue("@result", 0)

                                _return.Direction = ParameterDirection.ReturnValue
                                _o_mnoteindex.Direction = ParameterDirection.Output
                                _i_scompanyid.Direction = ParameterDirection.Input
                                _o_ierrorstate.Direction = ParameterDirection.Output
                                _i_isqlsessionid.Direction = ParameterDirection.Input

                                .ExecuteNonQuery()

                                ' The note index comes from the output parameter, not the return
                                ' value; if that parameter is DBNull, CInt throws.
                                _result = CInt(_o_mnoteindex.Value)
                            End With
                        End Using
                    End If
                End Using
            End Using
        Catch nEX As NullReferenceException
            ' A NullReferenceException anywhere above, for example a null connection argument,
            ' yields 0 instead of an exception.
            _result = 0
        Catch ex As Exception
            Throw ex
        End Try

        Return _result
    End Function

    ''' <summary>
    ''' The True flag makes every call to this method a compile error, so the body only documents
    ''' the older calculation.
    ''' </summary>
    <Obsolete("Use the DataModel.Max()", True)>
    Public Function getNextBankTrxRecSeqnumber(ByVal nCheckbookID As String, ByVal nReconNum As Decimal) As Integer
        Dim _result As Integer
        Dim _cancelSEQNUMBER As Integer

        Try
            Logging.Logger.WriteLine(String.Format("Starting - {0} Class {1}", Reflection.MethodBase.GetCurrentMethod.Name, Reflection.MethodBase.GetCurrentMethod.DeclaringType))

            Dim _TWO_BankTrxRec_WORKSEQNUMBER As Integer = 0
            Dim _CM20501SEQNUMBER As Integer = 0

            ' Counts first because Max over an empty set would fail; with no distribution rows the
            ' candidate is just SEQUENCE_NUMBER.
            If (From t In Me.CM20501s _
                Where t.CHEKBKID = nCheckbookID.Trim _
                And t.RECONUM = nReconNum _
                Select t.DSTSQNUM _
               ).Count > 0 Then
                _CM20501SEQNUMBER = (From t In Me.CM20501s _
                                     Where t.CHEKBKID = nCheckbookID.Trim _
                                     And t.RECONUM = nReconNum _
                                     Select t.DSTSQNUM _
                                    ).Max + SEQUENCE_NUMBER
            Else
                _CM20501SEQNUMBER = SEQUENCE_NUMBER
            End If

            _cancelSEQNUMBER = 0
            If Me.existsBankTrxRecords(nCheckbookID.Trim, nReconNum) Then
                ' Records with TRXTYPE below 101 contribute their highest CMRECNUM; those at 101
                ' or above contribute their highest SEQNUMBR.
                If (From t In Me.getBankTrxRecords(nCheckbookID.Trim, nReconNum) Where t.TRXTYPE < 101).Count > 0 Then
                    _cancelSEQNUMBER = CInt((From t In Me.getBankTrxRecords(nCheckbookID.Trim, nReconNum) Where t.TRXTYPE < 101 Select t.CMRECNUM).Max)
                End If
            Else
                _cancelSEQNUMBER = 0
            End If

            If Me.existsBankTrxRecords(nCheckbookID, nReconNum) Then
                If (From t In Me.getBankTrxRecords(nCheckbookID.Trim, nReconNum) Where t.TRXTYPE >= 101).Count > 0 Then
                    _TWO_BankTrxRec_WORKSEQNUMBER = (From t In Me.getBankTrxRecords(nCheckbookID.Trim, nReconNum) Where t.TRXTYPE >= 101 Select t.SEQNUMBR).Max + SEQUENCE_NUMBER
                Else
                    _TWO_BankTrxRec_WORKSEQNUMBER = 1
                End If
            Else
                _TWO_BankTrxRec_WORKSEQNUMBER = 1
            End If

            ' Takes the larger of the cancel-based and work-based candidates; for example, cancel
            ' 500 and no work rows give max(500 + SEQUENCE_NUMBER, 1).
            _TWO_BankTrxRec_WORKSEQNUMBER = Math.Max(_cancelSEQNUMBER + SEQUENCE_NUMBER, _TWO_BankTrxRec_WORKSEQNUMBER)

            ' The final number is the largest of the three candidates, so it is past both the
            ' distribution and the working sequences.
            _result = Math.Max(_TWO_BankTrxRec_WORKSEQNUMBER, _CM20501SEQNUMBER)
        Catch ex As Exception
            Throw ex
        End Try

        Return _result
    End Function

    Public Function getNextLinkID(ByVal nReconum As Integer) As Integer
        Dim _reconLinkId As Integer

        Try
            If Me.existsReconLinkRecords(CDec(nReconum)) Then
                ' Next link id is one past the highest for this reconciliation; for example, links
                ' 1, 2 and 5 give 6.
                _reconLinkId = ((From l In Me.TWO_BankTrxMatching_TEMPs Where l.RECONUM = nReconum Select l.LinkID).Max) + 1
            Else
                _reconLinkId = 1
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return _reconLinkId
    End Function

    Public Function getNextReconDocumentNumber(ByVal nCMTrxType As Short) As String
        Dim _result As String

        Try
            If Not Me.existsCMTrxType(nCMTrxType) Then Throw New Exception("This would result in an empty data set.")
            ' The company id is fixed at 0, so the setup lookup always uses that key.
            Dim _selectedCompanyID As Decimal = 0
            If Me.existsCMSetup(_selectedCompanyID) AndAlso Me.existsCMTrxType(nCMTrxType) Then
                Dim _docabrev As String = (From t In Me.getCMTrxType(nCMTrxType) Select CStr(t.DOCABREV.Trim)).SingleOrDefault
                Dim _repDocNum As Integer = 0

                ' Each matching setup row returns its current NXTNUM, is incremented and saved
                ' immediately; if several rows match, the last one's old value is used.
                For Each s In From c In Me.getCMSetup(_selectedCompanyID)
                    _repDocNum = s.NXTNUM
                    s.NXTNUM = s.NXTNUM + 1
                    Me.SubmitChanges()
                Next

                ' Pads the number so abbreviation plus digits total 12 characters; for example,
                ' "DEP" and 42 give "DEP000000042".
                _result = CStr(_docabrev.Trim) & CStr(_repDocNum).PadLeft(12 - _docabrev.Trim.Length, "0"c)
            Else
                ' Returns Nothing when the setup row or transaction type is missing.
                _result = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return _result
    End Function

    ''' <summary>
    ''' Return the correct version number
    ''' </summary>
    ''' <param name="nCheckbookID"></param>
    ''' <param name="nReconum"></param>
    ''' <returns>
    ''' If no record exist, then the default will be returned### VERSION_NUMBER
    ''' Else, the next incremental will be returned ### VERSION_NUMBER 
    ''' </returns>
    ''' <remarks></remarks>
    Public Function getNextHistoryReconVersion(ByVal nCheckbookID As String, ByVal nReconum As Decimal) As String
        Dim _result As String = Nothing

        Try
            ' The guard checks the working bank transaction records, not the history table, so a
            ' first history version still needs working records.
            If Not Me.existsBankTrxRecords(nCheckbookID, nReconum) Then Throw New ApplicationException("This would result in an empty record set.")

            ' Max on strings compares them as text, so version strings order correctly only if
            ' they share a fixed width.
            Dim _versionNumber As String = (From h In Me.TWO_BankTrxRec_HISTs Where h.CHEKBKID = nCheckbookID.Trim And h.RECONUM = nReconum Select h.VersionNumber).Max

            ' With no history rows Max yields an empty result, and the default VERSION_NUMBER is
            ' returned.
            If String.IsNullOrEmpty(_versionNumber) Then
                _result = VERSION_NUMBER
            Else
                _result = EvtaNex.[Shared].Common.IncrementDecrementStringValue(_versionNumber, True)
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return _result
    End Function

    ''' <summary>
    ''' Description: Check if record exists
    ''' Table: CM20200
    ''' Primary Key: CMRECNUM
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function existsCM20200(ByVal _cmrecnum As Decimal)
        ' True when at least one CM20200 row has this record number.
        Return (From r In Me.CM20200s Where r.CMRECNUM = _cmrecnum Select r.CMRECNUM).Count > 0
    End Function

    Public Function getCM20200PaidToRcvdFrom(ByVal _cmrecnum As Decimal) As String
        Dim _value As String
        If Me.existsCM20200(_cmrecnum) Then
            ' SingleOrDefault throws if more than one row shares the record number.
            _value = (From r In Me.CM20200s Where r.CMRECNUM = _cmrecnum Select r.paidtorcvdfrom).SingleOrDefault
        Else
            ' A missing record raises DataException rather than returning Nothing.
            Throw New DataException("Recordset would result in empty recordset")
        End If

        Return _value
    End Function

#End Region

End Class

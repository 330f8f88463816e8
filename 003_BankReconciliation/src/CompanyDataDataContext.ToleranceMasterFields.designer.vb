Option Strict Off
Option Explicit On

#Region "Stored Procedure Execution"
Imports System
Imports System.Data.linq
Imports System.Data.SqlClient

Imports System.Data.Linq.Mapping
Imports System.Linq
Imports System.Linq.Expressions
Imports System.Reflection

Imports EvtaNex.EzBankRec.DataModel
Imports System.IO

Partial Public Class CompanyDataDataContext
    Inherits System.Data.linq.DataContext

    ''' <summary>
    ''' Check to see if a given bank field number and gp File exists
    ''' </summary>
    Public Function existsToleranceMasterField(ByVal importid As String _
                                               , ByVal nTrxType As String _
                                               , ByVal nRecordType As BankToleranceRecordTypes _
                                               , ByVal nBankFieldNumber As Integer _
                                               , ByVal nGPFieldName As String _
                                               ) As Boolean

        '-----------------------------------------------------------------------
        'If any record in the file
        '-----------------------------------------------------------------------
        Dim results = From ele In TWO_Tolerance_Fields _
                        Where ele.Import_ID = importid.Trim _
                        And ele.TRXTYPESTRING = nTrxType.Trim _
                        And ele.RCRDTYPE = nRecordType _
                        And ele.Bank_Bank_Field_Number = nBankFieldNumber _
                        And ele.Bank_GP_Field_Name = nGPFieldName.Trim _
                        Take 1 _
                        Select ele

        If results.Count > 0 Then
            '-----------------------------------------------------------------------
            'found 
            '-----------------------------------------------------------------------
            Return True
        Else
            '-----------------------------------------------------------------------
            'not found
            '-----------------------------------------------------------------------
            Return False
        End If
    End Function

    ''' <summary>
    ''' Check to see if a given bank field exists
    ''' </summary>
    Public Function existsToleranceMasterField(ByVal importid As String _
                                               , ByVal nTrxType As String _
                                               , ByVal nRecordType As BankToleranceRecordTypes _
                                               , ByVal nBankFieldNumber As Int16 _
                                               ) As Boolean

        '-----------------------------------------------------------------------
        'If any record in the file
        '-----------------------------------------------------------------------
        Dim results = From ele In TWO_Tolerance_Fields _
                        Where ele.Import_ID = importid.Trim _
                        And ele.TRXTYPESTRING = nTrxType.Trim _
                        And ele.RCRDTYPE = nRecordType _
                        And ele.Bank_Bank_Field_Number = nBankFieldNumber _
                        Take 1 _
                        Select ele

        If results.Count > 0 Then
            '-----------------------------------------------------------------------
            'found 
            '-----------------------------------------------------------------------
            Return True
        Else
            '-----------------------------------------------------------------------
            'not found
            '-----------------------------------------------------------------------
            Return False
        End If
    End Function


    ''' <summary>
    ''' Check to see if any field matching the importID, nTrxType, and record types is in the file
    ''' </summary>
    Public Function existsToleranceMasterFields(ByVal importid As String _
                                               , ByVal nTrxType As String _
                                               , ByVal nRecordType As BankToleranceRecordTypes _
                                               ) As Boolean

        EvtaNex.Logging.Logger.WriteLine( _
            String.Format("Starting - {0} Class {1}" _
                            , System.Reflection.MethodBase.GetCurrentMethod().Name _
                            , System.Reflection.MethodBase.GetCurrentMethod().DeclaringType _
                            ) _
        )
        '-----------------------------------------------------------------------
        'If any record in the file
        '-----------------------------------------------------------------------
        Dim results = From ele In TWO_Tolerance_Fields _
                        Where ele.Import_ID = importid.Trim _
                        And ele.TRXTYPESTRING = nTrxType.Trim _
                        And ele.RCRDTYPE = nRecordType _
                        Take 1 _
                        Select ele

        If results.Count > 0 Then
            '-----------------------------------------------------------------------
            'found 
            '-----------------------------------------------------------------------
            Return True
        Else
            '-----------------------------------------------------------------------
            'not found
            '-----------------------------------------------------------------------
            Return False
        End If
    End Function

    ''' <summary>
    ''' Checks to see if a record exists with a sequence number higher than the given one
    ''' </summary>
    Public Function existsToleranceMasterFieldsNext(ByVal importid As String _
                                               , ByVal nTrxType As String _
                                               , ByVal nRecordType As BankToleranceRecordTypes _
                                               , ByVal sequence As Integer _
                                               ) As Boolean

        '-----------------------------------------------------------------------
        'if any record in the file
        '-----------------------------------------------------------------------
        Dim results = From ele In TWO_Tolerance_Fields _
                        Where ele.Import_ID = importid.Trim _
                        And ele.TRXTYPESTRING = nTrxType.Trim _
                        And ele.RCRDTYPE = nRecordType _
                        And ele.SEQNUMBR > sequence _
                        Order By ele.SEQNUMBR _
                        Select ele.SEQNUMBR

        If results.Count > 0 Then
            '-----------------------------------------------------------------------
            'found 
            '-----------------------------------------------------------------------
            Return True
        Else
            '-----------------------------------------------------------------------
            'not found
            '-----------------------------------------------------------------------
            Return False
        End If
    End Function


    ''' <summary>
    ''' Checks to see if a record exists with a sequence number lower than the given one
    ''' </summary>
    Public Function existsToleranceMasterFieldsPrev(ByVal importid As String _
                                               , ByVal nTrxType As String _
                                               , ByVal nRecordType As BankToleranceRecordTypes _
                                               , ByVal sequence As Integer _
                                               ) As Boolean

        '-----------------------------------------------------------------------
        'if any record in the file
        '-----------------------------------------------------------------------
        Dim results = From ele In TWO_Tolerance_Fields _
                        Where ele.Import_ID = importid.Trim _
                        And ele.TRXTYPESTRING = nTrxType.Trim _
                        And ele.RCRDTYPE = nRecordType _
                        And ele.SEQNUMBR < sequence _
                        Order By ele.SEQNUMBR Descending _
                        Select ele.SEQNUMBR

        If results.Count > 0 Then
            '-----------------------------------------------------------------------
            'found 
            '-----------------------------------------------------------------------
            Return True
        Else
            '-----------------------------------------------------------------------
            'not found
            '-----------------------------------------------------------------------
            Return False
        End If
    End Function

End Class
#End Region

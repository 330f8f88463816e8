Option Strict Off
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports EvtaNex.Common
Imports EvtaNex.Logging

Partial Public Class CompanyDataDataContext
    
    Inherits System.Data.Linq.DataContext
    
    Public Function getToleranceSetupRecordField(ByVal nImportId As String, ByVal nTrxType As String, ByVal nRecordType As BankToleranceRecordTypes, ByVal nBankFieldNumber As Integer, ByVal nGPFieldName As String) As TWO_Tolerance_Field
        If (existsToleranceMasterField(nImportId, nTrxType, nRecordType, nBankFieldNumber, nGPFieldName) = True) Then
            Return (From t As TWO_Tolerance_Field In Me.TWO_Tolerance_Fields.Where(Function(t) t.Import_ID = nImportId.Trim And t.TRXTYPESTRING = nTrxType.Trim And t.RCRDTYPE = nRecordType And t.Bank_Bank_Field_Number = nBankFieldNumber And t.Bank_GP_Field_Name = nGPFieldName.Trim)).SingleOrDefault
        Else
            Return Nothing
        End If
    End Function
    
    Public Function getToleranceSetupRecordFields(ByVal importid As String, ByVal nTrxType As String, ByVal nRecordType As BankToleranceRecordTypes) As System.Collections.Generic.IEnumerable(Of TWO_Tolerance_Field)
        Logger.WriteLine(String.Format("Starting - {0} Class {1}", System.Reflection.MethodBase.GetCurrentMethod().Name, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType))
        If (existsToleranceSetup(nTrxType) = True) Then
            Return (From t As TWO_Tolerance_Field In Me.TWO_Tolerance_Fields.Where(Function(t) t.Import_ID = importid.Trim And t.TRXTYPESTRING = nTrxType.Trim And t.RCRDTYPE = nRecordType))
        Else
            Return Nothing
        End If
    End Function
    
    Public Function existsToleranceMaster(ByVal value As String) As Boolean
        Logger.WriteLine(String.Format("Starting - {0} Class {1}", System.Reflection.MethodBase.GetCurrentMethod().Name, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType))
        Dim rows1 As Integer = (From ele As TWO_Tolerances_MSTR In Me.TWO_Tolerances_MSTRs.Where(Function(ele) ele.TRXTYPESTRING = value.Trim).Take(1)).Count
        If (rows1 > 0) Then
            Return True
        Else
            Return False
        End If
    End Function
    
    Public Function existsToleranceSetup(ByVal trxType As String) As Boolean
        Dim rows1 As Integer = (From t As String In Me.TWO_Tolerances_MSTRs.Where(Function(t) t.TRXTYPESTRING = trxType.Trim).Select(Function(t) t.TRXTYPESTRING).Take(1)).Count
        If (rows1 > 0) Then
            Return True
        Else
            Return False
        End If
    End Function
    
    Public Function getToleranceSetupRecord(ByVal value As String) As System.Collections.Generic.IEnumerable(Of TWO_Tolerances_MSTR)
        If (existsToleranceSetup(value) = True) Then
            Return (From t As TWO_Tolerances_MSTR In Me.TWO_Tolerances_MSTRs.Where(Function(t) t.TRXTYPESTRING = value.Trim))
        Else
            Return Nothing
        End If
    End Function
    
    Public Function existsToleranceMasterField(ByVal importid As String, ByVal nTrxType As String, ByVal nRecordType As BankToleranceRecordTypes, ByVal nSequenceNumber As Integer) As Boolean
        Dim rows1 As Integer = (From ele As TWO_Tolerance_Field In Me.TWO_Tolerance_Fields.Where(Function(ele) ele.Import_ID = importid.Trim And ele.TRXTYPESTRING = nTrxType.Trim And ele.RCRDTYPE = nRecordType And ele.SEQNUMBR = nSequenceNumber).Take(1)).Count
        If (rows1 > 0) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class

' Adds lookup helpers to the company LINQ to SQL data context for bank reconciliation setup,
' transaction types, marked reconciliation rows, window settings, company ID and functional
' currency. Most getters first call the matching exists check, which stops after one row through
' Take(1).Count. They throw an ApplicationException when that check finds nothing, so callers get
' an error rather than an empty result. The returned queries are deferred, so rows are read when
' the caller enumerates them.
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

#Region " Extentions "

Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext

    Public Function existsAccountsLookupData() As Boolean
        Try
            ' The join makes this true only when an account row in GL00100s has a matching ACTINDX
            ' row in GL00105s; the projected fields serve only the count.
            If (From g In GL00100s
                Join a In GL00105s On g.ACTINDX Equals a.ACTINDX
                Select New With {g.ACTDESCR, a.ACTINDX, a.ACTNUMST}).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function existsCMSetup(ByVal nReconNum As Decimal) As Boolean
        ' CHEKBKID is selected only so there is something to count; any row with this
        ' reconciliation number makes the result true.
        If (From c In CM40100s
            Where c.CMRECNUM = nReconNum Select c.CHEKBKID).Take(1).Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function getCMSetup(ByVal nReconNum As Decimal) As IEnumerable(Of CM40100)
        Try
            ' The check and the returned query run separately, so data changed between them can
            ' still yield an empty sequence when enumerated.
            If Not existsCMSetup(nReconNum) Then Throw New ApplicationException("This would result in an empty data set.")
            Return (From c In CM40100s
                   Where c.CMRECNUM = nReconNum Select c)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function existsCMTrxType(ByVal nCMTrxType As Short) As Boolean
        Try
            If (From c In CM40101s
                Where c.CMTrxType = nCMTrxType Select c.DOCTYNAM).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function getCMTrxType(ByVal nCMTrxType As Short) As IEnumerable(Of CM40101)
        Try
            If Not existsCMTrxType(nCMTrxType) Then Throw New ApplicationException("This would result in an empty data set")
            Return (From c In CM40101s
                   Where c.CMTrxType = nCMTrxType Select c)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function existsMarkedCM20200Records(ByVal nCheckbookID As String, ByVal nReconNum As Decimal) As Boolean
        Try
            If (From c In CM20200s
                Where c.CHEKBKID = nCheckbookID.Trim And c.RECONUM = nReconNum And c.ClrdAmt <> 0 Select c).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The Boolean result is returned boxed as Object, and the match uses only form, window and
    ''' field names, each trimmed.
    ''' </summary>
    Public Function existsWindowSetting(ByVal nFormName As String, ByVal nWindowName As String, ByVal nFieldName As String, _
     Optional ByVal nUserID As String = "") As Object
        Try
            If (From w In TWO_Window_Settings_MSTRs
                 Where w.FORMNAME = nFormName.Trim _
                     And w.WINNAME = nWindowName.Trim _
                     And w.FIELDNAM = nFieldName.Trim Select w).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function getWindowSetting(ByVal nFormName As String, ByVal nWindowName As String, ByVal nFieldName As String, Optional ByVal nUserID As String = "") As IEnumerable(Of TWO_Window_Settings_MSTR)
        Try
            ' Trimmed names go to the exists check, and the query below trims them again, so both
            ' filter on the same values.
            If Not existsWindowSetting(nFormName:=nFormName.Trim, nWindowName:=nWindowName.Trim, nFieldName:=nFieldName.Trim) Then Throw New ApplicationException("Option setting not found.")
            Return (From w In TWO_Window_Settings_MSTRs
                    Where w.FORMNAME = nFormName.Trim _
                    And w.WINNAME = nWindowName.Trim _
                    And w.FIELDNAM = nFieldName.Trim Select w)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function getCompanyID(ByVal nDB As DynamicsDataContext, ByVal nDatabaseName As String) As Int16
        ' The company is found in the system database context passed in, by interface ID; an
        ' unknown database name gives 0, and SingleOrDefault throws if more than one row matches.
        Return If((From csr In nDB.SY01500s Where csr.INTERID = nDatabaseName).Count > 0, (From csr In nDB.SY01500s Where csr.INTERID = nDatabaseName Select csr.CMPANYID).SingleOrDefault, CType(0, Int16))
    End Function

    Public Function existsCompanyFunctionalCurr() As Boolean
        Try
            If (From r In MC40000s Select r.FUNLCURR).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function getCompanyFunctionalCurr() As String
        Try
            If Not existsCompanyFunctionalCurr() Then Throw New ApplicationException("This would result in an empty record set.")
            ' First takes whichever row the database returns first, since the query has no
            ' ordering.
            Return (From r In MC40000s Select r.FUNLCURR).First
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function getCompanyFunctionalCurrIDX() As String
        Try
            If Not existsCompanyFunctionalCurr() Then Throw New ApplicationException("This would result in an empty record set.")
            ' This shares the functional currency exists check and returns the currency index
            ' converted to a string with CStr.
            Return CStr((From r In MC40000s Select r.FUNCRIDX).First)
        Catch ex As Exception
            Throw ex
        End Try
    End Function


End Class

#End Region

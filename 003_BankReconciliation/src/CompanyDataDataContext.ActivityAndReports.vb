' Tracks which user holds a bank reconciliation window through rows in TWO_Activity_MSTRs, and
' finds report document rows in TWO_Crystal_Documents_MSTRs by control id or by report name.
' setActivity first asks the window-type lookup whether anyone already holds the window, then
' inserts and submits its own row at once. Each get method first runs its matching exists method
' and throws when nothing matches, then returns a query ordered by report name. Every method
' passes any exception on to its caller.
Imports System.Data.SqlClient
Imports System.Data.Linq

Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext

#Region "Activity"
    'BEGIN Activity@TWO05
    'BEGIN TWO_Activity_MSTR@TWO05

    Public Function existsActivity(ByVal nWindowType As WindowType) As String
        ' Returns the trimmed user id of the activity row for this window type, or Nothing when
        ' there is none; if two or more rows match, SingleOrDefault throws and the exception is
        ' rethrown.
        Try
            If Not IsNothing((From a In TWO_Activity_MSTRs
                              Where a.WINTYPE = nWindowType
                              Select a.USERID.Trim).Count > 0) Then
                Return (From a In TWO_Activity_MSTRs
                        Where a.WINTYPE = nWindowType
                        Select a.USERID.Trim).SingleOrDefault
            End If
            Return Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same lookup narrowed to one checkbook; the id is trimmed before it is compared with
    ''' ACTIVITY, so "CHK01 " matches a row stored as "CHK01".
    ''' </summary>
    Public Function existsActivity(ByVal nWindowType As WindowType, ByVal nCheckbookID As String) As String
        Try
            If Not IsNothing((From a In TWO_Activity_MSTRs
                              Where a.WINTYPE = nWindowType _
                              And a.ACTIVITY = nCheckbookID.Trim
                              Select a.USERID.Trim).Count > 0) Then
                Return (From a In TWO_Activity_MSTRs
                        Where a.WINTYPE = nWindowType _
                        And a.ACTIVITY = nCheckbookID.Trim
                        Select a.USERID.Trim).SingleOrDefault
            End If
            Return Nothing

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function setActivity(ByVal nWindowType As WindowType, ByVal nUserID As String, ByVal nCompanyID As Short, ByVal nCheckbookID As String) As Boolean

        Try
            ' A NULL window type is rejected before any query runs.
            If nWindowType = BankReconciliation.WindowType.NULL Then Throw New ApplicationException("Invalid window type in setActivity")

            ' The check uses only the window type, so a row held for any checkbook blocks a new
            ' one whatever nCheckbookID is; the lookup runs a second time to put the holder's user
            ' id into the message.
            If Not existsActivity(nWindowType) Is Nothing Then Throw New ApplicationException("There is already a bank reconciliation in progress by user id: " & existsActivity(nWindowType))

            Dim newActivity As New TWO_Activity_MSTR

            newActivity.WINTYPE = nWindowType
            newActivity.USERID = nUserID.Trim
            newActivity.CMPANYID = nCompanyID
            newActivity.WINDSPNM = "ezBank Reconciliation."
            ' This trimmed checkbook id in ACTIVITY is what the two-argument existsActivity
            ' compares against.
            newActivity.ACTIVITY = nCheckbookID.Trim

            TWO_Activity_MSTRs.InsertOnSubmit(newActivity)
            ' SubmitChanges writes the insert at once, so the row is in the database before True
            ' is returned; on failure the exception is thrown and True is never returned.
            SubmitChanges()
            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'END TWO_Activity_MSTR@TWO05

    'BEGIN TWO_Crystal_Documents_MSTR_Scan@TWO05

    Public Function existsBankReportsMaster(ByVal nControlID As String) As Boolean
        Try
            ' Matches report types 5 through 12 inclusive, with dictionary id 7096 and the trimmed
            ' control id; Take(1) lets the query stop at the first match.
            If (From r In TWO_Crystal_Documents_MSTRs
            Where (r.Crystal_Report_Type >= 5 And r.Crystal_Report_Type <= 12) _
            And r.EmailCardID = nControlID.Trim _
            And r.EmailDictionaryID = 7096
            Select r.RPRTNAME).Take(1).Count > 0 Then
                Return True
            Else
                Return False

            End If

        Catch ex As Exception
            Throw ex

        End Try

    End Function
    ''' <summary>
    ''' Same filter as existsBankReportsMaster, keyed by the trimmed report name instead of the
    ''' control id.
    ''' </summary>
    Public Function existsBankReportsMasterReport(ByVal nReportName As String) As Boolean
        Try
            If (From r In TWO_Crystal_Documents_MSTRs
            Where (r.Crystal_Report_Type >= 5 And r.Crystal_Report_Type <= 12) _
            And r.EmailDictionaryID = 7096 And r.RPRTNAME = nReportName.Trim
            Select r.RPRTNAME).Take(1).Count > 0 Then
                Return True
            Else
                Return False

            End If

        Catch ex As Exception
            Throw ex

        End Try

    End Function

    Public Function getBankReportsMaster(ByVal nControlID As String) As IEnumerable(Of TWO_Crystal_Documents_MSTRs)
        Try
            ' No match raises ApplicationException instead of returning an empty sequence; the
            ' returned query is a separate database query that runs only when the caller
            ' enumerates it.
            If Not existsBankReportsMaster(nControlID) Then Throw New ApplicationException("This would result in an empty data set")

            Return (From r In TWO_Crystal_Documents_MSTRs
            Where (r.Crystal_Report_Type >= 5 And r.Crystal_Report_Type <= 12) _
            And r.EmailCardID = nControlID.Trim _
            And r.EmailDictionaryID = 7096
            Select r).OrderBy(Function(r) r.RPRTNAME)

        Catch ex As Exception
            Throw ex

        End Try

    End Function

    Public Function getBankReportsMasterReport(ByVal nReportName As String) As IEnumerable(Of TWO_Crystal_Documents_MSTRs)
        Try
            ' Same guard, keyed by report name; all rows returned share that name.
            If Not existsBankReportsMasterReport(nReportName) Then Throw New ApplicationException("This would result in an empty data set")

            Return (From r In TWO_Crystal_Documents_MSTRs
            Where (r.Crystal_Report_Type >= 5 And r.Crystal_Report_Type <= 12) _
            And r.EmailDictionaryID = 7096 _
            And r.RPRTNAME = nReportName.Trim
            Select r).OrderBy(Function(r) r.RPRTNAME)

        Catch ex As Exception
            Throw ex

        End Try

    End Function

    'END TWO_Crystal_Documents_MSTR_Scan@TWO05

    'END Activity@TWO05
#End Region

End Class

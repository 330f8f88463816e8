' Provides existence checks and a filtered read over the TWO_BankTrxRec_WORKs table of this LINQ
' to SQL data context. Each existsBankTrxRecords overload matches on the trimmed checkbook ID plus
' other key columns, and returns whether at least one row matches. getBankTrxRecords runs the
' checkbook-only check first, then returns a query for that checkbook's rows. It raises a
' DataException instead of returning an empty sequence.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports EvtaNex.Logging


Partial Public Class CompanyDataDataContext
    Inherits DataContext

    'Notes-  MUST be Decimal for some reason.



    Public Function existsBankTrxRecords(ByVal nCheckbookID As String) As Boolean

        ' Take(1) stops the database count at the first match, so count is 0 or 1. Only the
        ' argument is trimmed; the column is compared as stored. A Nothing checkbook ID fails on
        ' Trim and the exception is rethrown.
        Try

            Dim count = (From t In TWO_BankTrxRec_WORKs Where t.CHEKBKID = nCheckbookID.Trim Select t.CMRECNUM).Take(1).Count


            If count > 0 Then        'just the need to be existent.
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' A two-argument call with a Decimal binds here, not to the CMRECNUM overload below. VB
    ''' prefers the candidate that needs no optional parameter filled in.
    ''' </summary>
    Public Function existsBankTrxRecords(ByVal nCheckbookID As String, ByVal nReconum As Decimal) As Boolean
        Try

            Dim count = (From t In TWO_BankTrxRec_WORKs Where t.CHEKBKID = nCheckbookID.Trim And t.RECONUM = nReconum Select t.CMRECNUM).Take(1).Count


            If count > 0 Then        'just the need to be existent.
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' The bogus parameter only separates this signature from the RECONUM overload above. Callers
    ''' must pass it explicitly, as in (id, 12D, True), to reach this CMRECNUM search.
    ''' </summary>
    Public Function existsBankTrxRecords(ByVal nCheckbookID As String, ByVal cmRecnumber As Decimal, Optional bogus As Boolean = True) As Boolean
        Try

            Dim count = (From t In TWO_BankTrxRec_WORKs Where t.CHEKBKID = nCheckbookID.Trim And t.CMRECNUM = cmRecnumber Select t.CMRECNUM).Take(1).Count


            If count > 0 Then        'just the need to be existent.
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' With error set to True, any call that binds here fails to compile. An Integer second
    ''' argument such as (id, 5) therefore breaks the build unless it is passed as Decimal (5D).
    ''' </summary>
    <Obsolete("Never search by Seqnumbr again.  Use the CmRecnum instead", True)>
    Public Function existsBankTrxRecords(ByVal nCheckbookID As String, ByVal nSequenceNum As Integer) As Boolean
        Try

            Dim count = (From t In TWO_BankTrxRec_WORKs Where t.CHEKBKID = nCheckbookID.Trim And t.SEQNUMBR = nSequenceNum Select t.SEQNUMBR).Take(1).Count


            If count > 0 Then        'just the need to be existent.
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' A three-argument call (id, Integer, Decimal) prefers this overload because it needs no
    ''' optional parameter, so it is a compile error.
    ''' </summary>
    <Obsolete("Never search by Seqnumbr again.  Use the CmRecnum instead", True)>
    Public Function existsBankTrxRecords(ByVal nCheckbookID As String, ByVal nSequenceNum As Integer, ByVal nReconum As Decimal) As Boolean
        Try

            Dim count = (From t In TWO_BankTrxRec_WORKs Where t.CHEKBKID = nCheckbookID.Trim And t.SEQNUMBR = nSequenceNum And t.RECONUM = nReconum Select t.SEQNUMBR).Take(1).Count


            If count > 0 Then        'just the need to be existent.
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reach this CMRECNUM and RECONUM search only by passing bogus, as in (id, 7, 3D, True).
    ''' </summary>
    Public Function existsBankTrxRecords(ByVal nCheckbookID As String, ByVal nCMRecordNumber As Integer, ByVal nReconum As Decimal, Optional bogus As Boolean = True) As Boolean
        Try

            Dim count = (From t In TWO_BankTrxRec_WORKs Where t.CHEKBKID = nCheckbookID.Trim And t.CMRECNUM = nCMRecordNumber And t.RECONUM = nReconum Select t.SEQNUMBR).Take(1).Count


            If count > 0 Then        'just the need to be existent.
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Differs from the optional-Boolean overload by the type of its third parameter, so passing a
    ''' CMTrxType value selects this one.
    ''' </summary>
    Public Function existsBankTrxRecords(ByVal nCheckbookID As String, ByVal nReconum As Decimal, ByVal nTrxType As CMTrxType) As Boolean
        Try

            Dim count = (From r In TWO_BankTrxRec_WORKs Where r.CHEKBKID = nCheckbookID.Trim And r.RECONUM = nReconum And r.TRXTYPE = nTrxType Select r.SEQNUMBR).Take(1).Count


            If count > 0 Then        'just the need to be existent.
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function getBankTrxRecords(ByVal nCheckbookID As String) As System.Collections.Generic.IEnumerable(Of TWO_BankTrxRec_WORK)
        Logger.WriteLine(String.Format("Starting 1 - {0} Class {1}", System.Reflection.MethodInfo.GetCurrentMethod.Name, System.Reflection.MethodInfo.GetCurrentMethod.DeclaringType))

        Try

            If existsBankTrxRecords(nCheckbookID.Trim) Then

                ' The query is deferred. It runs when the caller enumerates it, after the Finally
                ' block has logged the end. It runs as a separate query from the existence check.
                Return (From r In TWO_BankTrxRec_WORKs Where r.CHEKBKID = nCheckbookID.Trim Select r)

            Else
                ' An empty result is reported as an exception, so callers must catch DataException
                ' rather than test for an empty sequence.
                Throw New DataException("Recordset would result in empty recordset")
            End If
        Catch dx As DataException

            Logger.WriteLineException(dx, "getBankTrxRecords")

            Throw dx
        Catch ex As Exception
            Logger.WriteLineException(ex, "getBankTrxRecords")
            Throw ex
        Finally
            Logger.WriteLine(String.Format("Ending 1 - {0} Class {1}", System.Reflection.MethodInfo.GetCurrentMethod.Name, System.Reflection.MethodInfo.GetCurrentMethod.DeclaringType))
        End Try

    End Function

End Class

' A partial LINQ to SQL data context class that adds lookups over import header, virtual table and
' account tables. An import ID and record type select a header row whose DTAPTHNM alias then
' drives the virtual table field queries. Account numbers and integer account indexes are
' converted both ways through GL00105s. Each lookup first runs a separate existence query and
' throws when it fails, and some methods turn an ApplicationException into an empty collection
' instead.
Option Strict Off
Option Explicit On

Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Returns the header's DTAPTHNM alias for the pair and throws ApplicationException when
    ''' existsImportID rejects it; Import_ID is compared untrimmed here, unlike in
    ''' getImportIDVirtualFieldsDic.
    ''' </summary>
    Public Function getImportIDVirtualTable(nImportID As String, nRecordType As Integer) As String
        Try
            If (existsImportID(nImportID, nRecordType)) Then

                Return (From t In Me.TWO_Import_HDRs
                        Where t.Import_ID = nImportID And t.RCRDTYPE = nRecordType
                        Select t.DTAPTHNM).SingleOrDefault
            Else
                Throw New ApplicationException("Import ID could not be found in Import Master Setup")
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Chains the alias into getVirtualTableFieldList, so a rejected import ID throws, a missing
    ''' virtual table gives an empty list and other failures in that lookup give Nothing.
    ''' </summary>
    Public Function getImportIDVirtualFields(nImportID As String, nRecordType As Integer) As List(Of String)
        Try
            Return getVirtualTableFieldList(getImportIDVirtualTable(nImportID, nRecordType))
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Maps each trimmed field name to its SEQNUMBR. For example, rows "AMT " with 2 and "DATE"
    ''' with 1 give {"AMT":2, "DATE":1}. A missing import ID and a missing virtual table both come
    ''' back as the same empty dictionary.
    ''' </summary>
    Public Function getImportIDVirtualFieldsDic(nImportID As String, nRecordType As Integer) As Dictionary(Of String, Integer)
        Try
            If (existsImportID(nImportID, nRecordType)) Then

                Dim importHDR = (From h In Me.TWO_Import_HDRs
                           Where h.Import_ID = nImportID.Trim And
                           h.RCRDTYPE = nRecordType
                           Select h).SingleOrDefault


                ' The alias is trimmed for both the existence check and the filter, so padding
                ' stored in the header does not block the match.
                If (Me.existsVirtualTable(importHDR.DTAPTHNM.Trim)) Then

                    Return (From v In Me.TWO_Virtual_Tables_Fields
                            Where v.ALIASNAME = importHDR.DTAPTHNM.Trim
                            Select New With {Key .FIELDNAME = v.FIELDNAM.Trim, Key .SEQNUMBR = v.SEQNUMBR}).ToDictionary(Function(k) k.FIELDNAME, Function(k) k.SEQNUMBR)
                Else
                    Throw New ApplicationException("No Virutal table fields found")
                End If

            Else
                Throw New ApplicationException("No Import Id found")
            End If

        Catch ex As ApplicationException
            Return New Dictionary(Of String, Integer)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''++
    ''+ This function prepares a record set from 
    ''+ TWO_Virtual_Tables_Fields table.
    ''+ When table does not exist in the MSTR 
    ''+ an empty list is returned; when the routine fails,
    ''+ Nothing is returned. 
    Public Function getVirtualTableFieldList(nTableName As String) As List(Of String)
        Try

            ' Existence is checked in the master table but rows come from the fields table, so a
            ' master entry without field rows also yields an empty list.
            If (Me.existsVirtualTable(nTableName)) Then

                ' Rows are ordered by SEQNUMBR, and names are returned untrimmed, unlike the
                ' dictionary version.
                Return (From t In Me.TWO_Virtual_Tables_Fields
                            Where t.ALIASNAME = nTableName.Trim
                            Order By t.SEQNUMBR
                            Select t.FIELDNAM).ToList


            Else
                Throw New ApplicationException("No virtual table exists for this tablename " & nTableName.Trim)
            End If
        Catch ex As ApplicationException
            Return New List(Of String)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''++
    ''+ Returns TRUE if the fields table exists
    ''+ TWO_Virtual_Tables_Fields table.
    ''+ i.e. - HAS FIELDS
    ''+ When table does not exist in the MSTR or has no fields 
    ''+ FALSE is returned.
    Public Function existsVirtualTableFields(nTableName As String) As Boolean

        ' Distinct over the single filtered alias makes the count 0 or 1, so the result is True
        ' exactly when at least one field row carries the trimmed alias.
        If (From t In Me.TWO_Virtual_Tables_Fields
                    Where t.ALIASNAME = nTableName.Trim
                    Select t.ALIASNAME).Distinct.Count <> 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''++
    ''+ Returns TRUE if the table exists in the 
    ''+ TWO_Virtual_Tables_MSTR table.
    ''+ and FALSE if not.
    Public Function existsVirtualTable(nTableName As String) As Boolean

        ' SingleOrDefault gives Nothing when no master row matches, and the fallback keeps Count,
        ' which counts characters of the alias, from running on Nothing. More than one matching
        ' row makes SingleOrDefault throw, and nothing here catches that.
        If If((From v In Me.TWO_Virtual_Tables_MSTRs
                         Where v.ALIASNAME = nTableName.Trim
                         Select v.ALIASNAME).SingleOrDefault, String.Empty).Count <> 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    '+++
    '+ Returns TRUE is the account number has been mapped to an index
    '+ else it returns FALSE.
    '+
    '=== 072211
    Public Function existsGLIndexRecord(nAccountNumberStr As String) As Boolean
        Try
            ' Take(1) lets the database stop at the first matching row instead of counting them
            ' all.
            If (From a In Me.GL00105s
                    Where a.ACTNUMST = nAccountNumberStr.Trim
                    Select a.ACTNUMST).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function getGLIndexRecord(nAccountNubmerStr As String) As IEnumerable(Of GL00105)
        Try

            ' The existence check is a separate query, so an unknown number throws instead of
            ' returning an empty sequence.
            If Not (existsGLIndexRecord(nAccountNubmerStr.Trim)) Then
                Throw New Exception("This would result in an empty data set")
            End If

            ' The returned query is deferred and runs against the table each time the caller
            ' enumerates it.
            Return (From a In Me.GL00105s
                   Where a.ACTNUMST = nAccountNubmerStr.Trim
                   Select a)


        Catch ex As Exception
            Throw ex
        End Try
    End Function

    '+++
    '+ Returns INT for the nAccountIndex
    '+
    '=== 072211
    Public Function getAccountNumberIndex(nAccountNumberStr As String) As Integer
        Try
            ' The guard means an unknown number throws instead of SingleOrDefault returning 0.
            ' Duplicate rows for one number make SingleOrDefault throw.
            If Not (existsGLIndexRecord(nAccountNumberStr.Trim)) Then
                Throw New Exception("This would result in an empty data set")

            End If
            Return (From a In Me.GL00105s
                    Where a.ACTNUMST = nAccountNumberStr.Trim
                    Select a.ACTINDX).SingleOrDefault

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    '+++
    '+ Returns TRUE if the AccountIndex is found in GL00105 file,
    '+ false otherwise
    Public Function existsAccountIndex(nAccountIndex As Integer) As Boolean
        Try

            ' Same existence pattern as existsGLIndexRecord, keyed on the integer index instead.
            If (From g In Me.GL00105s
                    Where g.ACTINDX = nAccountIndex
                    Select g.ACTNUMST).Take(1).Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex

        End Try


    End Function
    '+++
    '+ Retursn a STRING with the dynamics Account Number found in GL00105 file
    Public Function getAccountNumber(nAccountIndex As Integer) As String
        Try
            If Not (Me.existsAccountIndex(nAccountIndex)) Then
                Throw New ApplicationException("This would result in an empty record set")
            End If
            ' The account number is trimmed in the query, so callers receive it without padding.
            Return (From g In Me.GL00105s
                            Where g.ACTINDX = nAccountIndex
                            Select g.ACTNUMST.Trim).SingleOrDefault

        Catch ex As Exception
            Throw ex

        End Try
    End Function

End Class

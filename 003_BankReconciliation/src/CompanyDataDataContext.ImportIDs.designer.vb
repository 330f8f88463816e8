Partial Public Class CompanyDataDataContext
    Inherits System.Data.Linq.DataContext

    Public Function getTemplateFieldMappings(ByVal nImportID As String, ByVal nRecordType As Integer, ByVal ReturnTechNames As Boolean) As Dictionary(Of String, Short)
        If ReturnTechNames = True Then
            Dim query = (From f In TWO_Import_MSTRs
                        Where f.Import_ID = nImportID.Trim And f.RCRDTYPE = nRecordType
                        Order By f.FieldName
                        Select New With {.Field_Physical_Name = f.Field_Physical_Name, .Field_Number = f.Field_Number})
            Return query.ToDictionary(Function(k) k.Field_Physical_Name, Function(k2) k2.Field_Number)
        End If
        Dim q = (From f In TWO_Import_MSTRs
                    Where f.Import_ID = nImportID.Trim And f.RCRDTYPE = nRecordType
                    Order By f.FieldName
                    Select New With {.FieldName = f.FieldName, .Field_Number = f.Field_Number})
        Return q.ToDictionary(Function(k) k.FieldName, Function(k2) k2.Field_Number)
    End Function

    Public Function getMappingFields(ByVal nImportID As String, ByVal nRecordType As Integer) As Dictionary(Of String, String)
        Dim ImportHDR As TWO_Import_HDR
        Try
            If existsImportID(nImportID, nRecordType) = True Then
                ImportHDR = (From h In TWO_Import_HDRs
                             Where h.Import_ID = nImportID.Trim And h.RCRDTYPE = nRecordType
                             Select h).SingleOrDefault

                Dim dDictionary As New Dictionary(Of String, String)

                If existsVirtualTable(ImportHDR.DTAPTHNM) = False Then Throw New ApplicationException("No Virtual Table found")

                Dim NM_Fields = (From m In TWO_Import_MSTRs
                                 Where m.Import_ID = nImportID.Trim And m.RCRDTYPE = nRecordType And m.Field_Number <> 0
                                 Select New With {.FieldName = m.FieldName, .Field_Number = m.Field_Number})
                Dim Virt_FieldNam As String = String.Empty
                For Each f In NM_Fields
                    Virt_FieldNam = (From v In TWO_Virtual_Tables_Fields Where v.SEQNUMBR = f.Field_Number And v.ALIASNAME = ImportHDR.DTAPTHNM Select v.FIELDNAM).SingleOrDefault
                    If Virt_FieldNam IsNot Nothing Then dDictionary.Add(f.FieldName.Trim, Virt_FieldNam.Trim)
                Next

                Return dDictionary
            Else
                Throw New ApplicationException("No Import ID found")
            End If
        Catch ex As ApplicationException
            Return New Dictionary(Of String, String)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function existsImportIDs(ByVal nRecordType As ddlImportTypes) As Boolean
        If (From i In TWO_Import_HDRs
            Where i.RCRDTYPE = nRecordType
            Select i.Import_ID).Take(1).Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function existsImportID(ByVal nImportID As String, ByVal nRecordType As Integer) As Boolean
        If (From i In TWO_Import_HDRs
            Where i.Import_ID = nImportID.Trim And i.RCRDTYPE = nRecordType
            Select i.Import_ID).Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Function getImportIDs(ByVal nRecordID As ddlImportTypes) As IEnumerable(Of TWO_Import_HDR)
        If existsImportIDs(nRecordID) = True Then
            Return From i In TWO_Import_HDRs
                        Where i.RCRDTYPE = nRecordID
                        Select i
        Else
            Return Nothing
        End If
    End Function

End Class

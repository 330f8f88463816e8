Imports Xunit

' Import templates, virtual tables and field mappings; window settings.
Public Class SetupTests

    ''' <summary>
    ''' BANK2 reaches its virtual table VT_BANK2 through DTAPTHNM, and each template field points at
    ''' a virtual field by Field_Number.
    ''' </summary>
    Public Sub New()
        Clear("TWO_Import_HDR", "TWO_Import_MSTR", "TWO_Virtual_Tables_MSTR", "TWO_Virtual_Tables_Fields", "TWO_Window_Settings_MSTR")
        Insert("TWO_Import_HDR", "Import_ID, RCRDTYPE, DTAPTHNM", {"BANK2", 22200, "VT_BANK2"})
        Insert("TWO_Virtual_Tables_MSTR", "ALIASNAME", {"VT_BANK2"})
        ' Field_Number 0: not mapped to the virtual table.
        Insert("TWO_Import_MSTR", "Import_ID, RCRDTYPE, FieldName, Field_Physical_Name, Field_Number",
               {"BANK2", 22200, "TRX Date", "TRXDATE", 4}, {"BANK2", 22200, "TRX Amount", "TRXAMNT", 7},
               {"BANK2", 22200, "Document Number", "DOCNUMBR", 9}, {"BANK2", 22200, "Description", "DSCRIPTN", 0})
        ' Virtual field sequences 4, 7 and 9 match the template's Field_Numbers. No virtual field
        ' has number 0.
        Insert("TWO_Virtual_Tables_Fields", "ALIASNAME, SEQNUMBR, FIELDNAM", {"VT_BANK2", 4, "Date"}, {"VT_BANK2", 7, "Amount"}, {"VT_BANK2", 9, "Reference"})
        Insert("TWO_Window_Settings_MSTR", "FORMNAME, WINNAME, FIELDNAM", {"TWO_BankRec", "Main", "ShowCleared"})
    End Sub

    <Fact>
    Public Sub ImportTemplate_MapsItsFieldsThroughItsVirtualTable()
        Using db = NewContext()
            Assert.Equal("VT_BANK2", db.getImportIDVirtualTable("BANK2", 22200).Trim)
            ' The names come back in the order Date, Amount, Reference, which is also the order of
            ' SEQNUMBR 4, 7 and 9.
            Assert.Equal({"Date", "Amount", "Reference"}, db.getImportIDVirtualFields("BANK2", 22200).Select(Function(f) f.Trim))
            ' The dictionary maps each virtual field name to its SEQNUMBR.
            Assert.Equal(7, db.getImportIDVirtualFieldsDic("BANK2", 22200)("Amount"))
            Dim mapping = db.getMappingFields("BANK2", 22200)
            ' The mapping joins template fields to virtual fields by number. Description, at
            ' number 0, has no virtual field, so only three entries remain.
            Assert.Equal(3, mapping.Count)
            Assert.Equal("Reference", mapping("Document Number"))
            ' With True the keys are physical names; with False they are display names. Unmapped
            ' Description still appears there with value 0.
            Assert.Equal(7S, db.getTemplateFieldMappings("BANK2", 22200, True).Single(Function(kv) kv.Key.Trim = "TRXAMNT").Value)
            Assert.Equal(0S, db.getTemplateFieldMappings("BANK2", 22200, False).Single(Function(kv) kv.Key.Trim = "Description").Value)
            ' The GP field list holds the display names in alphabetical order, and includes
            ' unmapped Description.
            Assert.Equal({"Description", "Document Number", "TRX Amount", "TRX Date"}, db.getGPFieldList("BANK2", 22200))
            Assert.Equal("TRXDATE", db.getTemplateGPFieldNames("BANK2", ddlImportTypes.tBankRecCMMapping)("TRX Date"))
            Assert.Equal("BANK2", db.getImportIDs(ddlImportTypes.tBankRecCMMapping).Single.Import_ID.Trim)
            Assert.True(db.existsVirtualTableFields("VT_BANK2"))
        End Using
    End Sub

    <Fact>
    Public Sub ImportTemplate_AnswersForAnUnknownImportOrTable()
        ' A mapped field number with no virtual table field is left out of the mapping.
        Insert("TWO_Import_MSTR", "Import_ID, RCRDTYPE, FieldName, Field_Physical_Name, Field_Number", {"BANK2", 22200, "Check Number", "CHEKNMBR", 12})
        Using db = NewContext()
            Assert.Throws(Of ApplicationException)(Sub() db.getImportIDVirtualTable("NONE", 22200))
            ' For an unknown import the table lookup raises ApplicationException, but the field
            ' dictionary comes back empty.
            Assert.Empty(db.getImportIDVirtualFieldsDic("NONE", 22200))
            ' A record type with no template rows gives an empty mapping.
            Assert.Empty(db.getMappingFields("BANK2", 1))
            ' Check Number, at 12, has no virtual field and is dropped. Document Number still maps
            ' to Reference.
            Assert.Equal("Reference", db.getMappingFields("BANK2", 22200)("Document Number"))
            Assert.Empty(db.getVirtualTableFieldList("VT_NONE"))
            Assert.False(db.existsVirtualTableFields("VT_NONE"))
            ' An import type with no templates gives Nothing rather than an empty list.
            Assert.Null(db.getImportIDs(CType(1, ddlImportTypes)))
        End Using
    End Sub

    <Fact>
    Public Sub WindowSetting_IsFoundByTrimmedFormWindowAndField()
        Using db = NewContext()
            ' Trailing spaces on the form and window names are ignored.
            Assert.True(db.existsWindowSetting("TWO_BankRec ", "Main", "ShowCleared"))
            Assert.Equal("Main", db.getWindowSetting("TWO_BankRec", "Main ", "ShowCleared", "anyone").Single.WINNAME.Trim)
            ' A field with no stored setting raises ApplicationException with this message.
            Assert.Equal("Option setting not found.", Assert.Throws(Of ApplicationException)(Sub() db.getWindowSetting("TWO_BankRec", "Main", "Other")).Message)
        End Using
    End Sub

End Class

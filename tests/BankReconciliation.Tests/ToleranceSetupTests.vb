Imports Xunit

' Tolerance setup for import ids, and the tolerance lookups.
Public Class ToleranceSetupTests

    ''' <summary>
    ''' The column lists are shared by tests that seed masters and fields directly. Each value array
    ''' must follow the same order.
    ''' </summary>
    Private Const MasterColumns As String = "TRXTYPESTRING, INT_BankDaysTolerance, DLR_BankAmountTolerance, Bank_String_Match, Bank_Matching_Rank, Bank_Matching_Rank_Date, Bank_Matching_Rank_Numer"
    Private Const FieldColumns As String = "Import_ID, TRXTYPESTRING, RCRDTYPE, SEQNUMBR, Bank_GP_Field_Name, Bank_Bank_Field_Number, TXTFIELD"

    ''' <summary>
    ''' HALF maps only TRX Date, at field 1. The rollback test relies on that to make field creation
    ''' fail partway.
    ''' </summary>
    Public Sub New()
        Clear("TWO_Tolerances_MSTR", "TWO_Tolerance_Fields", "TWO_BankRec_Trx_Types", "TWO_Import_HDR", "TWO_Import_MSTR", "TWO_Virtual_Tables_MSTR", "TWO_Virtual_Tables_Fields")
        Insert("TWO_BankRec_Trx_Types", "DSCRIPTN, CMTrxType, TRXTYPESTRING", {"Deposit", 1, "DEP"}, {"Check", 3, "CHK"})
        ' BANK2 maps all three tolerance fields to its virtual table; HALF maps only TRX Date.
        Insert("TWO_Import_HDR", "Import_ID, RCRDTYPE, DTAPTHNM", {"BANK2", 22200, "VT_BANK2"}, {"HALF", 22200, "VT_HALF"})
        Insert("TWO_Virtual_Tables_MSTR", "ALIASNAME", {"VT_BANK2"}, {"VT_HALF"})
        Insert("TWO_Import_MSTR", "Import_ID, RCRDTYPE, FieldName, Field_Physical_Name, Field_Number",
               {"BANK2", 22200, "TRX Date", "TRXDATE", 4}, {"BANK2", 22200, "TRX Amount", "TRXAMNT", 7},
               {"BANK2", 22200, "Document Number", "DOCNUMBR", 9}, {"HALF", 22200, "TRX Date", "TRXDATE", 1})
        Insert("TWO_Virtual_Tables_Fields", "ALIASNAME, SEQNUMBR, FIELDNAM",
               {"VT_BANK2", 4, "Date"}, {"VT_BANK2", 7, "Amount"}, {"VT_BANK2", 9, "Reference"}, {"VT_HALF", 1, "Date"})
    End Sub

    ''' <summary>
    ''' The seq argument is the SEQNUMBR of the field row. The query returns that row's bank field
    ''' number.
    ''' </summary>
    Private Shared Function FieldNumber(ByVal importId As String, ByVal trxType As String, ByVal seq As Integer) As Integer
        Return CInt(Exec("SELECT Bank_Bank_Field_Number FROM dbo.TWO_Tolerance_Fields WHERE Import_ID = @p0 AND TRXTYPESTRING = @p1 AND SEQNUMBR = @p2", importId, trxType, seq))
    End Function

    <Fact>
    Public Sub InitToleranceSetup_CreatesMastersAndTheFieldsOfEveryImportID()
        Using db = NewContext(), conn = NewConnection()
            ' The call returns 0. Each seeded trx type, DEP and CHK, gets one master with
            ' Bank_String_Match 1, Bank_Matching_Rank 3 and a days tolerance of 0.
            Assert.Equal(0, db.initToleranceSetup("GENERIC", New List(Of String) From {"GENERIC", "BANK2"}, conn))
        End Using

        Assert.Equal(2, Count("SELECT COUNT(*) FROM dbo.TWO_Tolerances_MSTR WHERE Bank_String_Match = @p0 AND Bank_Matching_Rank = @p1 AND INT_BankDaysTolerance = @p2", 1, 3, 0))
        ' 12 rows = 2 import ids × 2 trx types × 3 sequences, all with RCRDTYPE 0.
        Assert.Equal(12, Count("SELECT COUNT(*) FROM dbo.TWO_Tolerance_Fields WHERE RCRDTYPE = @p0", 0))
        ' GENERIC numbers its fields by list position; BANK2 takes them from its mapped virtual fields.
        Assert.Equal({1, 2, 3}, {16384, 32768, 49152}.Select(Function(s) FieldNumber("GENERIC", "CHK", s)))
        ' BANK2's numbers are the Field_Numbers of TRX Date, TRX Amount and Document Number: 4, 7
        ' and 9.
        Assert.Equal({4, 7, 9}, {16384, 32768, 49152}.Select(Function(s) FieldNumber("BANK2", "DEP", s)))
        ' Sequence 32768 holds TRX Amount, so 16384, 32768 and 49152 carry Date, Amount and
        ' Document Number in that order.
        Assert.Equal("TRX Amount", CStr(Exec("SELECT Bank_GP_Field_Name FROM dbo.TWO_Tolerance_Fields WHERE Import_ID = @p0 AND TRXTYPESTRING = @p1 AND SEQNUMBR = @p2", "BANK2", "DEP", 32768)).Trim)
    End Sub

    <Fact>
    Public Sub InitToleranceSetup_LeavesExistingMastersAndFields()
        ' DEP already has a master with days tolerance 5 and one field at 16384.
        Insert("TWO_Tolerances_MSTR", MasterColumns, {"DEP", 5, 2.5D, 0, 1, 1, 1})
        Insert("TWO_Tolerance_Fields", FieldColumns, {"GENERIC", "DEP", 0, 16384, "TRX Date", 1, ""})

        Using db = NewContext(), conn = NewConnection()
            db.initToleranceSetup("GENERIC", New List(Of String) From {"GENERIC"}, conn)
        End Using

        ' The existing master keeps its tolerance of 5 and is not reset to the default.
        Assert.Equal(5, Count("SELECT INT_BankDaysTolerance FROM dbo.TWO_Tolerances_MSTR WHERE TRXTYPESTRING = @p0", "DEP"))
        ' DEP keeps just its one field, while CHK, which had none, gets all three.
        Assert.Equal(1, Count("SELECT COUNT(*) FROM dbo.TWO_Tolerance_Fields WHERE TRXTYPESTRING = @p0", "DEP"))
        Assert.Equal(3, Count("SELECT COUNT(*) FROM dbo.TWO_Tolerance_Fields WHERE TRXTYPESTRING = @p0", "CHK"))
    End Sub

    <Fact>
    Public Sub CreateToleranceMasterFields_AddsOnlyTheMissingSequences()
        ' DEP already has its field at sequence 32768.
        Insert("TWO_Tolerance_Fields", FieldColumns, {"GENERIC", "DEP", 0, 32768, "TRX Amount", 2, ""})
        Using db = NewContext()
            ' Only sequences 16384 and 49152 are added, bringing DEP to three fields.
            db.createToleranceMasterFields("GENERIC", "DEP", 0)
        End Using
        Assert.Equal(3, Count("SELECT COUNT(*) FROM dbo.TWO_Tolerance_Fields WHERE Import_ID = @p0 AND TRXTYPESTRING = @p1", "GENERIC", "DEP"))
        ' GENERIC field numbers stay the list positions when one is skipped.
        Assert.Equal({1, 2, 3}, {16384, 32768, 49152}.Select(Function(s) FieldNumber("GENERIC", "DEP", s)))
    End Sub

    <Fact>
    Public Sub InitToleranceSetup_RollsBackMasterAndFieldsWhenAFieldFails()
        ' The master and the first field are written inside the same transaction as the failing
        ' second field, so the failure undoes all of them.
        Using db = NewContext(), conn = NewConnection()
            ' HALF maps TRX Date but not TRX Amount: the first field is written, the second fails.
            Assert.ThrowsAny(Of Exception)(Sub() db.initToleranceSetup("HALF", New List(Of String) From {"HALF"}, conn))
        End Using
        ' Both tables are empty afterwards, so the master and TRX Date field written before the
        ' failure are gone too.
        Assert.Equal(0, Count("SELECT COUNT(*) FROM dbo.TWO_Tolerances_MSTR"))
        Assert.Equal(0, Count("SELECT COUNT(*) FROM dbo.TWO_Tolerance_Fields"))
    End Sub

    <Fact>
    Public Sub CreateToleranceMasterField_RejectsAZeroFieldNumberOrSequence()
        Using db = NewContext()
            ' Each invalid argument is reported with ArgumentException carrying its parameter
            ' name: a zero bank field number, a zero sequence, or an empty trx type.
            Assert.Equal("nBankFieldNumber", Assert.Throws(Of ArgumentException)(Sub() db.createToleranceMasterField("GENERIC", "DEP", 0, 16384, "TRX Date", 0)).ParamName)
            Assert.Equal("nSequence", Assert.Throws(Of ArgumentException)(Sub() db.createToleranceMasterField("GENERIC", "DEP", 0, 0, "TRX Date", 1)).ParamName)
            Assert.Equal("nTrxType", Assert.Throws(Of ArgumentException)(Sub() db.createToleranceMasterField("GENERIC", "", 0, 16384, "TRX Date", 1)).ParamName)
        End Using
        ' None of the rejected calls wrote a row.
        Assert.Equal(0, Count("SELECT COUNT(*) FROM dbo.TWO_Tolerance_Fields"))
    End Sub

    <Fact>
    Public Sub ToleranceLookups_FilterBySequenceOrByBankField()
        ' DEP's master has a days tolerance of 2, which is what the first lookup reads back.
        Insert("TWO_Tolerances_MSTR", MasterColumns, {"DEP", 2, 0D, 1, 3, 3, 3})
        Insert("TWO_Tolerance_Fields", FieldColumns, {"GENERIC", "DEP", 0, 16384, "TRX Date", 1, ""}, {"GENERIC", "DEP", 0, 32768, "TRX Amount", 2, ""})
        ' Lookups using a literal 0 and lookups using MasterRecord both reach the RCRDTYPE 0 rows
        ' seeded here.
        Dim master = BankToleranceRecordTypes.MasterRecord
        Using db = NewContext()
            Assert.Equal(2S, db.getToleranceSetupRecord("DEP").Single.INT_BankDaysTolerance)
            Assert.Equal("TRX Amount", db.getToleranceSetupRecordField("GENERIC", "DEP", 0, 32768).Bank_GP_Field_Name.Trim)
            ' Bank field number 1 together with GP name "TRX Date" finds the row at sequence
            ' 16384.
            Assert.Equal(16384, db.getToleranceSetupRecordField("GENERIC", "DEP", master, 1, "TRX Date").SEQNUMBR)
            Assert.Equal(2, db.getToleranceSetupRecordFields("GENERIC", "DEP", master).Count)
            ' An Integer argument is a sequence number; a Short one is a bank field number.
            Assert.True(db.existsToleranceMasterField("GENERIC", "DEP", master, CShort(2)))
            ' As an Integer, 2 is a sequence number, and no row has sequence 2. 32768 is a
            ' sequence that exists.
            Assert.False(db.existsToleranceMasterField("GENERIC", "DEP", master, 2))
            Assert.True(db.existsToleranceMasterField("GENERIC", "DEP", master, 32768))
            ' A field follows 16384 (at 32768), but none comes before it.
            Assert.True(db.existsToleranceMasterFieldsNext("GENERIC", "DEP", master, 16384))
            Assert.False(db.existsToleranceMasterFieldsPrev("GENERIC", "DEP", master, 16384))
            ' These lookups return Nothing when nothing matches, rather than throwing.
            Assert.Null(db.getToleranceSetupRecord("WDL"))
            Assert.Null(db.getToleranceSetupRecordFields("GENERIC", "WDL", master))
            Assert.Null(db.getToleranceSetupRecordField("GENERIC", "DEP", master, 9, "TRX Date"))
        End Using
    End Sub

End Class

Imports Xunit

' Bank transaction types, bank import work records and import history.
Public Class BankImportTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so these three tables are emptied and reseeded
    ''' before every test and no test sees another's writes.
    ''' </summary>
    Public Sub New()
        Clear("TWO_BankRec_Trx_Types", "TWO_BankTrxImports_WORK", "TWO_BankTrxImports_HIST")
        Insert("TWO_BankRec_Trx_Types", "DSCRIPTN, CMTrxType, TRXTYPESTRING", {"Deposit", 1, "DEP"}, {"Check", 3, "CHK"})
        ' FIRST has work rows at sequences 1 and 2, and only the second carries LinkID 5. SECOND
        ' has a single BANK2 row with LinkID 0. The next-sequence and link lookups below depend on
        ' these values.
        Insert("TWO_BankTrxImports_WORK", "CHEKBKID, SEQNUMBR, Import_ID, LinkID", {"FIRST", 1, "GENERIC", 0}, {"FIRST", 2, "GENERIC", 5}, {"SECOND", 1, "BANK2", 0})
        Insert("TWO_BankTrxImports_HIST", "CHEKBKID, SEQNUMBR, Import_ID", {"FIRST", 1, "GENERIC"}, {"FIRST", 2, "GENERIC"}, {"SECOND", 1, "BANK2"})
    End Sub

    <Fact>
    Public Sub GetBankTrxType_FindsATypeByCodeOrByCMTrxType()
        Using db = NewContext()
            ' The code "DEP  " has trailing spaces and still matches, so the lookup compares
            ' trimmed codes. The call with no argument returns both seeded types.
            Assert.Equal(1S, db.getBankTrxType("DEP  ").Single.CMTrxType)
            Assert.Equal("CHK", db.getBankTrxType(3).Single.TRXTYPESTRING.Trim)
            Assert.Equal(2, db.getBankTrxType().Count)
            ' A code or CMTrxType that matches nothing raises DataException instead of returning
            ' Nothing.
            Assert.Throws(Of DataException)(Sub() db.getBankTrxType("WDL"))
            Assert.Throws(Of DataException)(Sub() db.getBankTrxType(7))
        End Using
    End Sub

    <Fact>
    Public Sub BankImportsWork_ListsACheckbookAndNumbersItsNextRecord()
        Using db = NewContext()
            Assert.Equal({1, 2}, db.getBankTrxImportsWork("FIRST ").Select(Function(w) w.SEQNUMBR).OrderBy(Function(s) s))
            ' The next sequence is the highest existing sequence plus one, so FIRST gets 2 + 1 =
            ' 3. A checkbook with no work rows starts at 1.
            Assert.Equal(3, db.getNextBankImportsRecSeqnumber("FIRST"))
            Assert.Equal(1, db.getNextBankImportsRecSeqnumber("THIRD"))
            Assert.Equal(5, db.getBankTrxImportsWorkByLinkID("FIRST", 5).Single.LinkID)
            Assert.True(db.existsBankTrxImportsWorkByImportID("BANK2", 1))
        End Using
    End Sub

    <Fact>
    Public Sub BankImportsWork_AnswersWhenNothingMatches()
        Using db = NewContext()
            ' Assert.Throws checks the exact type, so a checkbook with no rows must raise plain
            ' Exception. The checkbook-and-sequence overload returns Nothing instead.
            Assert.Throws(Of Exception)(Sub() db.getBankTrxImportsWork("THIRD"))
            Assert.Null(db.getBankTrxImportsWork("SECOND", 2))
            ' SECOND's only row has LinkID 0, so asking for LinkID 5 finds nothing and raises
            ' ApplicationException.
            Assert.Throws(Of ApplicationException)(Sub() db.getBankTrxImportsWorkByLinkID("SECOND", 5))
            Assert.False(db.existsBankTrxImportsWorkByImportID("GENERIC", 3))
        End Using
    End Sub

    <Fact>
    Public Sub ImportHistory_FindsImportsByIdCheckbookAndSequence()
        Using db = NewContext()
            ' Both GENERIC history rows belong to FIRST. BANK2 has one row, under SECOND.
            Assert.Equal(2, db.getBankTrxImportHistByImportID("GENERIC", "FIRST").Count)
            Assert.Equal("SECOND", db.getBankTrxImportHistByImportID("BANK2").Single.CHEKBKID.Trim)
            Assert.Equal("FIRST", db.getBankTrxImportHistByImportID("GENERIC", 2).Single.CHEKBKID.Trim)
            Assert.Equal(2, db.getBankTrxImportsHist("FIRST").Count)
            Assert.Equal(1, db.getBankTrxImportsHist("SECOND", 1).Single.SEQNUMBR)
            ' When the by-import-id history lookups find no row they raise ApplicationException.
            ' The checkbook-and-sequence history lookup returns Nothing instead.
            Assert.Throws(Of ApplicationException)(Sub() db.getBankTrxImportHistByImportID("GENERIC", "SECOND"))
            Assert.Throws(Of ApplicationException)(Sub() db.getBankTrxImportHistByImportID("BANK2", 2))
            Assert.Null(db.getBankTrxImportsHist("SECOND", 2))
            ' An empty checkbook id is rejected with ArgumentException.
            Assert.Throws(Of ArgumentException)(Sub() db.existsBankTrxImportsHist(""))
        End Using
    End Sub

End Class

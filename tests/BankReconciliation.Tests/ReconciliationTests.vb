Imports Xunit

' Reconciliation work records, reconciliation history and matching link records.
Public Class ReconciliationTests

    Public Sub New()
        ' CM20200 is cleared and reseeded here because the cutoff test judges work rows by
        ' CM20200's reconciled and voided flags.
        Clear("TWO_BankTrxRec_WORK", "TWO_BankTrxRec_HIST", "TWO_BankTrxMatching_TEMP", "CM20200")
        ' TRXTYPE 101 and up: bank rows.
        Insert("TWO_BankTrxRec_WORK", "CHEKBKID, RECONUM, CMRECNUM, SEQNUMBR, TRXTYPE, TRXDATE, LinkID",
               {"FIRST", 1, 101, 16384, 1, #1/10/2024#, 1}, {"FIRST", 1, 102, 32768, 3, #1/12/2024#, 0},
               {"FIRST", 1, 103, 49152, 3, #2/5/2024#, 0}, {"FIRST", 1, 104, 65536, 1, #1/20/2024#, 0},
               {"FIRST", 1, 900, 16385, 101, #1/11/2024#, 1}, {"SECOND", 2, 201, 16384, 1, #1/5/2024#, 0})
        ' 101 is reconciled in GP, 102 voided, 103 and 104 open.
        Insert("CM20200", "CMRECNUM, CHEKBKID, RECONUM, Recond, VOIDED, ClrdAmt, paidtorcvdfrom",
               {101, "FIRST", 1, 1, 0, 0D, ""}, {102, "FIRST", 1, 0, 1, 0D, ""}, {103, "FIRST", 1, 0, 0, 0D, ""}, {104, "FIRST", 1, 0, 0, 0D, ""})
        ' Recon 1 has two history versions, "000001" and "000002", both for CM record 101 at
        ' sequence 16384.
        Insert("TWO_BankTrxRec_HIST", "CHEKBKID, RECONUM, VersionNumber, CMRECNUM, SEQNUMBR", {"FIRST", 1, "000001", 101, 16384}, {"FIRST", 1, "000002", 101, 16384})
        ' LinkIDs 1 and 2 belong to recon 1 and LinkID 7 to recon 2. Each row pairs a GP record
        ' number with a bank sequence number, for example 101 with 900.
        Insert("TWO_BankTrxMatching_TEMP", "LinkID, RECONUM, GPSequenceNumber, BankSequenceNumber", {1, 1, 101, 900}, {2, 1, 102, 901}, {7, 2, 201, 950})
    End Sub

    <Fact>
    Public Sub RecsThatShouldNotBeInBankRec_AreReconciledVoidedOrPastTheCutoff()
        Using db = NewContext()
            ' 101 is reconciled, 102 is voided, and 103 is dated 2/5, after the 1/31 cutoff. 104
            ' is open and dated 1/20, so it stays. Bank row 900 is not among the results, and
            ' SECOND is outside this checkbook.
            Dim recs = db.getBankTrxRecsThatShouldNotBeInBankRec("FIRST", 1D, New Reconciliation With {.CutoffDateGP = #1/31/2024#})
            Assert.Equal({101D, 102D, 103D}, recs.OrderBy(Function(n) n))
        End Using
    End Sub

    <Fact>
    Public Sub BankTrxRecords_FilterByReconCMRecordTypeAndLink()
        Using db = NewContext()
            ' All five FIRST recon 1 rows are returned, including bank row 900.
            Assert.Equal(5, db.getBankTrxRecords("FIRST", 1D).Count)
            ' With the Boolean set, the Decimal is a CM record number, not a recon number, so 102D
            ' finds the row at sequence 32768.
            Assert.Equal(32768, db.getBankTrxRecords("FIRST", 102D, True).Single.SEQNUMBR)
            ' The Check filter returns 102 and 103, the two rows with TRXTYPE 3.
            Assert.Equal(2, db.getBankTrxRecords("FIRST", 1D, CMTrxType.Check).Count)
            ' LinkID 1 joins GP row 101 and bank row 900, so the lookup returns two rows.
            Assert.Equal(2, db.getBankTrxRecordsByLinkID("FIRST", 1D, 1).Count)
            Assert.Equal(201D, db.getBankTrxRecordsByRecon("SECOND", 2D).Single.CMRECNUM)
            ' The checkbook-only overload returns every recon's rows: 5 for FIRST plus 1 for
            ' SECOND makes 6.
            Assert.Equal(6, db.getBankTrxRecords("FIRST").Count + db.getBankTrxRecords("SECOND").Count)
        End Using
    End Sub

    <Fact>
    Public Sub ExistsBankTrxRecords_WithACMRecordNumberMatchesCMRECNUMNotTheSequence()
        Using db = NewContext()
            ' With True, the second argument is compared with CMRECNUM. 32768 is 102's sequence
            ' and does not match.
            Assert.True(db.existsBankTrxRecords("FIRST", 102, 1D, True))
            Assert.False(db.existsBankTrxRecords("FIRST", 32768, 1D, True))
            Assert.True(db.existsBankTrxRecords("FIRST", 102D, True))
            ' Without True, 102D is read as a recon number, and FIRST has no recon 102.
            Assert.False(db.existsBankTrxRecords("FIRST", 102D))
        End Using
    End Sub

    <Fact>
    Public Sub BankTrxRecords_AnswerWhenNothingMatches()
        Using db = NewContext()
            ' An unknown checkbook, or CM record 105, raises DataException. A type with no rows,
            ' such as Transfer, raises ApplicationException instead.
            Assert.Throws(Of DataException)(Sub() db.getBankTrxRecords("THIRD"))
            Assert.Throws(Of DataException)(Sub() db.getBankTrxRecords("THIRD", 1D))
            Assert.Throws(Of DataException)(Sub() db.getBankTrxRecords("FIRST", 105D, True))
            Assert.Throws(Of ApplicationException)(Sub() db.getBankTrxRecords("FIRST", 1D, CMTrxType.Transfer))
            Assert.Throws(Of ApplicationException)(Sub() db.getBankTrxRecordsByLinkID("FIRST", 1D, 9))
            ' SECOND has rows only under recon 2, so recon 1 raises DataException.
            Assert.Throws(Of DataException)(Sub() db.getBankTrxRecordsByRecon("SECOND", 1D))
        End Using
    End Sub

    <Fact>
    Public Sub ReconHistory_ListsVersionsAndNumbersTheNext()
        Using db = NewContext()
            ' Both history versions of FIRST recon 1 are returned.
            Assert.Equal(2, db.getBankTrxRecordsHist("FIRST", 1).Count)
            Assert.True(db.existsBankTrxRecordsHist("FIRST", 1, 101, True))
            ' The next version is the highest version plus one, padded to six digits: "000002"
            ' becomes "000003". SECOND recon 2 has work rows but no history, so it starts at
            ' "000001".
            Assert.Equal("000003", db.getNextHistoryReconVersion("FIRST", 1D))
            Assert.Equal("000001", db.getNextHistoryReconVersion("SECOND", 2D))
            ' THIRD recon 3 has neither work nor history rows and raises ApplicationException.
            ' SECOND, which has no history, raises exactly Exception.
            Assert.Throws(Of ApplicationException)(Sub() db.getNextHistoryReconVersion("THIRD", 3D))
            Assert.Throws(Of Exception)(Sub() db.getBankTrxRecordsHist("SECOND", 2))
        End Using
    End Sub

    <Fact>
    Public Sub LinkRecords_AreFoundByLinkReconAndSequence()
        Using db = NewContext()
            ' LinkID 7 alone finds its recon-2 row. Pairing LinkID 7 with recon 1 raises
            ' DataException.
            Assert.Equal(2D, db.getLinkRecords(7).Single.RECONUM)
            Assert.Equal(7, db.getLinkRecords(7, 2D).Single.LinkID)
            Assert.Throws(Of DataException)(Sub() db.getLinkRecords(7, 1D))
            Assert.Equal(2, db.getLinkRecordsForRecon(1).Count)
            ' GP record 102 is LinkID 2 within recon 1. Recon 2 has no link for 102.
            Assert.Equal(2, db.getGPLinkRecordsByRecon(1D, 102D).Single.LinkID)
            ' Bank sequence 900 within recon 1 is LinkID 1. The one-argument overload searches
            ' every recon and finds 950 under recon 2.
            Assert.Equal(1, db.getBankLinkRecords(1D, 900).Single.LinkID)
            Assert.Equal(7, db.getBankLinkRecords(950).Single.LinkID)
            ' All four values must match the same row. GP 102 with bank 900 is not a pair.
            Assert.True(db.existsLinkRecords(1, 1, 101D, 900D))
            Assert.False(db.existsLinkRecords(1, 1, 102D, 900D))
            Assert.Throws(Of DataException)(Sub() db.getLinkRecords(99))
            Assert.Throws(Of ApplicationException)(Sub() db.getLinkRecordsForRecon(5))
            Assert.Throws(Of DataException)(Sub() db.getGPLinkRecordsByRecon(2D, 102D))
        End Using
    End Sub

    <Fact>
    Public Sub LinkIDs_NumberOnAndAreDeletedPerReconciliation()
        Using db = NewContext()
            ' The next LinkID is the highest LinkID in that recon plus one: recon 1 holds 1 and 2,
            ' so it gets 3. Recon 5 has no links, so it starts at 1 even though LinkID 7 exists
            ' elsewhere.
            Assert.Equal(3, db.getNextLinkID(1))
            Assert.Equal(1, db.getNextLinkID(5))
            ' deleteLinkRecords returns True even for recon 5, which has no rows.
            Assert.True(db.deleteLinkRecords(1))
            Assert.True(db.deleteLinkRecords(5))
        End Using
        ' Only recon 1's links were removed. Recon 2's LinkID 7 row remains.
        Assert.Equal(0, Count("SELECT COUNT(*) FROM dbo.TWO_BankTrxMatching_TEMP WHERE RECONUM = @p0", 1))
        Assert.Equal(1, Count("SELECT COUNT(*) FROM dbo.TWO_BankTrxMatching_TEMP WHERE RECONUM = @p0", 2))
    End Sub

End Class

Imports Xunit

' Checkbook, cash management and GL account lookups, and the next reconciliation document number.
Public Class CashManagementTests

    ''' <summary>
    ''' xUnit runs this constructor before each test, so every test starts from the same CM, GL and
    ''' setup rows.
    ''' </summary>
    Public Sub New()
        Clear("CM00100", "CM20500", "CM20200", "CM20501", "CM00002", "CM40100", "CM40101", "GL00105", "GL00100")
        Insert("CM00100", "CHEKBKID", {"FIRST"}, {"SECOND"})
        ' FIRST's reconciliation 1 is open (Recond 0) and SECOND's reconciliation 2 is reconciled
        ' (Recond 1).
        Insert("CM20500", "CHEKBKID, RECONUM, Recond", {"FIRST", 1, 0}, {"SECOND", 2, 1})
        ' All three FIRST records are under recon 1: 101 is reconciled with a cleared amount, 102
        ' is voided, 103 is open. 201 is SECOND's only record.
        Insert("CM20200", "CMRECNUM, CHEKBKID, RECONUM, Recond, VOIDED, ClrdAmt, paidtorcvdfrom",
               {101, "FIRST", 1, 1, 0, 100D, "ACME Supplies"}, {102, "FIRST", 1, 0, 1, 0D, ""},
               {103, "FIRST", 1, 0, 0, 0D, "Payroll"}, {201, "SECOND", 2, 0, 0, 0D, ""})
        ' FIRST recon 1 has two adjustment rows, at distribution sequences 16384 and 32768. SECOND
        ' has none, so its lookup fails below.
        Insert("CM20501", "CHEKBKID, RECONUM, DSTSQNUM", {"FIRST", 1, 16384}, {"FIRST", 1, 32768})
        Insert("CM00002", "CHEKBKID, RECONUM, CMRECNUM", {"FIRST", 1, 101})
        ' NXTNUM 42 is the counter that getNextReconDocumentNumber reads and then advances.
        Insert("CM40100", "CMRECNUM, CHEKBKID, NXTNUM", {0, "FIRST", 42})
        ' DOCABREV supplies the prefix of the document number for each CMTrxType.
        Insert("CM40101", "CMTrxType, DOCTYNAM, DOCABREV", {1, "Deposit", "CM"}, {3, "Check", "CHK"})
        Insert("GL00105", "ACTINDX, ACTNUMST", {1, "000-1100-00"}, {2, "000-2100-00"})
        Insert("GL00100", "ACTINDX, ACTDESCR", {1, "Cash"})
    End Sub

    <Fact>
    Public Sub Checkbooks_AndTheirActiveReconciliation()
        Using db = NewContext()
            ' With no argument every checkbook is listed. With an id the match ignores trailing
            ' spaces, and an unknown id gives Nothing rather than an exception.
            Assert.Equal(2, db.getCheckbookIDs().Count)
            Assert.Equal("FIRST", db.getCheckbookIDs("FIRST  ").Single.CHEKBKID.Trim)
            Assert.Null(db.getCheckbookIDs("THIRD"))
            ' The default state finds FIRST's open recon 1. Asking FIRST for a reconciled one, or
            ' asking for an unknown checkbook, raises DataException.
            Assert.Equal(1D, db.getActiveReconciliation("FIRST").Single.RECONUM)
            Assert.Equal(2D, db.getActiveReconciliation("SECOND", ReconciledState.Reconciled).Single.RECONUM)
            Assert.Throws(Of DataException)(Sub() db.getActiveReconciliation("FIRST", ReconciledState.Reconciled))
            Assert.Throws(Of DataException)(Sub() db.getActiveReconciliation("THIRD"))
        End Using
    End Sub

    <Fact>
    Public Sub CheckbookTransactions_LeaveOutVoidedAndFilterByStateReconOrRecord()
        Using db = NewContext()
            ' Voided record 102 is left out by default, which leaves 101 and 103 whatever their
            ' reconciled state.
            Assert.Equal({101D, 103D}, db.getCheckBookTransactions("FIRST").Select(Function(t) t.CMRECNUM).OrderBy(Function(n) n))
            Assert.Equal(101D, db.getCheckBookTransactions("FIRST", ReconciledState.Reconciled).Single.CMRECNUM)
            ' Filtering FIRST by recon number 1 returns the same two records that are not voided.
            ' Recon 2 does not belong to FIRST and raises DataException.
            Assert.Equal(2, db.getCheckBookTransactions("FIRST", 1D).Count)
            ' Record 103 is found with 0S and record 101 is not. Of the seeded columns, Recond,
            ' ClrdAmt and paidtorcvdfrom are the ones that differ between them.
            Assert.Equal(103D, db.getCheckBookTransactions("FIRST", 103, 0S).Single.CMRECNUM)
            ' Only FIRST recon 1 holds a record with Recond 1 and a nonzero ClrdAmt. SECOND's only
            ' record has neither.
            Assert.True(db.existsMarkedCM20200Records("FIRST", 1D))
            Assert.False(db.existsMarkedCM20200Records("SECOND", 2D))
            ' The payee is read by CM record number. A record that does not exist raises
            ' DataException.
            Assert.Equal("ACME Supplies", db.getCM20200PaidToRcvdFrom(101D).Trim)
            Assert.Throws(Of DataException)(Sub() db.getCM20200PaidToRcvdFrom(999D))
            Assert.Throws(Of DataException)(Sub() db.getCheckBookTransactions("THIRD"))
            Assert.Throws(Of DataException)(Sub() db.getCheckBookTransactions("SECOND", ReconciledState.Reconciled))
            Assert.Throws(Of DataException)(Sub() db.getCheckBookTransactions("FIRST", 2D))
            Assert.Throws(Of DataException)(Sub() db.getCheckBookTransactions("FIRST", 101, 0S))
        End Using
    End Sub

    <Fact>
    Public Sub ReconAdjustmentsTempRecordsAndSetup()
        Using db = NewContext()
            ' Without a distribution sequence both adjustment rows come back. Passing 32768
            ' narrows the result to one row.
            Assert.Equal(2, db.getGPReconAdjustments("FIRST", 1D).Count)
            Assert.Equal(32768, db.getGPReconAdjustments("FIRST", 1D, 32768).Single.DSTSQNUM)
            ' CM00002 holds only record 101 for FIRST recon 1, so asking for 102 raises exactly
            ' Exception.
            Assert.Equal(101D, db.getTempReconRecord("FIRST", 1D, 101).Single.CMRECNUM)
            ' The setup row is keyed by CMRECNUM 0. Any other key, such as 5, raises
            ' ApplicationException, as does an unknown trx type.
            Assert.Equal("FIRST", db.getCMSetup(0D).Single.CHEKBKID.Trim)
            Assert.Equal("Check", db.getCMTrxType(3S).Single.DOCTYNAM.Trim)
            Assert.Throws(Of Exception)(Sub() db.getGPReconAdjustments("SECOND", 2D))
            Assert.Throws(Of Exception)(Sub() db.getTempReconRecord("FIRST", 1D, 102))
            Assert.Throws(Of ApplicationException)(Sub() db.getCMSetup(5D))
            Assert.Throws(Of ApplicationException)(Sub() db.getCMTrxType(9S))
        End Using
    End Sub

    <Fact>
    Public Sub NextReconDocumentNumber_CountsUpCM40100AndPadsToTwelve()
        Using db = NewContext()
            ' Type 1 takes prefix "CM" and type 3 takes "CHK". The counter is zero-padded so the
            ' whole string is 12 characters: "CM" plus ten digits, "CHK" plus nine. Each call
            ' returns the current NXTNUM and then increments it, so the second call sees 43.
            Assert.Equal("CM0000000042", db.getNextReconDocumentNumber(1S))
            Assert.Equal("CHK000000043", db.getNextReconDocumentNumber(3S))
            Assert.Throws(Of Exception)(Sub() db.getNextReconDocumentNumber(9S))
        End Using
        ' The two successful calls moved the counter from 42 to 44, and the failed call for type 9
        ' left it unchanged. Here Count reads the NXTNUM scalar itself, not a row count.
        Assert.Equal(44, Count("SELECT NXTNUM FROM dbo.CM40100"))
        Clear("CM40100")
        Using db = NewContext()
            ' With no CM40100 row the method returns Nothing instead of throwing.
            Assert.Null(db.getNextReconDocumentNumber(1S))
        End Using
    End Sub

    <Fact>
    Public Sub GLAccounts_MapNumbersAndIndexes()
        Using db = NewContext()
            ' The account number is matched after trimming. Index 1 and "000-1100-00" map to each
            ' other both ways.
            Assert.Equal(1, db.getAccountNumberIndex("000-1100-00 "))
            Assert.Equal("000-2100-00", db.getAccountNumber(2))
            Assert.Equal(1, db.getGLIndexRecord("000-1100-00").Single.ACTINDX)
            Assert.True(db.existsAccountsLookupData())
            ' An unknown index raises ApplicationException. An unknown account number raises
            ' exactly Exception.
            Assert.Throws(Of ApplicationException)(Sub() db.getAccountNumber(9))
            Assert.Throws(Of Exception)(Sub() db.getAccountNumberIndex("000-9999-00"))
        End Using
    End Sub

End Class

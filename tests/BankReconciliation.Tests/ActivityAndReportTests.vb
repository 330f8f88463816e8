Imports Xunit

' The reconciliation-in-progress lock and the bank report definitions.
Public Class ActivityAndReportTests

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so every test starts with both tables cleared and
    ''' the same five reports.
    ''' </summary>
    Public Sub New()
        Clear("TWO_Activity_MSTR", "TWO_Crystal_Documents_MSTR")
        ' Crystal_Report_Type 5-12: bank reports; EmailDictionaryID 7096: this product.
        Insert("TWO_Crystal_Documents_MSTR", "RPRTNAME, Crystal_Report_Type, EmailCardID, EmailDictionaryID",
               {"Recon Summary", 5, "FIRST", 7096}, {"Recon Detail", 12, "FIRST", 7096}, {"Other Product", 6, "FIRST", 1},
               {"Invoice", 2, "FIRST", 7096}, {"Cleared", 7, "SECOND", 7096})
    End Sub

    <Fact>
    Public Sub Activity_SetThenFoundAndASecondRefused()
        Using db = NewContext()
            Assert.Null(db.existsActivity(WindowType.BankReconciliation))
            ' The user and checkbook are passed with trailing blanks; the assertions below expect
            ' them back trimmed.
            Assert.True(db.setActivity(WindowType.BankReconciliation, "sa ", 1S, "FIRST "))
            Assert.Equal("sa", db.existsActivity(WindowType.BankReconciliation))
            Assert.Equal("sa", db.existsActivity(WindowType.BankReconciliation, "FIRST"))
            Assert.Null(db.existsActivity(WindowType.BankReconciliation, "SECOND"))
            ' While the lock is held, another user on another checkbook is refused, and the
            ' message ends with the holder's id.
            Dim refused = Assert.Throws(Of ApplicationException)(Sub() db.setActivity(WindowType.BankReconciliation, "other", 1S, "SECOND"))
            Assert.EndsWith("user id: sa", refused.Message)
            Assert.Throws(Of ApplicationException)(Sub() db.setActivity(WindowType.NULL, "other", 1S, "SECOND"))
        End Using
        ' After both refusals the table still holds only the first lock's row.
        Assert.Equal(1, Count("SELECT COUNT(*) FROM dbo.TWO_Activity_MSTR"))
    End Sub

    <Fact>
    Public Sub BankReports_AreThisProductsTypesFiveToTwelveByName()
        Using db = NewContext()
            ' Only Recon Detail and Recon Summary qualify: Other Product fails the dictionary id,
            ' Invoice the type range, Cleared the card; results come sorted by name.
            Assert.Equal({"Recon Detail", "Recon Summary"}, db.getBankReportsMaster("FIRST ").Select(Function(r) r.RPRTNAME.Trim))
            Assert.Equal("SECOND", db.getBankReportsMasterReport("Cleared").Single.EmailCardID.Trim)
            Assert.Throws(Of ApplicationException)(Sub() db.getBankReportsMasterReport("Invoice"))
            ' A card with no reports raises ApplicationException rather than returning an empty
            ' list.
            Assert.Throws(Of ApplicationException)(Sub() db.getBankReportsMaster("THIRD"))
        End Using
    End Sub

End Class

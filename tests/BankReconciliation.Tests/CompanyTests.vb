Imports Xunit

' Functional currency, company id and the system database's note index.
Public Class CompanyTests

    Public Sub New()
        Clear("MC40000")
        Insert("MC40000", "FUNLCURR, FUNCRIDX", {"Z-US$", 1007})
        ' The DYNAMICS system database is shared, so only the rows for the two INTERIDs used here
        ' are deleted and reinserted; SY01500 is not cleared.
        ExecIn("DYNAMICS", "DELETE FROM dbo.SY01500 WHERE INTERID = @p0 OR INTERID = @p1", "TWO05", "TWO03")
        ExecIn("DYNAMICS", "INSERT INTO dbo.SY01500 (CMPANYID, INTERID) VALUES (@p0, @p1)", 1, "TWO05")
        ExecIn("DYNAMICS", "INSERT INTO dbo.SY01500 (CMPANYID, INTERID) VALUES (@p0, @p1)", 3, "TWO03")
    End Sub

    <Fact>
    Public Sub Company_FunctionalCurrencyAndCompanyID()
        Using db = NewContext(), sys As New DynamicsDataContext(ConnectionString("DYNAMICS"))
            Assert.Equal("Z-US$", db.getCompanyFunctionalCurr().Trim)
            ' The currency index comes back as the string "1007", not as a number.
            Assert.Equal("1007", db.getCompanyFunctionalCurrIDX())
            Assert.Equal(1S, db.getCompanyID(sys, "TWO05"))
            ' An INTERID that matches nothing yields company id 0 rather than an exception.
            Assert.Equal(0S, db.getCompanyID(sys, "NONE"))
        End Using
        ' The clear runs after the first contexts are disposed, so the new context finds no
        ' MC40000 row and the index lookup raises ApplicationException.
        Clear("MC40000")
        Using db = NewContext()
            Assert.Throws(Of ApplicationException)(Sub() db.getCompanyFunctionalCurrIDX())
        End Using
    End Sub

    <Fact>
    Public Sub NextNoteIndex_CountsUpInTheSystemDatabase()
        Using db = NewContext(), conn = NewConnection()
            ' The note index lives in the system database and its starting value depends on
            ' existing state. The test therefore checks only that it is positive and that the next
            ' call adds exactly 1. The trailing space in "TWO05 " still names the same company.
            Dim first = db.getNextNoteIndex("TWO05", conn)
            Assert.True(first > 0)
            Assert.Equal(first + 1, db.getNextNoteIndex("TWO05 ", conn))
        End Using
    End Sub

End Class

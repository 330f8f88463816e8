Imports System.Configuration
Imports System.Data.SqlClient
Imports BankReconciliation

' Plays the add-in's part against the data layer: tolerance setup for two import ids, the checkbook's
' reconciliation data, and the next note index and reconciliation document number.
Module Program

    ''' <summary>
    ''' Seeding and the data context both read this one string, so they work on the same database.
    ''' </summary>
    Private ReadOnly ConnectionString As String = ConfigurationManager.ConnectionStrings("TWO05").ConnectionString

    Sub Main()
        ' Seed empties every table it fills, so each run prints results from the seeded rows
        ' alone.
        Seed()
        ' The add-in hands its connection around as an EvtaNex.Connection; the context is made from its string.
        Using conn As New EvtaNex.Connection(ConnectionString, "DYNAMICS"),
              db As New CompanyDataDataContext(EvtaNex.Authentication.Security.ConvertToUnsecureString(conn.SecuredConnectionString))

            db.initToleranceSetup("GENERIC", New List(Of String) From {"GENERIC", "BANK2"}, conn)
            For Each t In db.getBankTrxType()
                ' Single throws unless each transaction type from getBankTrxType has exactly one
                ' master tolerance row.
                Dim m = db.getToleranceSetupRecord(t.TRXTYPESTRING).Single
                Console.WriteLine("Tolerance master {0}: days {1}, amount {2:0.00}, ranks {3}/{4}/{5}", t.TRXTYPESTRING.Trim, m.INT_BankDaysTolerance,
                                  m.DLR_BankAmountTolerance, m.Bank_Matching_Rank, m.Bank_Matching_Rank_Date, m.Bank_Matching_Rank_Numer)
                For Each importId In {"GENERIC", "BANK2"}
                    ' Ordering by SEQNUMBR keeps the printed field order stable whatever order the
                    ' query returns.
                    For Each f In db.getToleranceSetupRecordFields(importId, t.TRXTYPESTRING, BankToleranceRecordTypes.MasterRecord).OrderBy(Function(x) x.SEQNUMBR)
                        ' Char columns come back padded with blanks, hence the Trim before
                        ' printing.
                        Console.WriteLine("  {0,-8} seq {1,5}  {2,-16} bank field {3}", importId, f.SEQNUMBR, f.Bank_GP_Field_Name.Trim, f.Bank_Bank_Field_Number)
                    Next
                Next
            Next

            ' Single needs exactly one active reconciliation for FIRST; the seed gives it one
            ' CM20500 row, RECONUM 1, Recond 0.
            Dim recon = db.getActiveReconciliation("FIRST").Single
            ' Recond 0 prints as NotReconciled through the enum cast.
            Console.WriteLine("Checkbook FIRST: reconciliation {0:0}, state {1}", recon.RECONUM, CType(recon.Recond, ReconciledState))
            For Each t In db.getCheckBookTransactions("FIRST", recon.RECONUM)
                Console.WriteLine("  CM record {0:0}: reconciled {1}, paid to/received from {2}", t.CMRECNUM, t.Recond, t.paidtorcvdfrom.Trim)
            Next
            ' Of the seeded work rows, dated 1/10, 1/12 and 2/5/2024, only CM record 103 falls
            ' after this cutoff.
            Dim excluded = db.getBankTrxRecsThatShouldNotBeInBankRec("FIRST", recon.RECONUM, New Reconciliation With {.CutoffDateGP = #1/31/2024#})
            ' The "0" format prints the Decimal record numbers without fraction digits, e.g. 103
            ' rather than 103.00000.
            Console.WriteLine("  work records to leave out: {0}", String.Join(", ", excluded.OrderBy(Function(n) n).Select(Function(n) n.ToString("0"))))
            Console.WriteLine("  next history version: {0}", db.getNextHistoryReconVersion("FIRST", recon.RECONUM))

            Console.WriteLine("Next note index: {0}", db.getNextNoteIndex("TWO05", conn))
            Console.WriteLine("Next reconciliation document number: {0}", db.getNextReconDocumentNumber(1S))
        End Using
    End Sub

    ' A small company: two transaction types, the BANK2 import template, checkbook FIRST with a reconciliation.
    Private Sub Seed()
        ' Each table is emptied in turn, so reruns start from the same data.
        For Each t In {"TWO_Tolerances_MSTR", "TWO_Tolerance_Fields", "TWO_BankRec_Trx_Types", "TWO_Import_HDR", "TWO_Import_MSTR",
                       "TWO_Virtual_Tables_MSTR", "TWO_Virtual_Tables_Fields", "TWO_BankTrxRec_WORK", "TWO_BankTrxRec_HIST",
                       "CM20500", "CM20200", "CM40100", "CM40101"}
            Exec("DELETE FROM dbo." & t)
        Next
        ' The CMTrxType values 1 and 3 match Deposit and Check in the CMTrxType enum.
        Insert("TWO_BankRec_Trx_Types", "DSCRIPTN, CMTrxType, TRXTYPESTRING", {"Deposit", 1, "DEP"}, {"Check", 3, "CHK"})
        ' 22200 is ddlImportTypes.tBankRecCMMapping, and DTAPTHNM names the virtual table VT_BANK2
        ' seeded below.
        Insert("TWO_Import_HDR", "Import_ID, RCRDTYPE, DTAPTHNM", {"BANK2", 22200, "VT_BANK2"})
        Insert("TWO_Virtual_Tables_MSTR", "ALIASNAME", {"VT_BANK2"})
        ' Field_Number 4, 7 and 9 equal the SEQNUMBR of the VT_BANK2 fields, pairing TRXDATE with
        ' Date, TRXAMNT with Amount and DOCNUMBR with Reference.
        Insert("TWO_Import_MSTR", "Import_ID, RCRDTYPE, FieldName, Field_Physical_Name, Field_Number",
               {"BANK2", 22200, "TRX Date", "TRXDATE", 4}, {"BANK2", 22200, "TRX Amount", "TRXAMNT", 7}, {"BANK2", 22200, "Document Number", "DOCNUMBR", 9})
        Insert("TWO_Virtual_Tables_Fields", "ALIASNAME, SEQNUMBR, FIELDNAM", {"VT_BANK2", 4, "Date"}, {"VT_BANK2", 7, "Amount"}, {"VT_BANK2", 9, "Reference"})
        Insert("CM20500", "CHEKBKID, RECONUM, Recond", {"FIRST", 1, 0})
        ' Record 101 is reconciled, 102 is voided, 103 is neither.
        Insert("CM20200", "CMRECNUM, CHEKBKID, RECONUM, Recond, VOIDED, ClrdAmt, paidtorcvdfrom",
               {101, "FIRST", 1, 1, 0, 250D, "ACME Supplies"}, {102, "FIRST", 1, 0, 1, 0D, "Payroll"}, {103, "FIRST", 1, 0, 0, 0D, "City Water"})
        Insert("TWO_BankTrxRec_WORK", "CHEKBKID, RECONUM, CMRECNUM, SEQNUMBR, TRXTYPE, TRXDATE, LinkID",
               {"FIRST", 1, 101, 16384, 1, #1/10/2024#, 0}, {"FIRST", 1, 102, 32768, 3, #1/12/2024#, 0}, {"FIRST", 1, 103, 49152, 3, #2/5/2024#, 0})
        Insert("TWO_BankTrxRec_HIST", "CHEKBKID, RECONUM, VersionNumber, CMRECNUM, SEQNUMBR", {"FIRST", 1, "000001", 101, 16384})
        Insert("CM40100", "CMRECNUM, CHEKBKID, NXTNUM", {0, "FIRST", 42})
        Insert("CM40101", "CMTrxType, DOCTYNAM, DOCABREV", {1, "Deposit", "CM"})
    End Sub

    Private Sub Insert(ByVal table As String, ByVal columns As String, ByVal ParamArray rows As Object()())
        ' Placeholders follow column positions only: "A, B, C" gives "@p0, @p1, @p2", so each row
        ' needs its values in the column order and count.
        Dim names As String = String.Join(", ", columns.Split(","c).Select(Function(c, i) "@p" & i))
        For Each row As Object() In rows
            ' Table and column names go into the SQL text as they stand; only the values travel as
            ' parameters.
            Exec("INSERT INTO dbo." & table & " (" & columns & ") VALUES (" & names & ")", row)
        Next
    End Sub

    Private Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        ' Each statement gets its own connection and no transaction, so every insert commits on
        ' its own.
        Using conn As New SqlConnection(ConnectionString), cmd As SqlCommand = conn.CreateCommand()
            conn.Open()
            cmd.CommandText = sql
            For i As Integer = 0 To values.Length - 1
                ' AddWithValue infers the SQL type from each .NET value, e.g. 250D as decimal and
                ' #1/10/2024# as datetime.
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Module

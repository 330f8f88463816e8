// The rules the 001 jobs rest on, through the application assembly's proxies on the Dexterity stand-in.
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Applications;
using Microsoft.Dexterity.Applications.DynamicsDictionary;
using Microsoft.Dexterity.Applications.EzBankReconciliationDictionary;
using Microsoft.Dexterity.Bridge;
using Xunit;

namespace Dexterity.Tests
{
    /// <summary>
    /// These tests drive the generated function, table and form proxies through argument order, ref
    /// and out write-back, optional parameters, buffer separation, disposal, array length checks
    /// and composite conversion.
    /// </summary>
    public class RuleTests
    {
        /// <summary>
        /// A new root for product 7096 on each read, used to look up resources by their Dexterity
        /// names.
        /// </summary>
        private static DictionaryRoot Host { get { return new DictionaryRoot(7096, false); } }

        /// <summary>
        /// Builds a read-only string array of the given length whose elements are numbered from
        /// zero. For example, Codes(3) holds C0, C1 and C2. Callers use it to meet or break a
        /// parameter's fixed array length.
        /// </summary>
        private static FieldArrayReadOnly<string> Codes(int length)
        {
            string[] codes = new string[length];
            for (int i = 0; i < length; i++)
                codes[i] = "C" + i;
            return new FieldArrayReadOnly<string>(codes);
        }

        [Fact]
        public void ArgumentsReachHandlersInOrderAfterTheReturnSlot()
        {
            TwoXCommonObjectsForm.FnCrystalProjectPrintFunction print = EzBankReconciliation.Forms.TwoXCommonObjects.Functions.FnCrystalProjectPrint;
            List<object> seen = null;
            // The handler records what it receives and then returns 7. Because it runs before any
            // result is set, e.result is still 0. The parameters follow the Invoke order: the
            // length-5 array gives C4 at index 4, and the length-13 arrays give C0 and C12.
            TwoXCommonObjectsForm.FnCrystalProjectPrintFunction.InvokeEventHandler handler = (s, e) =>
            {
                seen = new List<object> { e.result, e.inParam1, e.inParam2, e.inParam3, e.inParam4, e.inParam5[4], e.inParam6[0], e.inParam7[12], e.inParam8, e.inParam9 };
                e.result = 7;
            };
            print.InvokeBeforeOriginal += handler;
            try
            {
                short result = print.Invoke("Recon", "Title", "where", true, Codes(5), Codes(13), Codes(13), new DateTime(2026, 1, 1), new DateTime(2026, 12, 31));
                Assert.Equal(7, result);
                Assert.Equal(new object[] { (short)0, "Recon", "Title", "where", true, "C4", "C0", "C12", new DateTime(2026, 1, 1), new DateTime(2026, 12, 31) }, seen);
            }
            finally
            {
                print.InvokeBeforeOriginal -= handler;
            }

            RwReplaceAllFunction replaceAll = EzBankReconciliation.Functions.RwReplaceAll;
            // The before handler sets the result itself, so "a-b-c-d" with "-" replaced by "+"
            // gives "a+b+c+d".
            RwReplaceAllFunction.InvokeEventHandler replace = (s, e) => e.result = e.inParam1.Replace(e.inParam2, e.inParam3);
            EcrUserAccessForm.FnUserInRoleFunction userInRole = EzBankReconciliation.Forms.EcrUserAccess.Functions.FnUserInRole;
            int ran = 0;
            EcrUserAccessForm.FnUserInRoleFunction.InvokeEventHandler count = (s, e) => ran++;
            replaceAll.InvokeBeforeOriginal += replace;
            // The same counting handler is added both before and after the original. A single call
            // with no arguments therefore runs it twice.
            userInRole.InvokeBeforeOriginal += count;
            userInRole.InvokeAfterOriginal += count;
            try
            {
                Assert.Equal("a+b+c+d", replaceAll.Invoke("a-b-c-d", "-", "+"));
                userInRole.Invoke();
                Assert.Equal(2, ran);
            }
            finally
            {
                replaceAll.InvokeBeforeOriginal -= replace;
                userInRole.InvokeBeforeOriginal -= count;
                userInRole.InvokeAfterOriginal -= count;
            }
        }

        [Fact]
        public void UnanchoredRefAndOutValuesAreWrittenBackAnchoredOnesLandInTheField()
        {
            TwoCrystalReportsMstrForm form = EzBankReconciliation.Forms.TwoCrystalReportsMstr;
            TwoCrystalReportsMstrForm.FnGetRptPropertiesFunction properties = form.Functions.FnGetRptProperties;
            // The after-original handler fills all three out parameters from the report name in
            // inParam1.
            TwoCrystalReportsMstrForm.FnGetRptPropertiesFunction.InvokeEventHandler handler = (s, e) =>
            {
                e.outParam2 = 2;
                e.outParam3 = @"C:\Reports\" + e.inParam1 + ".rpt";
                e.outParam4 = "Description of " + e.inParam1;
            };
            properties.InvokeAfterOriginal += handler;
            try
            {
                short outputType;
                string sourceFile, description;
                // With plain out variables, the handler's values are written back to the locals
                // after the call: 2, the .rpt path and the description.
                properties.Invoke("Recon", out outputType, out sourceFile, out description);
                Assert.Equal(2, outputType);
                Assert.Equal(@"C:\Reports\Recon.rpt", sourceFile);
                Assert.Equal("Description of Recon", description);

                // type is a standalone Field built from 0, while file and text are anchored fields
                // of the form's window. windowField keeps the original reference so the test can
                // check that ref does not replace it.
                Field<short> type = (short)0;
                Field<string> file = form.TwoCrystalReportsMstr.CrystalSourceFile;
                Field<string> text = form.TwoCrystalReportsMstr.Description;
                Field<string> windowField = text;
                // For anchored fields, the values go into the window fields themselves and the
                // reference stays the same. The standalone type field still receives 2.
                properties.Invoke("Bank", ref type, ref file, ref text);
                Assert.Same(windowField, text);
                Assert.Equal(@"C:\Reports\Bank.rpt", form.TwoCrystalReportsMstr.CrystalSourceFile.Value);
                Assert.Equal("Description of Bank", form.TwoCrystalReportsMstr.Description.Value);
                Assert.Equal(2, type.Value);
            }
            finally
            {
                properties.InvokeAfterOriginal -= handler;
            }
        }

        [Fact]
        public void OmittedOptionalParametersArePassedAsMissingAndKeepTheOthersInPlace()
        {
            FnGetAcctStrFunction acctStr = EzBankReconciliation.Functions.FnGetAcctStr;
            // With no handlers and every optional parameter left out, the call returns null.
            Assert.Null(acctStr.Invoke());

            ComponentValueCollection account = new ComponentValueCollection();
            account.Add("Segment 1", "000");
            // The handler reads the second optional parameter. Passing null for the first one must
            // not shift 42 or 7 into a different slot.
            FnGetAcctStrFunction.InvokeEventHandler handler = (s, e) => e.result = "index " + e.inOptionalParam2;
            acctStr.InvokeBeforeOriginal += handler;
            try
            {
                Assert.Equal("index 42", acctStr.Invoke(null, 42));
                Assert.Equal("index 7", acctStr.Invoke(new AccountNumberCompositeReadOnly(account), 7));
            }
            finally
            {
                acctStr.InvokeBeforeOriginal -= handler;
            }

            TwoXCommonObjectsForm.FnGetNextSequenceFunction nextSequence = EzBankReconciliation.Forms.TwoXCommonObjects.Functions.FnGetNextSequence;
            // The handler sees zero for the omitted fifth optional argument, because the assertion
            // expects 100 + 0 = 100.
            TwoXCommonObjectsForm.FnGetNextSequenceFunction.InvokeEventHandler increment = (s, e) => e.result = 100 + e.inOptionalParam5;
            nextSequence.InvokeBeforeOriginal += increment;
            try
            {
                short result;
                Assert.Equal(100, nextSequence.Invoke("TWO_Table", "SEQNUMBR", "", 1, null, out result));
            }
            finally
            {
                nextSequence.InvokeBeforeOriginal -= increment;
            }

            TwoXCommonObjectsForm.FnExecSqlWithReturnFunction execSql = EzBankReconciliation.Forms.TwoXCommonObjects.Functions.FnExecSqlWithReturn;
            // The handler writes the fifth optional in-out parameter and returns 1. The caller's
            // text goes from null to CM0001, while the other null ref arguments are passed as
            // missing.
            TwoXCommonObjectsForm.FnExecSqlWithReturnFunction.InvokeEventHandler answer = (s, e) => { e.inoutOptionalParam5 = "CM0001"; e.result = 1; };
            execSql.InvokeBeforeOriginal += answer;
            try
            {
                string sql = "select 1", text = null;
                short? integer = null;
                decimal? currency = null;
                DateTime? date = null;
                Assert.Equal(1, execSql.Invoke("TWO05", ref sql, 1, 1, ref text, ref integer, ref currency, ref date));
                Assert.Equal("CM0001", text);
            }
            finally
            {
                execSql.InvokeBeforeOriginal -= answer;
            }
        }

        [Fact]
        public void GlobalFormLevelAndClonedTableBuffersAreSeparate()
        {
            // Four buffers of the same table: the global one, the one on the transaction types
            // form, the one on the lookup form, and a clone. Each keeps its own Description, and
            // Host's form-level buffer holds "form".
            TwoBankRecTransactionTypesTable global = EzBankReconciliation.Tables.TwoBankRecTransactionTypes;
            TwoBankRecTransactionTypesTable formLevel = EzBankReconciliation.Forms.TwoBankRecTransactionTypes.Tables.TwoBankRecTransactionTypes;
            TwoBankRecTransactionTypesTable otherForm = EzBankReconciliation.Forms.TwoBankRecTransactionTypesLookup.Tables.TwoBankRecTransactionTypes;
            TwoBankRecTransactionTypesTable clone = global.Clone();
            global.Description.Value = "global";
            formLevel.Description.Value = "form";
            otherForm.Description.Value = "lookup";
            clone.Description.Value = "private";
            Assert.Equal(new[] { "global", "form", "lookup", "private" },
                new[] { global.Description.Value, formLevel.Description.Value, otherForm.Description.Value, clone.Description.Value });
            Assert.Equal("form", ((FieldReadOnly<string>)Host.Forms["TWO_BankRec_Transaction_Types"].Tables["TWO_BankRec_Transaction_Types"].Fields["Description"]).Value);

            // ToArgument on the form-level buffer yields a TableReferenceValue. Cloning with it
            // produces a proxy over that same buffer, so a write through it changes formLevel and
            // leaves the global buffer alone.
            TwoBankRecTransactionTypesTable handedOver = global.Clone((TableReferenceValue)Table.ToArgument(formLevel).Value);
            handedOver.Description.Value = "set by a script";
            Assert.Equal("set by a script", formLevel.Description.Value);
            Assert.Equal("global", global.Description.Value);
        }

        [Fact]
        public void DisposeRemovesTheFormFromTheDictionaryOnce()
        {
            TwoProgressForm first = EzBankReconciliation.Forms.TwoProgress;
            first.TwoProgress.LocalTxtMessage.Value = "first";
            // After Dispose, the next access builds a new form proxy whose window field starts
            // empty.
            first.Dispose();
            TwoProgressForm second = EzBankReconciliation.Forms.TwoProgress;
            Assert.NotSame(first, second);
            Assert.Equal("", second.TwoProgress.LocalTxtMessage.Value);
            second.TwoProgress.LocalTxtMessage.Value = "second";
            // A second Dispose on the old proxy leaves the newer form in place, so Host still
            // reads "second".
            first.Dispose();
            Assert.Equal("second", ((FieldReadOnly<string>)Host.Forms["TWO_Progress"].Windows["TWO_Progress"].Fields["(L) txtMessage"]).Value);
        }

        [Fact]
        public void ArrayParametersOfTheWrongLengthAreRefusedBeforeTheScriptRuns()
        {
            TwoXCommonObjectsForm.FormFunctions functions = EzBankReconciliation.Forms.TwoXCommonObjects.Functions;
            int runs = 0;
            TwoXCommonObjectsForm.FnCrystalEcrPrintExtrasFunction.InvokeEventHandler handler = (s, e) => runs++;
            functions.FnCrystalEcrPrintExtras.InvokeBeforeOriginal += handler;
            try
            {
                // The begin and end code arrays must each have exactly 13 elements, and the sort
                // array must have 5. A wrong length, whether 12 or 14, raises ArgumentException
                // naming the parameter.
                ArgumentException begin = Assert.Throws<ArgumentException>(() => functions.FnCrystalEcrPrintExtras.Invoke(
                    "R", "T", false, "S", "W", Codes(12), Codes(13), DateTime.Today, DateTime.Today));
                Assert.Equal("InBegCode", begin.ParamName);
                Assert.StartsWith("Array InBegCode has a different length then expected. Expected length is 13.", begin.Message);
                ArgumentException end = Assert.Throws<ArgumentException>(() => functions.FnCrystalEcrPrintExtras.Invoke(
                    "R", "T", false, "S", "W", Codes(13), Codes(14), DateTime.Today, DateTime.Today));
                Assert.Equal("InEndCode", end.ParamName);
                ArgumentException sort = Assert.Throws<ArgumentException>(() => functions.FnCrystalProjectPrint.Invoke(
                    "R", "T", "W", false, Codes(4), Codes(13), Codes(13), DateTime.Today, DateTime.Today));
                Assert.StartsWith("Array InSortField has a different length then expected. Expected length is 5.", sort.Message);
                // None of the refused calls reached the handler. A call with correct lengths runs
                // it once.
                Assert.Equal(0, runs);
                functions.FnCrystalEcrPrintExtras.Invoke("R", "T", false, "S", "W", Codes(13), Codes(13), DateTime.Today, DateTime.Today);
                Assert.Equal(1, runs);
            }
            finally
            {
                functions.FnCrystalEcrPrintExtras.InvokeBeforeOriginal -= handler;
            }
        }

        [Fact]
        public void CompositeDataGoesToComponentCollectionsAndBack()
        {
            SmtPobjCompositeData smtp = new SmtPobjCompositeData();
            smtp.SmtpServerId = "mail.example.org";
            smtp.SmtpUserId = "bank";
            smtp.SmtpPassword = "";
            smtp.SmtpEnableSsl = true;
            smtp.SmtpPortId = "465";
            smtp.SmtpEMailAddress = "bank@example.org";
            // Casting the data to the read-only composite and calling ToArgument gives a
            // ComponentValueCollection keyed by component names such as SMTP_PortID. Rebuilding
            // from that collection compares equal with ==.
            ComponentValueCollection components = (ComponentValueCollection)((SmtPobjCompositeReadOnly)smtp).ToArgument().Value;
            Assert.Equal("465", components["SMTP_PortID"]);
            Assert.True(new SmtPobjComposite(components).Value == smtp);

            ReturnVarCompositeData returnVar = new ReturnVarCompositeData();
            returnVar.String1 = "a";
            returnVar.IntegerValue = 3;
            returnVar.Dollar2 = 9.99m;
            ReturnVarComposite fromResult = new ReturnVarComposite(new ReturnVarCompositeData());
            // FromResult loads every component of the collection into the composite, so its value
            // equals the source data.
            fromResult.FromResult((ComponentValueCollection)((ReturnVarCompositeReadOnly)returnVar).ToArgument().Value);
            Assert.True(fromResult.Value == returnVar);

            // ArrayToArgument produces one Argument per element, and each Value holds that
            // element's component collection.
            Argument array = SmtPobjCompositeReadOnly.ArrayToArgument(
                new CompositeFieldArray<SmtPobjCompositeReadOnly, SmtPobjCompositeData>(smtp, new SmtPobjCompositeData()));
            Argument[] elements = (Argument[])array.Value;
            Assert.Equal(2, elements.Length);
            Assert.Equal("bank", ((ComponentValueCollection)elements[0].Value)["SMTP_UserID"]);

            TwoXCommonObjectsForm.FnMcDefStructureFunction mcDef = EzBankReconciliation.Forms.TwoXCommonObjects.Functions.FnMcDefStructure;
            TwoXCommonObjectsForm.FnMcDefStructureFunction.InvokeEventHandler handler = (s, e) =>
            {
                // The after handler reads the result's data, changes Currency ID and assigns the
                // data back to e.result.Value. Invoke then returns the changed value.
                McDefStructureCompositeData data = e.result.Value;
                data["Currency ID"] = "Z-US$";
                e.result.Value = data;
            };
            mcDef.InvokeAfterOriginal += handler;
            try
            {
                Assert.Equal("Z-US$", mcDef.Invoke()["Currency ID"]);
            }
            finally
            {
                mcDef.InvokeAfterOriginal -= handler;
            }
        }

        [Fact]
        public void SynchronizersKeepCompositeValuesInStep()
        {
            List<SmtPobjCompositeData> synchronized = new List<SmtPobjCompositeData>();
            // The synchronizer is called with the whole composite value on every component write.
            // Two writes give two calls, and the second call carries both the server and SSL
            // values.
            SmtPobjComposite smtp = new SmtPobjComposite(new SmtPobjCompositeData(),
                new ValueSynchronizer<SmtPobjCompositeData>((value, key) => synchronized.Add(value), "key"));
            smtp.SmtpServerId.Value = "mail.example.org";
            smtp.SmtpEnableSsl.Value = true;
            Assert.Equal("mail.example.org", smtp.Value.SmtpServerId);
            Assert.Equal(2, synchronized.Count);
            Assert.True(synchronized[1].SmtpEnableSsl);
            Assert.Equal("mail.example.org", synchronized[1].SmtpServerId);

            ComponentValueCollection components = (ComponentValueCollection)((SmtPobjCompositeReadOnly)new SmtPobjCompositeData()).ToArgument().Value;
            // A composite built over a component collection writes straight into that collection.
            // A new read-only proxy over the collection therefore sees the values.
            SmtPobjComposite overComponents = new SmtPobjComposite(components);
            overComponents.SmtpPortId.Value = "587";
            overComponents.SmtpEMailAddress.Value = "bank@example.org";
            Assert.Equal("587", components["SMTP_PortID"]);
            Assert.Equal("bank@example.org", new SmtPobjCompositeReadOnly(components).Value.SmtpEMailAddress);

            ReturnVarCompositeData last = new ReturnVarCompositeData();
            // The full-events composite also calls its synchronizer on each component write, so
            // last ends up holding both Dollar3 and String2.
            ReturnVarCompositeWithFullEvents returnVar = new ReturnVarCompositeWithFullEvents(new ReturnVarCompositeData(),
                new ValueSynchronizer<ReturnVarCompositeData>((value, key) => last = value));
            returnVar.Dollar3.Value = 1.5m;
            returnVar.String2.Value = "b";
            Assert.Equal(1.5m, last.Dollar3);
            Assert.Equal("b", last.String2);
        }
    }
}

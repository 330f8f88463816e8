// Tests of the EzBankReconciliation application assembly (001), through its own proxies, on the in-memory stand-in of
// GP's Dexterity runtime. `Host` plays GP: it reaches product 7096's dictionary by name, as the runtime does.
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Applications;
using Microsoft.Dexterity.Applications.DynamicsDictionary;
using Microsoft.Dexterity.Applications.EzBankReconciliationDictionary;
using Microsoft.Dexterity.Bridge;
using Xunit;

namespace Dexterity.Tests
{
    public class DexterityTests
    {
        /// <summary>
        /// Each read builds a new DictionaryRoot for product 7096, and resources are reached
        /// through it by their Dexterity names. An assertion made through Host therefore checks
        /// what landed in the dictionary, not what the proxy itself holds.
        /// </summary>
        private static DictionaryRoot Host { get { return new DictionaryRoot(7096, false); } }

        [Fact]
        public void ContainerReachesEachResourceUnderItsDexterityNameInProduct7096()
        {
            // The typed proxy for the work table's Import ID field belongs to product 7096's
            // dictionary. A value written through it must read back through Host under the table
            // name TWO_BankTrxRec_WORK and the column name "Import ID".
            FieldReadWrite<string> importId = EzBankReconciliation.Tables.TwoBankTrxRecWork.ImportId;
            Assert.Equal(7096, importId.Dictionary.ProductId);
            importId.Value = "IMP-1";
            Assert.Equal("IMP-1", ((FieldReadOnly<string>)Host.Tables["TWO_BankTrxRec_WORK"].Fields["Import ID"]).Value);

            int posted = 0;
            // Two handlers. onPost counts how often the procedure runs. quote wraps its input in
            // single quotes and doubles any quote inside, so O'Brien becomes 'O''Brien'.
            TrigCmReconcileFormPostProcedure.InvokeEventHandler onPost = (s, e) => posted++;
            RwQuoteInStringFunction.InvokeEventHandler quote = (s, e) => e.result = "'" + e.inParam1.Replace("'", "''") + "'";
            EzBankReconciliation.Procedures.TrigCmReconcileFormPost.InvokeAfterOriginal += onPost;
            EzBankReconciliation.Functions.RwQuoteInString.InvokeBeforeOriginal += quote;
            try
            {
                // Running the procedure by name through Host fires the handler that was added on
                // the proxy. This shows that both paths reach the same script.
                Host.Procedures["TRIG_CM_Reconcile_Form_POST"].Invoke(new Argument[0]);
                // For a function call, args[0] is the return slot and the real parameters start at
                // args[1]. The handler's e.result therefore comes back in args[0].Value.
                Argument[] args = { new Argument(), new Argument { Value = "O'Brien" } };
                Host.Functions["rw_QuoteInString"].Invoke(args);
                Assert.Equal(1, posted);
                Assert.Equal("'O''Brien'", args[0].Value);
            }
            finally
            {
                // The handlers are removed in finally so they do not stay on the proxies after
                // this test, even when an assertion fails.
                EzBankReconciliation.Procedures.TrigCmReconcileFormPost.InvokeAfterOriginal -= onPost;
                EzBankReconciliation.Functions.RwQuoteInString.InvokeBeforeOriginal -= quote;
            }
        }

        [Fact]
        public void TableProxyFieldsAreBoundToTheirTableAndColumn()
        {
            // Three fields of different types are written through the global table proxy. The
            // transaction type and description are strings; CM Trx Type is read back as a short.
            TwoBankRecTransactionTypesTable types = EzBankReconciliation.Tables.TwoBankRecTransactionTypes;
            types.TransactionTypeString.Value = "DEP";
            types.CmTrxType.Value = 3;
            types.Description.Value = "Deposit";
            Table table = Host.Tables["TWO_BankRec_Transaction_Types"];
            Assert.Equal("DEP", ((FieldReadOnly<string>)table.Fields["Transaction Type String"]).Value);
            Assert.Equal(3, ((FieldReadOnly<short>)table.Fields["CM Trx Type"]).Value);
            Assert.Equal("Deposit", ((FieldReadOnly<string>)table.Fields["Description"]).Value);
        }

        [Fact]
        public void WindowFieldsKeepTheirValueAndRaiseChange()
        {
            // The window proxy is reached through the form proxy. Its fields keep the values
            // written to them.
            TwoProgressForm.TwoProgressWindow window = EzBankReconciliation.Forms.TwoProgress.TwoProgress;
            List<object> senders = new List<object>();
            EventHandler onChange = (s, e) => senders.Add(s);
            // The handler is attached only while 40 is written and is removed before 50 is
            // written. Change is therefore recorded once, and the stored value is still the last
            // one written.
            window.LocalProgress.Change += onChange;
            window.LocalProgress.Value = 40;
            window.LocalProgress.Change -= onChange;
            window.LocalProgress.Value = 50;
            Assert.Single(senders);
            Assert.Equal(50, ((FieldReadOnly<short>)Host.Forms["TWO_Progress"].Windows["TWO_Progress"].Fields["(L) Progress"]).Value);

            TwoBankRecTransactionTypesLookupForm.TwoBankRecTransactionTypesLookupWindow lookup =
                EzBankReconciliation.Forms.TwoBankRecTransactionTypesLookup.TwoBankRecTransactionTypesLookup;
            lookup.SortBy.Value = 2;
            Assert.Equal(2, lookup.SortBy.Value);
            // IsAnchored being true is taken to mean that the button proxy is bound to a real
            // field on the lookup window.
            Assert.True(lookup.SelectButton.IsAnchored);
        }

        [Fact]
        public void ScrollingWindowLineEventsAndIsChanged()
        {
            TwoCrystalReportsLookupForm.TwoCrystalReportsLookupScrollScrollingWindow scroll =
                EzBankReconciliation.Forms.TwoCrystalReportsLookup.TwoCrystalReportsLookup.TwoCrystalReportsLookupScroll;
            ScrollingWindow hostScroll = Host.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"]
                .ScrollingWindows["TWO_Crystal_Reports_Lookup_Scroll"];
            // IsChanged is cleared first, so the assertion below can only be satisfied by the
            // ReportName write.
            scroll.IsChanged = false;
            scroll.ReportName.Value = "Reconcile";
            Assert.True(scroll.IsChanged);

            List<string> seen = new List<string>();
            // This before-original handler records "before" and cancels the line delete.
            System.ComponentModel.CancelEventHandler cancel = (s, e) => { seen.Add("before"); e.Cancel = true; };
            EventHandler after = (s, e) => seen.Add("after");
            scroll.LineDeleteBeforeOriginal += cancel;
            scroll.LineDeleteAfterOriginal += after;
            scroll.LineEnterAfterOriginal += after;
            try
            {
                // Because the delete is cancelled, RunLineScript returns false and the delete's
                // after-original handler never runs. The only "after" in seen therefore comes from
                // the LineEnter call, which returns true.
                Assert.False(hostScroll.RunLineScript(TriggerType.LineDelete));
                Assert.True(hostScroll.RunLineScript(TriggerType.LineEnter));
                Assert.Equal(new[] { "before", "after" }, seen);
            }
            finally
            {
                scroll.LineDeleteBeforeOriginal -= cancel;
                scroll.LineDeleteAfterOriginal -= after;
                scroll.LineEnterAfterOriginal -= after;
            }
        }

        [Fact]
        public void ProcedureHandlersGetTypedArgumentsAndSetOutArguments()
        {
            // buffer is the form-level table. It is passed as the procedure's in-out table
            // argument, so handlers act on this same buffer.
            TwoBankRecTransactionTypesForm form = EzBankReconciliation.Forms.TwoBankRecTransactionTypes;
            TwoBankRecTransactionTypesForm.SaveRecordProcedure save = form.Procedures.SaveRecord;
            TwoBankRecTransactionTypesTable buffer = form.Tables.TwoBankRecTransactionTypes;
            buffer.TransactionTypeString.Value = "WDL";
            List<string> order = new List<string>();
            // The before handler sees WDL, which was written to the buffer above, and sets
            // Description in that buffer.
            TwoBankRecTransactionTypesForm.SaveRecordProcedure.InvokeEventHandler before = (s, e) =>
            {
                order.Add("before " + e.inoutParam1.TransactionTypeString.Value);
                e.inoutParam1.Description.Value = "Withdrawal";
            };
            // The after handler sees outParam2 as false because nothing set it earlier. It then
            // sets it to true, and that value reaches the caller's saved.
            TwoBankRecTransactionTypesForm.SaveRecordProcedure.InvokeEventHandler after = (s, e) =>
            {
                order.Add("after " + e.outParam2);
                e.outParam2 = true;
            };
            save.InvokeBeforeOriginal += before;
            save.InvokeAfterOriginal += after;
            try
            {
                bool saved;
                save.Invoke(buffer, out saved);
                Assert.True(saved);
                Assert.Equal(new[] { "before WDL", "after False" }, order);
                // The description written by the before handler shows up in the caller's buffer
                // once Invoke returns.
                Assert.Equal("Withdrawal", buffer.Description.Value);
            }
            finally
            {
                save.InvokeBeforeOriginal -= before;
                save.InvokeAfterOriginal -= after;
            }
        }

        [Fact]
        public void FunctionReturnsTheResultItsHandlersSet()
        {
            FnConvToDateFunction convToDate = EzBankReconciliation.Functions.FnConvToDate;
            // The before handler parses the text with the format passed as the second argument.
            // The after handler then adds inParam4 days to that result. With a day of 15 and 1
            // passed last, the function returns day 16.
            FnConvToDateFunction.InvokeEventHandler before = (s, e) => e.result = DateTime.ParseExact(e.inoutParam1, e.inParam2, null);
            FnConvToDateFunction.InvokeEventHandler after = (s, e) => e.result = e.result.AddDays(e.inParam4);
            convToDate.InvokeBeforeOriginal += before;
            convToDate.InvokeAfterOriginal += after;
            try
            {
                string text = "15/12/2026";
                Assert.Equal(new DateTime(2026, 12, 16), convToDate.Invoke(ref text, "dd/MM/yyyy", "/", 1));
            }
            finally
            {
                convToDate.InvokeBeforeOriginal -= before;
                convToDate.InvokeAfterOriginal -= after;
            }
        }

        [Fact]
        public void AnchoredCompositeShapesShareOneValueAndRaiseChange()
        {
            // Both composite proxies are built over one CompositeField. A value written through
            // the proxy with events is read back through the read-only proxy.
            CompositeField field = (CompositeField)Host.Forms["Composite_Test"].Windows["Composite_Test"].Fields["SMTP Settings"];
            SmtPobjCompositeWithEvents withEvents = new SmtPobjCompositeWithEvents(field);
            SmtPobjCompositeReadOnly readOnly = new SmtPobjCompositeReadOnly(field);
            int changes = 0;
            withEvents.Change += (s, e) => changes++;
            SmtPobjCompositeData data = new SmtPobjCompositeData();
            data.SmtpServerId = "mail.example.org";
            data.SmtpPortId = "587";
            data.SmtpEnableSsl = true;
            // Assigning the whole value once is expected to raise Change six times. SmtpUserId was
            // never set, so it reads back as an empty string.
            withEvents.Value = data;

            Assert.Equal("mail.example.org", readOnly.SmtpServerId.Value);
            Assert.True(readOnly.SmtpEnableSsl.Value);
            Assert.Equal("", readOnly.Value.SmtpUserId);
            Assert.Equal(6, changes);
            // ToArgument identifies the composite by the field's full name as the handle, together
            // with product 7096.
            Argument argument = readOnly.ToArgument();
            Assert.Equal(field.FullName, argument.Handle);
            Assert.Equal(7096, argument.ProductId);

            Window window = Host.Forms["Composite_Test"].Windows["Composite_Test"];
            // The return-variable composite is written one component at a time through one proxy.
            // A second, read-only proxy over the same field returns those components as a data
            // value.
            ReturnVarCompositeWithFullEvents returnVar = new ReturnVarCompositeWithFullEvents((CompositeField)window.Fields["Return Var"]);
            returnVar.Dollar1.Value = 12.5m;
            returnVar.String1.Value = "matched";
            ReturnVarCompositeData read = new ReturnVarCompositeReadOnly((CompositeField)window.Fields["Return Var"]).Value;
            Assert.Equal(12.5m, read.Dollar1);
            Assert.Equal("matched", read.String1);
        }

        [Fact]
        public void CommandFormExposesItsCommands()
        {
            // The command proxies are the same objects that Host returns by command name. Two
            // different commands resolve to different objects.
            CommandsTwoForm.FormCommands commands = EzBankReconciliation.Forms.CommandsTwo.Commands;
            Assert.Same(Host.Forms["commands_TWO"].Commands["Registration"], commands.Registration);
            Assert.Same(Host.Forms["commands_TWO"].Commands["ToolbarDRAVONIX"], commands.ToolbarDravonix);
            Assert.NotSame(commands.SetupWizard, commands.DravonixWindow);
        }
    }
}

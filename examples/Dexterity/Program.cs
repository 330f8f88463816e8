// Plays a Dynamics GP .NET add-in using the EzBankReconciliation application assembly, against the in-memory stand-in
// of GP's Dexterity runtime (stubs/DexterityBridge). GP's own sanScript does not run here: the add-in's handlers do
// the work, before and after an original that does nothing.
using System;
using System.Globalization;
using Microsoft.Dexterity.Applications;
using Microsoft.Dexterity.Applications.DynamicsDictionary;
using Microsoft.Dexterity.Applications.EzBankReconciliationDictionary;
using Microsoft.Dexterity.Bridge;

namespace DexterityExample
{
    internal static class Program
    {
        private static void Main()
        {
            // 1. The container reaches each resource under its Dexterity name, in product 7096's dictionary.
            TwoBankRecTransactionTypesTable types = EzBankReconciliation.Tables.TwoBankRecTransactionTypes;
            Console.WriteLine("1 dictionary: product {0}; {1}", types.Description.Dictionary.ProductId, types.Description.FullName);

            // 2. Table buffers: global, private (Clone) and the form's own.
            types.TransactionTypeString.Value = "DEP";
            types.Description.Value = "Deposit";
            types.CmTrxType.Value = 1;
            TwoBankRecTransactionTypesTable privateBuffer = types.Clone();
            privateBuffer.TransactionTypeString.Value = "WDL";
            TwoBankRecTransactionTypesForm typesForm = EzBankReconciliation.Forms.TwoBankRecTransactionTypes;
            TwoBankRecTransactionTypesTable formBuffer = typesForm.Tables.TwoBankRecTransactionTypes;
            formBuffer.TransactionTypeString.Value = "CHK";
            Console.WriteLine("2 tables: global {0} '{1}' type {2}; private {3}; form-level {4}",
                EzBankReconciliation.Tables.TwoBankRecTransactionTypes.TransactionTypeString.Value, types.Description.Value,
                types.CmTrxType.Value, privateBuffer.TransactionTypeString.Value, formBuffer.TransactionTypeString.Value);

            // 3. A window's typed fields and their events; Dispose removes the form from the dictionary.
            TwoProgressForm progress = EzBankReconciliation.Forms.TwoProgress;
            int changes = 0;
            progress.TwoProgress.LocalProgress.Change += (s, e) => changes++;
            progress.TwoProgress.LocalTxtMessage.Value = "Importing bank file";
            progress.TwoProgress.LocalProgress.Value = 40;
            string shown = progress.TwoProgress.LocalTxtMessage.Value + " " + progress.TwoProgress.LocalProgress.Value + "%";
            progress.Dispose();
            Console.WriteLine("3 window: '{0}', {1} change event(s); after Dispose the message is '{2}'",
                shown, changes, EzBankReconciliation.Forms.TwoProgress.TwoProgress.LocalTxtMessage.Value);

            // 4. A scrolling window: the host runs its line scripts, the add-in handles them.
            TwoBankRecTransactionTypesLookupForm.TwoBankRecTransactionTypesLookupScrollScrollingWindow scroll =
                EzBankReconciliation.Forms.TwoBankRecTransactionTypesLookup.TwoBankRecTransactionTypesLookup.TwoBankRecTransactionTypesLookupScroll;
            string lineSeen = null;
            scroll.LineChangeAfterOriginal += (s, e) => lineSeen = scroll.TransactionTypeString.Value;
            scroll.TransactionTypeString.Value = "DEP";
            bool changed = scroll.IsChanged;
            new DictionaryRoot(7096, false).Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"]
                .ScrollingWindows["TWO_BankRec_TransactionTypes_Lookup_Scroll"].RunLineScript(TriggerType.LineChange);
            Console.WriteLine("4 scrolling window: IsChanged {0}; line change handled for '{1}'", changed, lineSeen);

            // 5. A procedure: the handlers see the caller's table buffer and set the out argument.
            TwoBankRecTransactionTypesForm.DisplayExistingRecordProcedure display = typesForm.Procedures.DisplayExistingRecord;
            string seen = null;
            display.InvokeBeforeOriginal += (s, e) => seen = e.inoutParam1.TransactionTypeString.Value;
            display.InvokeAfterOriginal += (s, e) => e.outParam2 = e.inoutParam1.TransactionTypeString.Value == "CHK";
            bool existing;
            display.Invoke(formBuffer, out existing);
            Console.WriteLine("5 procedure DisplayExistingRecord: handler saw '{0}', out existing = {1}", seen, existing);

            // 6. A function: the before-handler computes the result, the after-handler rewrites the inout argument.
            FnConvToDateFunction convToDate = EzBankReconciliation.Functions.FnConvToDate;
            convToDate.InvokeBeforeOriginal += (s, e) =>
                e.result = DateTime.ParseExact(e.inoutParam1.Replace(e.inParam3, "/"), e.inParam2, CultureInfo.InvariantCulture);
            convToDate.InvokeAfterOriginal += (s, e) => e.inoutParam1 = e.result.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture);
            string text = "15.12.2026";
            DateTime date = convToDate.Invoke(ref text, "dd/MM/yyyy", ".", 1);
            Console.WriteLine("6 function fn_conv_to_date: returned {0:yyyy-MM-dd}, inout text now '{1}'", date, text);

            // 7. Composites: one passed to a script, one kept in step with its component collection.
            FnGetAcctStrFunction acctStr = EzBankReconciliation.Functions.FnGetAcctStr;
            acctStr.InvokeBeforeOriginal += (s, e) =>
                e.result = e.inOptionalParam1["Segment 1"] + "-" + e.inOptionalParam1["Segment 2"] + " (index " + e.inOptionalParam2 + ")";
            ComponentValueCollection account = new ComponentValueCollection();
            account.Add("Segment 1", "000");
            account.Add("Segment 2", "1100");
            string accountString = acctStr.Invoke(new AccountNumberCompositeReadOnly(account), 12);
            SmtPobjCompositeData smtpData = new SmtPobjCompositeData();
            smtpData.SmtpServerId = "smtp.example.org";
            smtpData.SmtpPortId = "25";
            ComponentValueCollection smtpComponents = (ComponentValueCollection)((SmtPobjCompositeReadOnly)smtpData).ToArgument().Value;
            SmtPobjComposite smtp = new SmtPobjComposite(smtpComponents);
            smtp.SmtpPortId.Value = "587";
            Console.WriteLine("7 composites: account string '{0}'; SMTPobj {1}:{2}, components hold port {3}",
                accountString, smtp.Value.SmtpServerId, smtp.Value.SmtpPortId, smtpComponents["SMTP_PortID"]);

            // 8. Commands of the command form.
            CommandsTwoForm commands = EzBankReconciliation.Forms.CommandsTwo;
            Console.WriteLine("8 commands: {0}; {1}", commands.Commands.Registration.FullName, commands.Commands.SetupWizard.FullName);
        }
    }
}

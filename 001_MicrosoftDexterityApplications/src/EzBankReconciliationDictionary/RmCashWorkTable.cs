/*
 * Exposes the RM_Cash_WORK table to .NET code as a proxy over a Dexterity Bridge Table. The proxy
 * is bound either to the dictionary-level table or to the copy owned by a named form. The Table is
 * looked up lazily the first time WrappedTable is read, and every typed field property goes
 * through that getter, so the first field access is what binds the proxy. The Clone overloads
 * build new proxies that carry a Table cloned from this one, and _Instance supplies one shared
 * proxy with no form name. Field properties return typed FieldReadWrite handles rather than
 * values, so reads and writes go through each handle.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    public class RmCashWorkTable : global::Microsoft.Dexterity.Bridge.TableProxy {
        /// <summary>
        /// Builds the new proxy through the private constructor, so its formName is null, and
        /// assigns the cloned Table straight to its backing field. Because wrappedTable is then
        /// non-null, the new proxy's getter returns that clone and never repeats the dictionary or
        /// form lookup. Reading WrappedTable here first resolves this proxy's own table if it was
        /// still unbound.
        /// </summary>
        public RmCashWorkTable Clone() {
            var retVal = new RmCashWorkTable();
            retVal.wrappedTable = WrappedTable.Clone();
            return retVal;
        }
        /// <summary>
        /// Same steps as the parameterless Clone, but the TableReferenceValue is handed to the
        /// Bridge Table's Clone overload. The new proxy again skips the lazy lookup because its
        /// wrappedTable is set directly.
        /// </summary>
        public RmCashWorkTable Clone(global::Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
            var retVal = new RmCashWorkTable();
            retVal.wrappedTable = WrappedTable.Clone(arg);
            return retVal;
        }

        /// <summary>
        /// Lets code in the same assembly bind this proxy to the RM_Cash_WORK table of the form
        /// with this name. The name is only stored here and is first used when WrappedTable is
        /// read.
        /// </summary>
        internal RmCashWorkTable(string formName) {
            this.formName = formName;
        }

        /// <summary>
        /// Leaves formName null, which makes WrappedTable resolve the dictionary-level table. Used
        /// by _Instance and by both Clone overloads, where the Clone overloads then overwrite the
        /// cache directly.
        /// </summary>
        private RmCashWorkTable() {
        }

        /// <summary>
        /// Null selects the dictionary-level table, and any other value selects that form's table.
        /// It is assigned only in the internal constructor.
        /// </summary>
        private string formName;

        /// <summary>
        /// Cache for the resolved or cloned Table. Once it is non-null it is returned as is, and
        /// formName is no longer consulted.
        /// </summary>
        private global::Microsoft.Dexterity.Bridge.Table wrappedTable;

        /// <summary>
        /// Provides the underlying <see cref="global::Microsoft.Dexterity.Bridge.Table" /> instance.
        /// </summary>
        protected override global::Microsoft.Dexterity.Bridge.Table WrappedTable {
            get {
                // The lookup runs only while the cache is empty, so later reads reuse the same
                // Table object.
                if ((this.wrappedTable == null)) {
                    if ((this.formName == null)) {
                        // With no form name, the table comes from the dictionary's global table
                        // collection by its internal name, through the root inherited from the
                        // base proxy.
                        this.wrappedTable = root.Dictionary.Tables["RM_Cash_WORK"];
                    }
                    else {
                        // With a form name, the lookup goes first to that form and then to its
                        // table of the same internal name. For example, a proxy built with
                        // formName "X" resolves Forms["X"].Tables["RM_Cash_WORK"].
                        this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["RM_Cash_WORK"];
                    }
                }
                return this.wrappedTable;
            }
        }

        /// <summary>
        /// Backing field for _Instance. It is filled on the first read and then kept.
        /// </summary>
        private static RmCashWorkTable instance;

        /// <summary>
        /// Provides a shared instance of this table.  This instance is used only for access to constants and statics.
        /// </summary>
        [global::System.CLSCompliant(false)]
        public static RmCashWorkTable _Instance {
            get {
                // Created on first access with the private constructor, so the shared proxy has no
                // form name and resolves the dictionary-level table if a field is read through it.
                if ((instance == null)) {
                    instance = new RmCashWorkTable();
                }
                return instance;
            }
        }
        /// <summary>
        /// Batch Number
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Batch Number")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> BatchNumber {
            get {
                // Each field property repeats this pattern: it reads WrappedTable, which may
                // trigger the lazy table lookup, indexes Fields by the same name given in
                // OriginalNameAttribute, and casts to FieldReadWrite of the type chosen for that
                // field. The string key and the type argument must stay in step with the
                // dictionary definition for the cast to hold.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Batch Number"]));
            }
        }
        /// <summary>
        /// Batch Source
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Batch Source")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> BatchSource {
            get {
                // The Fields lookup and the cast run again on every read of a property. A caller
                // that uses one field many times can keep the returned handle instead.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Batch Source"]));
            }
        }
        /// <summary>
        /// Document Number
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Document Number")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> DocumentNumber {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Document Number"]));
            }
        }
        /// <summary>
        /// Customer Number
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Customer Number")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> CustomerNumber {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Customer Number"]));
            }
        }
        /// <summary>
        /// RM Document Type-All
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("RM Document Type-All")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<short> RmDocumentTypeAll {
            get {
                // Typed as short, so values pass through the handle as 16-bit integers.
                // CashReceiptType, OnHold and PostingStatus below use the same type.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(WrappedTable.Fields["RM Document Type-All"]));
            }
        }
        /// <summary>
        /// Document Date
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Document Date")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<global::System.DateTime> DocumentDate {
            get {
                // Dates come back as System.DateTime through the handle. LastEditDate and
                // GlPostingDate below follow the same pattern.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<global::System.DateTime>)(WrappedTable.Fields["Document Date"]));
            }
        }
        /// <summary>
        /// Cash Receipt Type
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Cash Receipt Type")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<short> CashReceiptType {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(WrappedTable.Fields["Cash Receipt Type"]));
            }
        }
        /// <summary>
        /// Check Number
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Check Number")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> CheckNumber {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Check Number"]));
            }
        }
        /// <summary>
        /// Checkbook ID
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Checkbook ID")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> CheckbookId {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Checkbook ID"]));
            }
        }
        /// <summary>
        /// Credit Card ID
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Credit Card ID")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> CreditCardId {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Credit Card ID"]));
            }
        }
        /// <summary>
        /// Discount Amount For Check
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Discount Amount For Check")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> DiscountAmountForCheck {
            get {
                // This and the other amount properties are typed decimal, so arithmetic on them
                // through the handles stays in decimal rather than floating point.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Discount Amount For Check"]));
            }
        }
        /// <summary>
        /// Currency ID
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Currency ID")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> CurrencyId {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Currency ID"]));
            }
        }
        /// <summary>
        /// Non Distributed Amount
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Non Distributed Amount")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> NonDistributedAmount {
            get {
                // Same decimal pattern, with its own dictionary field name.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Non Distributed Amount"]));
            }
        }
        /// <summary>
        /// Transaction Description
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Transaction Description")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> TransactionDescription {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Transaction Description"]));
            }
        }
        /// <summary>
        /// On Hold
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("On Hold")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<short> OnHold {
            get {
                // Typed short even though it reads as a yes/no setting, while Posted below uses
                // bool. The two flags are therefore read and written with different value types.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(WrappedTable.Fields["On Hold"]));
            }
        }
        /// <summary>
        /// Posted
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Posted")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<bool> Posted {
            get {
                // A bool handle, unlike the short OnHold field above.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(WrappedTable.Fields["Posted"]));
            }
        }
        /// <summary>
        /// Note Index
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Note Index")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> NoteIndex {
            get {
                // Typed decimal rather than an integer type, so values read or written through
                // this handle are decimal.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Note Index"]));
            }
        }
        /// <summary>
        /// Last Edit Date
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Last Edit Date")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<global::System.DateTime> LastEditDate {
            get {
                // Same DateTime pattern as DocumentDate.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<global::System.DateTime>)(WrappedTable.Fields["Last Edit Date"]));
            }
        }
        /// <summary>
        /// Last User to Edit
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Last User to Edit")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> LastUserToEdit {
            get {
                // A string handle like the other text fields in this proxy.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Last User to Edit"]));
            }
        }
        /// <summary>
        /// Original Trx Amount
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Original Trx Amount")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> OriginalTrxAmount {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Original Trx Amount"]));
            }
        }
        /// <summary>
        /// Current Trx Amount
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Current Trx Amount")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> CurrentTrxAmount {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Current Trx Amount"]));
            }
        }
        /// <summary>
        /// Write Off Amount
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Write Off Amount")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> WriteOffAmount {
            get {
                // Another decimal amount, kept separate from DiscountTakenAmount and the other
                // amount fields by its own dictionary name.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Write Off Amount"]));
            }
        }
        /// <summary>
        /// Discount Taken Amount
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Discount Taken Amount")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> DiscountTakenAmount {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Discount Taken Amount"]));
            }
        }
        /// <summary>
        /// Discount Available Taken
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Discount Available Taken")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> DiscountAvailableTaken {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Discount Available Taken"]));
            }
        }
        /// <summary>
        /// PPS Amount Deducted
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("PPS Amount Deducted")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> PpsAmountDeducted {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["PPS Amount Deducted"]));
            }
        }
        /// <summary>
        /// GST Discount Amount
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("GST Discount Amount")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> GstDiscountAmount {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["GST Discount Amount"]));
            }
        }
        /// <summary>
        /// RM TRX Posting Error Messages
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("RM TRX Posting Error Messages")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<int> RmTrxPostingErrorMessages {
            get {
                // The posting error message fields are typed int, which is wider than the short
                // status fields in this proxy.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(WrappedTable.Fields["RM TRX Posting Error Messages"]));
            }
        }
        /// <summary>
        /// RM Dist Posting Error Messages
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("RM Dist Posting Error Messages")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<int> RmDistPostingErrorMessages {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(WrappedTable.Fields["RM Dist Posting Error Messages"]));
            }
        }
        /// <summary>
        /// GL Posting Date
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("GL Posting Date")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<global::System.DateTime> GlPostingDate {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<global::System.DateTime>)(WrappedTable.Fields["GL Posting Date"]));
            }
        }
        /// <summary>
        /// RM TRX Posting Error Messages 2
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("RM TRX Posting Error Messages 2")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<int> RmTrxPostingErrorMessages2 {
            get {
                // A separate int field with its own dictionary name. It is distinct from RM TRX
                // Posting Error Messages, not another name for it.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(WrappedTable.Fields["RM TRX Posting Error Messages 2"]));
            }
        }
        /// <summary>
        /// Posting Status
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Posting Status")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<short> PostingStatus {
            get {
                // Typed short like RmDocumentTypeAll, so the status passes through the handle as a
                // 16-bit integer.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(WrappedTable.Fields["Posting Status"]));
            }
        }
        /// <summary>
        /// EFT Flag
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("EFT Flag")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<bool> EftFlag {
            get {
                // The last field of the proxy. Like Posted, it uses a bool handle.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(WrappedTable.Fields["EFT Flag"]));
            }
        }
    }
}

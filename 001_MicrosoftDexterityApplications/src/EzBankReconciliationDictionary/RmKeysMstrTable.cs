/*
 * Wraps the RM_Keys_MSTR table as a typed proxy over a Bridge Table. The Table is resolved lazily
 * from the dictionary, or from a named form, and cached after first use. Typed FieldReadWrite
 * handles are exposed for its columns. The Clone overloads hand a new proxy an already-cloned
 * Table, and _Instance gives one shared proxy with no form name. Every field property resolves the
 * table on demand, so no setup call is needed before a field is read.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    public class RmKeysMstrTable : global::Microsoft.Dexterity.Bridge.TableProxy {
        /// <summary>
        /// The new proxy gets the cloned Table placed straight into its cache, so it never performs
        /// its own dictionary or form lookup.
        /// </summary>
        public RmKeysMstrTable Clone() {
            var retVal = new RmKeysMstrTable();
            retVal.wrappedTable = WrappedTable.Clone();
            return retVal;
        }
        public RmKeysMstrTable Clone(global::Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
            var retVal = new RmKeysMstrTable();
            retVal.wrappedTable = WrappedTable.Clone(arg);
            return retVal;
        }

        /// <summary>
        /// The stored form name is first used when WrappedTable is read.
        /// </summary>
        internal RmKeysMstrTable(string formName) {
            this.formName = formName;
        }

        private RmKeysMstrTable() {
        }

        private string formName;

        /// <summary>
        /// Once this is set, by lookup or by Clone, the getter returns it unchanged.
        /// </summary>
        private global::Microsoft.Dexterity.Bridge.Table wrappedTable;

        /// <summary>
        /// Provides the underlying <see cref="global::Microsoft.Dexterity.Bridge.Table" /> instance.
        /// </summary>
        protected override global::Microsoft.Dexterity.Bridge.Table WrappedTable {
            get {
                if ((this.wrappedTable == null)) {
                    if ((this.formName == null)) {
                        // A null formName, as with _Instance and clones, selects the
                        // dictionary-level table.
                        this.wrappedTable = root.Dictionary.Tables["RM_Keys_MSTR"];
                    }
                    else {
                        // A non-null formName resolves the table through that form, for example
                        // Forms["X"].Tables["RM_Keys_MSTR"] for formName "X".
                        this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["RM_Keys_MSTR"];
                    }
                }
                return this.wrappedTable;
            }
        }

        private static RmKeysMstrTable instance;

        /// <summary>
        /// Provides a shared instance of this table.  This instance is used only for access to constants and statics.
        /// </summary>
        [global::System.CLSCompliant(false)]
        public static RmKeysMstrTable _Instance {
            get {
                if ((instance == null)) {
                    // Built once with the private constructor and reused on later reads.
                    instance = new RmKeysMstrTable();
                }
                return instance;
            }
        }
        /// <summary>
        /// Document Number
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Document Number")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> DocumentNumber {
            get {
                // The Fields key and the FieldReadWrite type argument must match the dictionary
                // field for the cast to hold. Each read repeats the lookup.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Document Number"]));
            }
        }
        /// <summary>
        /// RM Document Type-All
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("RM Document Type-All")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<short> RmDocumentTypeAll {
            get {
                // Typed short; DocumentStatus below uses the same type.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(WrappedTable.Fields["RM Document Type-All"]));
            }
        }
        /// <summary>
        /// Document Status
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Document Status")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<short> DocumentStatus {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(WrappedTable.Fields["Document Status"]));
            }
        }
        /// <summary>
        /// Batch Source
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Batch Source")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> BatchSource {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Batch Source"]));
            }
        }
        /// <summary>
        /// TRX Source
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TRX Source")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> TrxSource {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["TRX Source"]));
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
        /// Check Number
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Check Number")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<string> CheckNumber {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Check Number"]));
            }
        }
        /// <summary>
        /// Document Date
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Document Date")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<global::System.DateTime> DocumentDate {
            get {
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<global::System.DateTime>)(WrappedTable.Fields["Document Date"]));
            }
        }
        /// <summary>
        /// IsNegQtySOPInvoice
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("IsNegQtySOPInvoice")]
        public global::Microsoft.Dexterity.Bridge.FieldReadWrite<bool> IsNegQtySopInvoice {
            get {
                // The bool handle is keyed by the exact dictionary name "IsNegQtySOPInvoice",
                // which differs in case from the property name.
                return ((global::Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(WrappedTable.Fields["IsNegQtySOPInvoice"]));
            }
        }
    }
}

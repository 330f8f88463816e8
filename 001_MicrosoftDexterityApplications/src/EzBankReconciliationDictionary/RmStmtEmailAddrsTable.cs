/*
 * Wraps the dictionary table "rmStmtEmailAddrs" in a typed proxy whose properties return accessors
 * for its customer number, email type and recipient fields. The table is looked up lazily, either
 * at dictionary level or under a named form, and cached on the object. _Instance shares one
 * dictionary-level proxy, and Clone copies are given an already resolved table.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    
    
    public class RmStmtEmailAddrsTable : Microsoft.Dexterity.Bridge.TableProxy {
        
        private string formName;
        
        private static RmStmtEmailAddrsTable instance;
        
        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        
        /// <summary>
        /// The copy gets its own clone of the wrapped table, so it does not depend on this proxy's
        /// formName or its cached field.
        /// </summary>
        public RmStmtEmailAddrsTable Clone() {
            RmStmtEmailAddrsTable result = new RmStmtEmailAddrsTable();
            result.wrappedTable = this.WrappedTable.Clone();
            return result;
        }
        
        public RmStmtEmailAddrsTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
            RmStmtEmailAddrsTable result = new RmStmtEmailAddrsTable();
            result.wrappedTable = this.WrappedTable.Clone(arg);
            return result;
        }
        
        internal RmStmtEmailAddrsTable(string formName) {
            this.formName = formName;
        }
        
        private RmStmtEmailAddrsTable() {
        }
        
        /// <summary>
        /// Resolved once: a null formName reads root.Dictionary.Tables, otherwise the named form's
        /// Tables, both keyed by "rmStmtEmailAddrs". A null result is not cached.
        /// </summary>
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
            get {
                if (wrappedTable == null) {
                    if (formName == null) {
                        wrappedTable = (Microsoft.Dexterity.Bridge.Table)root.Dictionary.Tables["rmStmtEmailAddrs"];
                    }
                    else {
                        wrappedTable = (Microsoft.Dexterity.Bridge.Table)root.Dictionary.Forms[formName].Tables["rmStmtEmailAddrs"];
                    }
                }
                return wrappedTable;
            }
        }
        
        /// <summary>
        /// Created on first read through the private constructor, so it always targets the
        /// dictionary-level table.
        /// </summary>
        [System.CLSCompliant(false)]
        public static RmStmtEmailAddrsTable _Instance {
            get {
                if (instance == null) { instance = new RmStmtEmailAddrsTable();}
                return instance;
            }
        }
        
        /// <summary>Customer Number</summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Customer Number")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> CustomerNumber {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Customer Number"];
            }
        }
        
        /// <summary>
        /// Typed as short, unlike the two string fields; the cast throws InvalidCastException if
        /// the dictionary field holds another type. What each value means is not defined in this
        /// class.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Email Type")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> EmailType {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<short>)this.WrappedTable.Fields["Email Type"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Email Recipient")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> EmailRecipient {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Email Recipient"];
            }
        }
    }
}

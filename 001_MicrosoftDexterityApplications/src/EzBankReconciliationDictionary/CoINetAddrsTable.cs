/*
 * Exposes the dictionary table "coINetAddrs" to .NET code as a typed proxy: each property fetches
 * one named field from the wrapped table and casts it to a string field accessor. The wrapped
 * table is resolved lazily on first use, either from the dictionary's own table collection or,
 * when a form name was passed to the internal constructor, from that form's tables. After that it
 * is cached for the life of the object. The static _Instance gives one shared dictionary-level
 * proxy, while Clone produces separate proxies that carry an already resolved table and so never
 * repeat the lookup.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    
    
    public class CoINetAddrsTable : Microsoft.Dexterity.Bridge.TableProxy {
        
        /// <summary>
        /// Null selects the dictionary-level table; a non-null value names the form whose copy of
        /// the table is used. It is set only by the internal constructor and never changed
        /// afterward.
        /// </summary>
        private string formName;
        
        /// <summary>
        /// Backing store for _Instance, created on first read with a null form name.
        /// </summary>
        private static CoINetAddrsTable instance;
        
        /// <summary>
        /// Cached result of the lookup in WrappedTable; null until the first access, or preset by
        /// Clone on a new proxy.
        /// </summary>
        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        
        /// <summary>
        /// Builds a new proxy through the private constructor and hands it a clone of this proxy's
        /// table, resolving this proxy's table first if it has not been read yet. Because the
        /// copy's wrappedTable is already set, its null formName is never consulted.
        /// </summary>
        public CoINetAddrsTable Clone() {
            CoINetAddrsTable result = new CoINetAddrsTable();
            result.wrappedTable = this.WrappedTable.Clone();
            return result;
        }
        
        /// <summary>
        /// Same as Clone() except that arg is passed on to the wrapped table's Clone overload,
        /// which decides what the reference value selects.
        /// </summary>
        public CoINetAddrsTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
            CoINetAddrsTable result = new CoINetAddrsTable();
            result.wrappedTable = this.WrappedTable.Clone(arg);
            return result;
        }
        
        /// <summary>
        /// Used within the assembly to create a proxy for the table as owned by the named form
        /// rather than the dictionary.
        /// </summary>
        internal CoINetAddrsTable(string formName) {
            this.formName = formName;
        }
        
        /// <summary>
        /// Leaves formName null, so an instance made here resolves the dictionary-level table
        /// unless wrappedTable is assigned directly, as Clone does.
        /// </summary>
        private CoINetAddrsTable() {
        }
        
        /// <summary>
        /// With formName "X" the first read returns
        /// root.Dictionary.Forms["X"].Tables["coINetAddrs"], and with formName null it returns
        /// root.Dictionary.Tables["coINetAddrs"]. Every later read returns the cached object. If a
        /// lookup yields null, nothing is cached and the next read repeats it.
        /// </summary>
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
            get {
                if (wrappedTable == null) {
                    if (formName == null) {
                        wrappedTable = (Microsoft.Dexterity.Bridge.Table)root.Dictionary.Tables["coINetAddrs"];
                    }
                    else {
                        wrappedTable = (Microsoft.Dexterity.Bridge.Table)root.Dictionary.Forms[formName].Tables["coINetAddrs"];
                    }
                }
                return wrappedTable;
            }
        }
        
        /// <summary>
        /// Marked not CLS-compliant because the public name begins with an underscore.
        /// </summary>
        [System.CLSCompliant(false)]
        public static CoINetAddrsTable _Instance {
            get {
                if (instance == null) { instance = new CoINetAddrsTable();}
                return instance;
            }
        }
        
        /// <summary>
        /// Each field property looks the field up by its dictionary name on every read, with no
        /// caching of its own. The explicit cast throws InvalidCastException if the stored field is
        /// not a string accessor. All the other properties in this class follow the same pattern.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Master Type")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> MasterType {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Master Type"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Master ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> MasterId {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Master ID"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Address Code")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> AddressCode {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Address Code"];
            }
        }
        
        /// <summary>
        /// INet1 through INet8 are eight separate fields reached by fixed names; nothing in this
        /// class treats them as a group or indexes them by number.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("INet1")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> INet1 {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["INet1"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("INet2")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> INet2 {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["INet2"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("INet3")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> INet3 {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["INet3"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("INet4")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> INet4 {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["INet4"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("INet5")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> INet5 {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["INet5"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("INet6")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> INet6 {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["INet6"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("INet7")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> INet7 {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["INet7"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("INet8")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> INet8 {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["INet8"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Messenger Address")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> MessengerAddress {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Messenger Address"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("INetInfo")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> INetInfo {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["INetInfo"];
            }
        }
        
        /// <summary>
        /// The To, Cc and Bcc fields are independent; nothing here links them or checks their
        /// contents.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Email To Address")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> EmailToAddress {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Email To Address"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Email Cc Address")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> EmailCcAddress {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Email Cc Address"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Email Bcc Address")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> EmailBccAddress {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Email Bcc Address"];
            }
        }
    }
}

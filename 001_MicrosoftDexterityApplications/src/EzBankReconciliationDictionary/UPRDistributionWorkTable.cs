/*
 * Presents the dictionary table "UPR_Distribution_WORK" as a typed proxy with string, short, int
 * and decimal field accessors. The first read of WrappedTable finds the table either in the
 * dictionary or, for a proxy built with a form name, in that form's tables, and caches it. Each
 * field property then fetches its field by exact dictionary name and casts it to the matching
 * accessor type on every read. _Instance supplies a shared dictionary-level proxy, and Clone
 * yields new proxies bound to a cloned table.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    
    
    public class UprDistributionWorkTable : Microsoft.Dexterity.Bridge.TableProxy {
        
        private string formName;
        
        private static UprDistributionWorkTable instance;
        
        /// <summary>
        /// Once set, it is never cleared or re-resolved, so a proxy stays bound to the first table
        /// it found.
        /// </summary>
        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        
        /// <summary>
        /// Forces resolution of this proxy's table before cloning it, then stores the clone
        /// directly in the new proxy so the lazy lookup is skipped there.
        /// </summary>
        public UprDistributionWorkTable Clone() {
            UprDistributionWorkTable result = new UprDistributionWorkTable();
            result.wrappedTable = this.WrappedTable.Clone();
            return result;
        }
        
        /// <summary>
        /// Differs from Clone() only in passing arg through to the wrapped table's Clone overload.
        /// </summary>
        public UprDistributionWorkTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
            UprDistributionWorkTable result = new UprDistributionWorkTable();
            result.wrappedTable = this.WrappedTable.Clone(arg);
            return result;
        }
        
        internal UprDistributionWorkTable(string formName) {
            this.formName = formName;
        }
        
        private UprDistributionWorkTable() {
        }
        
        /// <summary>
        /// For formName null the lookup is root.Dictionary.Tables["UPR_Distribution_WORK"]; for
        /// formName "X" it is root.Dictionary.Forms["X"].Tables["UPR_Distribution_WORK"]. A null
        /// result leaves the cache empty, so the next read tries again.
        /// </summary>
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
            get {
                if (wrappedTable == null) {
                    if (formName == null) {
                        wrappedTable = (Microsoft.Dexterity.Bridge.Table)root.Dictionary.Tables["UPR_Distribution_WORK"];
                    }
                    else {
                        wrappedTable = (Microsoft.Dexterity.Bridge.Table)root.Dictionary.Forms[formName].Tables["UPR_Distribution_WORK"];
                    }
                }
                return wrappedTable;
            }
        }
        
        /// <summary>
        /// Lazily created on first read; the private constructor leaves formName null, so this
        /// proxy always reads the dictionary-level table.
        /// </summary>
        [System.CLSCompliant(false)]
        public static UprDistributionWorkTable _Instance {
            get {
                if (instance == null) { instance = new UprDistributionWorkTable();}
                return instance;
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("User ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> UserId {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["User ID"];
            }
        }
        
        /// <summary>Source Code</summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Source Code")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> SourceCode {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Source Code"];
            }
        }
        
        /// <summary>Futa/Suta</summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Futa/Suta")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> FutaSuta {
            // The dictionary name contains a slash, which a C# identifier cannot, so the property
            // is named FutaSuta while the lookup still uses the exact name "Futa/Suta".
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Futa/Suta"];
            }
        }
        
        /// <summary>Department</summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Department")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> Department {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Department"];
            }
        }
        
        /// <summary>Job Title</summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Job Title")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> JobTitle {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Job Title"];
            }
        }
        
        /// <summary>Payroll Code</summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Payroll Code")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> PayrollCode {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Payroll Code"];
            }
        }
        
        /// <summary>
        /// A short accessor; the meaning of its values is not defined in this class.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("UPR Account Type")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> UprAccountType {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<short>)this.WrappedTable.Fields["UPR Account Type"];
            }
        }
        
        /// <summary>
        /// An int accessor, unlike the string and short fields around it; a mismatched field type
        /// makes the cast throw InvalidCastException.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Account Index")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> AccountIndex {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<int>)this.WrappedTable.Fields["Account Index"];
            }
        }
        
        /// <summary>Amount To Post</summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Amount To Post")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> AmountToPost {
            // Returned as a decimal accessor; no rounding or sign rule is applied here.
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)this.WrappedTable.Fields["Amount To Post"];
            }
        }
    }
}

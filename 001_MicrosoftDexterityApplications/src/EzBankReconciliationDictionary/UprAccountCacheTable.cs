/*
 * Provides typed access to the dictionary table "UPR_Account_Cache" through a proxy whose
 * properties return string, int and short field accessors. The wrapped table is located on first
 * use, either in the dictionary or in a named form's tables, and reused afterward. Several field
 * names match those in the UPR_Distribution_WORK proxy, but each class resolves its own table, so
 * its accessors refer only to that table's fields. _Instance and Clone work as in the other table
 * proxies.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    
    
    public class UprAccountCacheTable : Microsoft.Dexterity.Bridge.TableProxy {
        
        private string formName;
        
        private static UprAccountCacheTable instance;
        
        /// <summary>
        /// Filled by the first WrappedTable read or by Clone; every field property goes through it.
        /// </summary>
        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        
        public UprAccountCacheTable Clone() {
            UprAccountCacheTable result = new UprAccountCacheTable();
            result.wrappedTable = this.WrappedTable.Clone();
            return result;
        }
        
        /// <summary>
        /// Passes arg to the wrapped table's Clone overload and wraps the returned table in a new
        /// proxy whose formName stays null.
        /// </summary>
        public UprAccountCacheTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
            UprAccountCacheTable result = new UprAccountCacheTable();
            result.wrappedTable = this.WrappedTable.Clone(arg);
            return result;
        }
        
        internal UprAccountCacheTable(string formName) {
            this.formName = formName;
        }
        
        private UprAccountCacheTable() {
        }
        
        /// <summary>
        /// Chooses between the dictionary's Tables and Forms[formName].Tables only on the first
        /// successful read; later reads ignore formName entirely.
        /// </summary>
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
            get {
                if (wrappedTable == null) {
                    if (formName == null) {
                        wrappedTable = (Microsoft.Dexterity.Bridge.Table)root.Dictionary.Tables["UPR_Account_Cache"];
                    }
                    else {
                        wrappedTable = (Microsoft.Dexterity.Bridge.Table)root.Dictionary.Forms[formName].Tables["UPR_Account_Cache"];
                    }
                }
                return wrappedTable;
            }
        }
        
        /// <summary>
        /// The public name begins with an underscore, hence the CLS attribute; the instance is
        /// created on first read and then reused.
        /// </summary>
        [System.CLSCompliant(false)]
        public static UprAccountCacheTable _Instance {
            get {
                if (instance == null) { instance = new UprAccountCacheTable();}
                return instance;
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
        /// An int accessor, fetched by name on every read like the other fields.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Account Index")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> AccountIndex {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<int>)this.WrappedTable.Fields["Account Index"];
            }
        }
        
        /// <summary>
        /// A short accessor; a field of another type makes the cast throw.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("UPR Account Type")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> UprAccountType {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<short>)this.WrappedTable.Fields["UPR Account Type"];
            }
        }
        
        /// <summary>
        /// A string accessor read by the name "User ID", the same field name the other proxies use,
        /// but resolved against this proxy's own table.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("User ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> UserId {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["User ID"];
            }
        }
    }
}

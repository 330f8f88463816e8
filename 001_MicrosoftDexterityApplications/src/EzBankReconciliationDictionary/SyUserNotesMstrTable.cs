/*
 * Gives typed access to the dictionary table "SY_User_Notes_MSTR", exposing a user ID, separate
 * date and time fields, a boolean flag and a text field. Each property fetches its field by name
 * from a wrapped table that is looked up on first use and then cached. A null form name selects
 * the dictionary's table and a given one selects that form's copy. _Instance holds a shared
 * dictionary-level proxy, and Clone returns proxies bound to a cloned table.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    
    
    public class SyUserNotesMstrTable : Microsoft.Dexterity.Bridge.TableProxy {
        
        private string formName;
        
        private static SyUserNotesMstrTable instance;
        
        /// <summary>
        /// Stays null until WrappedTable first resolves it or Clone assigns it on a new proxy.
        /// </summary>
        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        
        public SyUserNotesMstrTable Clone() {
            SyUserNotesMstrTable result = new SyUserNotesMstrTable();
            result.wrappedTable = this.WrappedTable.Clone();
            return result;
        }
        
        /// <summary>
        /// arg is handed to the wrapped table's Clone overload unchanged; this method only wraps
        /// the result in a new proxy.
        /// </summary>
        public SyUserNotesMstrTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
            SyUserNotesMstrTable result = new SyUserNotesMstrTable();
            result.wrappedTable = this.WrappedTable.Clone(arg);
            return result;
        }
        
        internal SyUserNotesMstrTable(string formName) {
            this.formName = formName;
        }
        
        private SyUserNotesMstrTable() {
        }
        
        /// <summary>
        /// The form branch indexes Forms[formName] before the table name, so both the form and the
        /// table must exist under those names for the lookup to succeed.
        /// </summary>
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
            get {
                if (wrappedTable == null) {
                    if (formName == null) {
                        wrappedTable = (Microsoft.Dexterity.Bridge.Table)root.Dictionary.Tables["SY_User_Notes_MSTR"];
                    }
                    else {
                        wrappedTable = (Microsoft.Dexterity.Bridge.Table)root.Dictionary.Forms[formName].Tables["SY_User_Notes_MSTR"];
                    }
                }
                return wrappedTable;
            }
        }
        
        /// <summary>
        /// Shared by all callers of this property; it is built once through the private constructor
        /// with a null form name.
        /// </summary>
        [System.CLSCompliant(false)]
        public static SyUserNotesMstrTable _Instance {
            get {
                if (instance == null) { instance = new SyUserNotesMstrTable();}
                return instance;
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("User ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> UserId {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["User ID"];
            }
        }
        
        /// <summary>
        /// Date and Time are two separate DateTime accessors; nothing here combines them into one
        /// moment.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Date")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime> Date {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime>)this.WrappedTable.Fields["Date"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Time")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime> Time {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime>)this.WrappedTable.Fields["Time"];
            }
        }
        
        /// <summary>
        /// Cast to a bool accessor; a field of another type makes the cast throw.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("User Note Flag")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> UserNoteFlag {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)this.WrappedTable.Fields["User Note Flag"];
            }
        }
        
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Text Field")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> TextField {
            get {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)this.WrappedTable.Fields["Text Field"];
            }
        }
    }
}

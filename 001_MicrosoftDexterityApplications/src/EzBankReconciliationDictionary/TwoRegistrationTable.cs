/*
 * Gives typed access to one dictionary table through a TableProxy subclass. The WrappedTable
 * getter resolves the underlying Table on first read and caches it for every later read. It looks
 * in the dictionary's own tables when no form name was given, and in the named form's tables
 * otherwise. Each field property looks up a column by its name string on that cached table and
 * returns it as a typed read-write field, or wraps an array column. Clones skip the lookup because
 * they are handed an already cloned Table.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    using System;
    using Microsoft.Dexterity.Bridge;
    
    
    public class TwoRegistrationTable : TableProxy
    {
        /// <summary>
        /// Null for the shared instance and for clones; when set, it names the form whose table
        /// collection the lookup searches.
        /// </summary>
        private string formName;
        
        private static TwoRegistrationTable instance;
        
        private Table wrappedTable;
        
        public TwoRegistrationTable Clone()
        {
            TwoRegistrationTable clone = new TwoRegistrationTable();
            // Setting the field directly means the clone's WrappedTable getter finds it non-null
            // and never performs its own name-based lookup.
            clone.wrappedTable = this.WrappedTable.Clone();
            return clone;
        }
        
        public TwoRegistrationTable Clone(TableReferenceValue arg)
        {
            TwoRegistrationTable clone = new TwoRegistrationTable();
            clone.wrappedTable = this.WrappedTable.Clone(arg);
            return clone;
        }
        
        internal TwoRegistrationTable(string formName)
        {
            this.formName = formName;
        }
        
        private TwoRegistrationTable()
        {
        }
        
        protected override Table WrappedTable
        {
            get
            {
                // Resolution happens once per object; after this the cached Table is returned as
                // is.
                if ((this.wrappedTable == null))
                {
                    if ((this.formName == null))
                    {
                        this.wrappedTable = root.Dictionary.Tables["TWO_Registration"];
                    }
                    else
                    {
                        this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_Registration"];
                    }
                }
                return wrappedTable;
            }
        }
        
        [CLSCompliant(false)]
        public static TwoRegistrationTable _Instance
        {
            get
            {
                if ((instance == null))
                {
                    instance = new TwoRegistrationTable();
                }
                return instance;
            }
        }
        
        [OriginalNameAttribute("Site Name")]
        public FieldReadWrite<string> SiteName
        {
            get
            {
                return ((FieldReadWrite<string>)(WrappedTable.Fields["Site Name"]));
            }
        }
        
        [OriginalNameAttribute("Product ID")]
        public FieldReadWrite<short> ProductId
        {
            get
            {
                return ((FieldReadWrite<short>)(WrappedTable.Fields["Product ID"]));
            }
        }
        
        [OriginalNameAttribute("Registration_Keys")]
        public FieldArrayReadWrite<string> RegistrationKeys
        {
            get
            {
                // A fresh wrapper is built over the ArrayField on each read, whereas the scalar
                // properties return the field object itself after a cast.
                return new FieldArrayReadWrite<string>(((ArrayField)(WrappedTable.Fields["Registration_Keys"])));
            }
        }
        
        [OriginalNameAttribute("Registration Keys_Advanced")]
        public FieldArrayReadWrite<string> RegistrationKeysAdvanced
        {
            get
            {
                return new FieldArrayReadWrite<string>(((ArrayField)(WrappedTable.Fields["Registration Keys_Advanced"])));
            }
        }
    }
}

/*
 * Provides a typed proxy for one dictionary table, exposing two string columns and an integer
 * sequence column. Any column read first goes through WrappedTable, which finds the table by name
 * on its first call and stores it. It searches a form's tables when a form name was passed in, and
 * the dictionary's tables otherwise. Later reads reuse that stored Table, and clones receive a
 * copy made by Table.Clone.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    using System;
    using Microsoft.Dexterity.Bridge;
    
    
    public class TwoVirtualTablesFieldsTable : TableProxy
    {
        /// <summary>
        /// Read only inside WrappedTable, and only until the table has been resolved.
        /// </summary>
        private string formName;
        
        private static TwoVirtualTablesFieldsTable instance;
        
        private Table wrappedTable;
        
        public TwoVirtualTablesFieldsTable Clone()
        {
            TwoVirtualTablesFieldsTable clone = new TwoVirtualTablesFieldsTable();
            clone.wrappedTable = this.WrappedTable.Clone();
            return clone;
        }
        
        public TwoVirtualTablesFieldsTable Clone(TableReferenceValue arg)
        {
            TwoVirtualTablesFieldsTable clone = new TwoVirtualTablesFieldsTable();
            // The argument goes straight to Table.Clone; the new proxy keeps whatever Table that
            // call returns.
            clone.wrappedTable = this.WrappedTable.Clone(arg);
            return clone;
        }
        
        internal TwoVirtualTablesFieldsTable(string formName)
        {
            this.formName = formName;
        }
        
        private TwoVirtualTablesFieldsTable()
        {
        }
        
        protected override Table WrappedTable
        {
            get
            {
                if ((this.wrappedTable == null))
                {
                    if ((this.formName == null))
                    {
                        this.wrappedTable = root.Dictionary.Tables["TWO_Virtual_Tables_Fields"];
                    }
                    else
                    {
                        // The lookup relies on the form named by formName holding a table under
                        // exactly this name.
                        this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_Virtual_Tables_Fields"];
                    }
                }
                return wrappedTable;
            }
        }
        
        [CLSCompliant(false)]
        public static TwoVirtualTablesFieldsTable _Instance
        {
            get
            {
                if ((instance == null))
                {
                    // Created on the first read of _Instance and returned unchanged afterwards;
                    // nothing in this class resets it.
                    instance = new TwoVirtualTablesFieldsTable();
                }
                return instance;
            }
        }
        
        [OriginalNameAttribute("Table Alias Name")]
        public FieldReadWrite<string> TableAliasName
        {
            get
            {
                return ((FieldReadWrite<string>)(WrappedTable.Fields["Table Alias Name"]));
            }
        }
        
        [OriginalNameAttribute("Sequence Number")]
        public FieldReadWrite<int> SequenceNumber
        {
            get
            {
                // The cast assumes this column is exposed as an int field; a different field type
                // makes the cast throw InvalidCastException.
                return ((FieldReadWrite<int>)(WrappedTable.Fields["Sequence Number"]));
            }
        }
        
        [OriginalNameAttribute("Field Name")]
        public FieldReadWrite<string> FieldName
        {
            get
            {
                return ((FieldReadWrite<string>)(WrappedTable.Fields["Field Name"]));
            }
        }
    }
}

/*
 * Wraps a single dictionary table in a typed proxy with three columns. Every column property is
 * backed by a lazily resolved Table, looked up once by the table's name either at dictionary level
 * or inside a named form. Each property reads its column by name and casts it to the expected
 * field type. The static instance and both clone methods use the parameterless private
 * constructor, leaving the form name unset.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    using System;
    using Microsoft.Dexterity.Bridge;
    
    
    public class TwoTableConversionTempTable : TableProxy
    {
        private string formName;
        
        private static TwoTableConversionTempTable instance;
        
        private Table wrappedTable;
        
        public TwoTableConversionTempTable Clone()
        {
            TwoTableConversionTempTable clone = new TwoTableConversionTempTable();
            clone.wrappedTable = this.WrappedTable.Clone();
            return clone;
        }
        
        public TwoTableConversionTempTable Clone(TableReferenceValue arg)
        {
            TwoTableConversionTempTable clone = new TwoTableConversionTempTable();
            // The copy is given whatever Table.Clone returns for the supplied argument, not this
            // proxy's own Table reference.
            clone.wrappedTable = this.WrappedTable.Clone(arg);
            return clone;
        }
        
        /// <summary>
        /// Internal, so only code in the same assembly can bind a proxy to a form's version of this
        /// table.
        /// </summary>
        internal TwoTableConversionTempTable(string formName)
        {
            this.formName = formName;
        }
        
        private TwoTableConversionTempTable()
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
                        this.wrappedTable = root.Dictionary.Tables["TWO_TableConversion_TEMP"];
                    }
                    else
                    {
                        this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_TableConversion_TEMP"];
                    }
                }
                return wrappedTable;
            }
        }
        
        [CLSCompliant(false)]
        public static TwoTableConversionTempTable _Instance
        {
            get
            {
                if ((instance == null))
                {
                    // Built with the private constructor, so the shared instance always resolves
                    // the dictionary-level table and never a form's.
                    instance = new TwoTableConversionTempTable();
                }
                return instance;
            }
        }
        
        [OriginalNameAttribute("Setup Key")]
        public FieldReadWrite<short> SetupKey
        {
            get
            {
                // The explicit cast throws InvalidCastException if the object found under this
                // name is not a FieldReadWrite<short>.
                return ((FieldReadWrite<short>)(WrappedTable.Fields["Setup Key"]));
            }
        }
        
        [OriginalNameAttribute("Line Item Sequence")]
        public FieldReadWrite<int> LineItemSequence
        {
            get
            {
                return ((FieldReadWrite<int>)(WrappedTable.Fields["Line Item Sequence"]));
            }
        }
        
        [OriginalNameAttribute("Password")]
        public FieldReadWrite<string> Password
        {
            get
            {
                return ((FieldReadWrite<string>)(WrappedTable.Fields["Password"]));
            }
        }
    }
}

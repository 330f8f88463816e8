/*
 * Gives typed access to the fields of the table "TWO_BankRec_Transaction_Types". The table handle
 * is resolved lazily from either the dictionary or a named form and kept in the instance. Clones
 * receive a copied handle rather than repeating that lookup, and the shared _Instance always reads
 * from the dictionary-level table.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class TwoBankRecTransactionTypesTable : Microsoft.Dexterity.Bridge.TableProxy 
    {
        public TwoBankRecTransactionTypesTable Clone()
        {
            TwoBankRecTransactionTypesTable _Clone = new TwoBankRecTransactionTypesTable();
            // Reading WrappedTable first makes the source resolve its own handle if it has not
            // done so yet, so a fresh proxy can be cloned.
            _Clone.wrappedTable = WrappedTable.Clone();
            return _Clone;
        }
        public TwoBankRecTransactionTypesTable Clone (Microsoft.Dexterity.Bridge.TableReferenceValue arg)
        {
            TwoBankRecTransactionTypesTable _Clone = new TwoBankRecTransactionTypesTable();
            // The new proxy keeps whatever the wrapped table's Clone returns for this table
            // reference value.
            _Clone.wrappedTable = WrappedTable.Clone(arg);
            return _Clone;
        }
        private string formName;
        private static TwoBankRecTransactionTypesTable instance;
        private Microsoft.Dexterity.Bridge.Table wrappedTable;

        internal TwoBankRecTransactionTypesTable(string formName)
        {
            this.formName = formName;
        }
        /// <summary>
        /// This constructor leaves formName null, which the WrappedTable getter treats as a request
        /// for the dictionary-level table.
        /// </summary>
        private TwoBankRecTransactionTypesTable(){ }

        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    if (formName == null)
                    {
                        wrappedTable = root.Dictionary.Tables["TWO_BankRec_Transaction_Types"];
                    }
                    else
                    {
                         // Forms[formName] is indexed with the name given to the internal
                         // constructor.
                         wrappedTable = root.Dictionary.Forms[formName].Tables["TWO_BankRec_Transaction_Types"];
                    }
                }
                return wrappedTable;
            }
        }

        [System.CLSCompliant(false)]
        public static TwoBankRecTransactionTypesTable _Instance
        {
            get
            {
                if (instance == null)
                {
                    instance = new TwoBankRecTransactionTypesTable();
                }
                return instance;
            }
        }

        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Description")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> Description
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["Description"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("CM Trx Type")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> CmTrxType
        {
            get
            {
                // CM Trx Type is read as a 16-bit short, while the other two fields in this proxy
                // are strings.
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<short>)WrappedTable.Fields["CM Trx Type"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Transaction Type String")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> TransactionTypeString
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["Transaction Type String"];
            }
        }

}
}

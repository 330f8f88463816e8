/*
 * Maps the table "TWO_BankTrxImports_HIST" to typed properties, one per field, covering string,
 * date, decimal and integer fields. A lazily resolved and cached table handle sits behind every
 * property. The first getter or Clone call to touch WrappedTable decides from formName whether the
 * handle comes from the dictionary or from a form, and all later calls reuse it. It carries the
 * same fields as the proxy for "TWO_BankTrxImports_OPEN", plus Reconcile Number.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    /// <summary>
    /// Callers either use the shared _Instance or, inside this assembly, construct a proxy bound to
    /// a form.
    /// </summary>
    public class TwoBankTrxImportsHistTable : Microsoft.Dexterity.Bridge.TableProxy 
    {
        public TwoBankTrxImportsHistTable Clone()
        {
            TwoBankTrxImportsHistTable _Clone = new TwoBankTrxImportsHistTable();
            // The source's handle is resolved if needed before cloning, and the copy is stored
            // directly, so the clone never runs its own lookup.
            _Clone.wrappedTable = WrappedTable.Clone();
            return _Clone;
        }
        public TwoBankTrxImportsHistTable Clone (Microsoft.Dexterity.Bridge.TableReferenceValue arg)
        {
            TwoBankTrxImportsHistTable _Clone = new TwoBankTrxImportsHistTable();
            _Clone.wrappedTable = WrappedTable.Clone(arg);
            return _Clone;
        }
        private string formName;
        /// <summary>
        /// Holds the single proxy handed out by _Instance. It is created on first read and never
        /// replaced afterwards.
        /// </summary>
        private static TwoBankTrxImportsHistTable instance;
        /// <summary>
        /// Null until WrappedTable first runs, or set directly by Clone. Once set, it is returned
        /// as is.
        /// </summary>
        private Microsoft.Dexterity.Bridge.Table wrappedTable;

        internal TwoBankTrxImportsHistTable(string formName)
        {
            this.formName = formName;
        }
        private TwoBankTrxImportsHistTable(){ }

        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    if (formName == null)
                    {
                        // With formName null, the table is taken from the dictionary's own table
                        // collection by its fixed name.
                        wrappedTable = root.Dictionary.Tables["TWO_BankTrxImports_HIST"];
                    }
                    else
                    {
                         // The form name from the internal constructor selects which form's copy
                         // of the table this proxy reads.
                         wrappedTable = root.Dictionary.Forms[formName].Tables["TWO_BankTrxImports_HIST"];
                    }
                }
                return wrappedTable;
            }
        }

        [System.CLSCompliant(false)]
        public static TwoBankTrxImportsHistTable _Instance
        {
            get
            {
                if (instance == null)
                {
                    instance = new TwoBankTrxImportsHistTable();
                }
                return instance;
            }
        }

        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Import ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ImportId
        {
            get
            {
                // Every getter repeats the name lookup on WrappedTable.Fields and casts the
                // result. A rename in the dictionary has to be matched in both the attribute and
                // this string.
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["Import ID"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Checkbook ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> CheckbookId
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["Checkbook ID"];
            }
        }


        /// <summary>
        /// This field is read as int, and LinkID below uses the same type.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Sequence Number")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> SequenceNumber
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<int>)WrappedTable.Fields["Sequence Number"];
            }
        }


        /// <summary>
        /// Reconcile Number is held as decimal. It is the one field here that the OPEN proxy does
        /// not expose.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Reconcile Number")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> ReconcileNumber
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)WrappedTable.Fields["Reconcile Number"];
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


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Document Number")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> DocumentNumber
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["Document Number"];
            }
        }


        /// <summary>
        /// The field value surfaces as System.DateTime through the cast below.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("TRX Date")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime> TrxDate
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime>)WrappedTable.Fields["TRX Date"];
            }
        }


        /// <summary>
        /// Deposit Amount and TRX Amount are separate decimal fields, and nothing in this proxy
        /// combines or checks them.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Deposit Amount")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> DepositAmount
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)WrappedTable.Fields["Deposit Amount"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("TRX Amount")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> TrxAmount
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)WrappedTable.Fields["TRX Amount"];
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


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Ranking Value")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> RankingValue
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)WrappedTable.Fields["Ranking Value"];
            }
        }


        /// <summary>
        /// The attribute keeps the dictionary spelling LinkID, while the property uses C# casing.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("LinkID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> LinkId
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<int>)WrappedTable.Fields["LinkID"];
            }
        }

}
}

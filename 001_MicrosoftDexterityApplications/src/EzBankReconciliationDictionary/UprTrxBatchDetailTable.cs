/*
 * Exposes the dictionary table "UPR_TRX_Batch_Detail" through a typed proxy. The bridge table is
 * looked up lazily, by name, on the first use of WrappedTable. The lookup goes through a form's
 * tables when a form name was given, and through the dictionary's tables otherwise. _Instance is
 * created once and shared, while each Clone returns a fresh proxy holding a cloned bridge table.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class UprTrxBatchDetailTable : TableProxy
    {
        public UprTrxBatchDetailTable Clone()
        {
            var t = new UprTrxBatchDetailTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public UprTrxBatchDetailTable Clone(TableReferenceValue arg)
        {
            var t = new UprTrxBatchDetailTable();
            // Passes the argument unchanged to the bridge Clone; the new proxy never resolves a
            // name itself.
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal UprTrxBatchDetailTable(string formName)
        {
            this.formName = formName;
        }

        private static UprTrxBatchDetailTable instance;
        /// <summary>
        /// Only _Instance and the Clone methods use this constructor, so their formName is null.
        /// </summary>
        private UprTrxBatchDetailTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                // Caching here means the name lookup happens at most once per proxy.
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["UPR_TRX_Batch_Detail"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["UPR_TRX_Batch_Detail"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static UprTrxBatchDetailTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new UprTrxBatchDetailTable();
                 return instance;
            }
        }
    }
}

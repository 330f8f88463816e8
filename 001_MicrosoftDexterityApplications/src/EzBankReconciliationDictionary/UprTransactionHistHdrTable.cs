/*
 * Typed proxy for the dictionary table "UPR_Transaction_HIST_HDR". Its bridge table is resolved by
 * name on the first read of WrappedTable and reused from then on. A form name set at construction
 * routes the lookup through that form's tables rather than the dictionary's. The shared _Instance
 * has no form. Clone copies start out with their bridge table already assigned, so they do no
 * lookup of their own.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class UprTransactionHistHdrTable : TableProxy
    {
        public UprTransactionHistHdrTable Clone()
        {
            var t = new UprTransactionHistHdrTable();
            // this.WrappedTable may itself trigger the source proxy's first lookup before the
            // clone is made.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public UprTransactionHistHdrTable Clone(TableReferenceValue arg)
        {
            var t = new UprTransactionHistHdrTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal UprTransactionHistHdrTable(string formName)
        {
            this.formName = formName;
        }

        private static UprTransactionHistHdrTable instance;
        private UprTransactionHistHdrTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // A null formName picks the dictionary's table, and otherwise the named form's
                    // table.
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["UPR_Transaction_HIST_HDR"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["UPR_Transaction_HIST_HDR"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static UprTransactionHistHdrTable _Instance
        {
            get
            {
                 // Created on the first read and returned unchanged by every later read.
                 if (instance == null)
                    instance = new UprTransactionHistHdrTable();
                 return instance;
            }
        }
    }
}

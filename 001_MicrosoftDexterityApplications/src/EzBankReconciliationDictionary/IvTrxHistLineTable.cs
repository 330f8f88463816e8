/*
 * Gives typed access to the "IV_TRX_HIST_LINE" dictionary table. WrappedTable fetches the table by
 * name on first use and caches it. The form name held from construction decides whether the fetch
 * goes through a form or through the dictionary. Clones receive an already-resolved copy.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class IvTrxHistLineTable : TableProxy
    {
        public IvTrxHistLineTable Clone()
        {
            var t = new IvTrxHistLineTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public IvTrxHistLineTable Clone(TableReferenceValue arg)
        {
            var t = new IvTrxHistLineTable();
            // The copy comes from the bridge table's Clone with the given reference. Storing it in
            // wrappedTable directly bypasses the name lookup on the new proxy.
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal IvTrxHistLineTable(string formName)
        {
            // A non-null name here makes the later lookup use that form's Tables collection.
            this.formName = formName;
        }

        private static IvTrxHistLineTable instance;
        private IvTrxHistLineTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["IV_TRX_HIST_LINE"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["IV_TRX_HIST_LINE"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static IvTrxHistLineTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new IvTrxHistLineTable();
                 return instance;
            }
        }
    }
}

/*
 * Wraps the "IV_TRX_HIST_HDR" dictionary table. The bridge table is resolved lazily and cached. A
 * form name given at construction points the lookup at that form's table; a null form name points
 * it at the dictionary-level table. _Instance shares one dictionary-level proxy.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class IvTrxHistHdrTable : TableProxy
    {
        public IvTrxHistHdrTable Clone()
        {
            var t = new IvTrxHistHdrTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public IvTrxHistHdrTable Clone(TableReferenceValue arg)
        {
            var t = new IvTrxHistHdrTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal IvTrxHistHdrTable(string formName)
        {
            this.formName = formName;
        }

        private static IvTrxHistHdrTable instance;
        private IvTrxHistHdrTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // Example: an instance made with form name "X" reads
                    // Forms["X"].Tables["IV_TRX_HIST_HDR"], while _Instance reads
                    // Tables["IV_TRX_HIST_HDR"] directly.
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["IV_TRX_HIST_HDR"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["IV_TRX_HIST_HDR"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static IvTrxHistHdrTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new IvTrxHistHdrTable();
                 return instance;
            }
        }
    }
}

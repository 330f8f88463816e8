/*
 * Wraps the "IV_TRX_WORK_HDR" dictionary table. The first read of WrappedTable looks the table up,
 * either in the dictionary or in a named form, and stores it for reuse. _Instance returns one
 * shared dictionary-level proxy, and Clone produces independent proxies around copied tables.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class IvTrxWorkHdrTable : TableProxy
    {
        public IvTrxWorkHdrTable Clone()
        {
            var t = new IvTrxWorkHdrTable();
            // Going through WrappedTable means the source is resolved before it is copied. The
            // clone's own formName stays null and is never consulted.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public IvTrxWorkHdrTable Clone(TableReferenceValue arg)
        {
            var t = new IvTrxWorkHdrTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal IvTrxWorkHdrTable(string formName)
        {
            this.formName = formName;
        }

        private static IvTrxWorkHdrTable instance;
        private IvTrxWorkHdrTable()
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
                        wrappedTable = root.Dictionary.Tables["IV_TRX_WORK_HDR"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["IV_TRX_WORK_HDR"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static IvTrxWorkHdrTable _Instance
        {
            get
            {
                 // The private constructor leaves formName null, so this shared proxy binds to the
                 // dictionary-level table.
                 if (instance == null)
                    instance = new IvTrxWorkHdrTable();
                 return instance;
            }
        }
    }
}

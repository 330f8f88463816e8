/*
 * Wraps the "SOP_HDR_HIST" dictionary table. The underlying table is looked up lazily and cached,
 * either from the dictionary or from the form named at construction. Clone overloads copy the
 * resolved table into fresh proxies that never repeat the lookup.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SopHdrHistTable : TableProxy
    {
        public SopHdrHistTable Clone()
        {
            var t = new SopHdrHistTable();
            // WrappedTable resolves the source before the copy is made. The clone's null formName
            // is irrelevant because its wrappedTable is already filled.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public SopHdrHistTable Clone(TableReferenceValue arg)
        {
            var t = new SopHdrHistTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal SopHdrHistTable(string formName)
        {
            this.formName = formName;
        }

        private static SopHdrHistTable instance;
        private SopHdrHistTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // Example: formName "X" gives Forms["X"].Tables["SOP_HDR_HIST"]. A null
                    // formName gives Tables["SOP_HDR_HIST"].
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["SOP_HDR_HIST"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["SOP_HDR_HIST"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SopHdrHistTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new SopHdrHistTable();
                 return instance;
            }
        }
    }
}

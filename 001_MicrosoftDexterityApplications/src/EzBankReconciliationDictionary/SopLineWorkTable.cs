/*
 * Gives typed access to the "SOP_LINE_WORK" dictionary table. WrappedTable resolves the table
 * lazily, from the dictionary or from the form named at construction, and caches it. The Clone
 * overloads create new proxies already bound to copied tables.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SopLineWorkTable : TableProxy
    {
        public SopLineWorkTable Clone()
        {
            var t = new SopLineWorkTable();
            // Reading WrappedTable forces the source to resolve first. The clone's formName stays
            // null and is never used, since its wrappedTable is preset.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public SopLineWorkTable Clone(TableReferenceValue arg)
        {
            var t = new SopLineWorkTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal SopLineWorkTable(string formName)
        {
            this.formName = formName;
        }

        private static SopLineWorkTable instance;
        private SopLineWorkTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // Example: a proxy made with form name "X" reads
                    // Forms["X"].Tables["SOP_LINE_WORK"]. The shared _Instance reads
                    // Tables["SOP_LINE_WORK"].
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["SOP_LINE_WORK"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["SOP_LINE_WORK"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SopLineWorkTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new SopLineWorkTable();
                 return instance;
            }
        }
    }
}

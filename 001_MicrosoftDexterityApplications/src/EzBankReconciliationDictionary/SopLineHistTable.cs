/*
 * Wraps the "SOP_LINE_HIST" dictionary table. The table is resolved once by name, through a form
 * if one was given at construction, and cached in wrappedTable. _Instance keeps one
 * dictionary-level proxy, and clones hold their own copies of the resolved table.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SopLineHistTable : TableProxy
    {
        public SopLineHistTable Clone()
        {
            var t = new SopLineHistTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public SopLineHistTable Clone(TableReferenceValue arg)
        {
            var t = new SopLineHistTable();
            // The reference argument is handed to the bridge table's Clone. The copy is stored
            // directly, so the new proxy skips the name lookup.
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal SopLineHistTable(string formName)
        {
            this.formName = formName;
        }

        private static SopLineHistTable instance;
        private SopLineHistTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // Reached only while wrappedTable is still null. Once the table is found, this
                    // branch is not taken again.
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["SOP_LINE_HIST"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["SOP_LINE_HIST"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SopLineHistTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new SopLineHistTable();
                 return instance;
            }
        }
    }
}

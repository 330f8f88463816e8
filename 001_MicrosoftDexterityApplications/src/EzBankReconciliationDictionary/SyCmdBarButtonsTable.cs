/*
 * Gives typed access to the "syCmdBarButtons" dictionary table. WrappedTable fetches the table the
 * first time it is read, from the dictionary or from the form given at construction, and keeps it.
 * Clones are bound to copies of the resolved table from the start.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SyCmdBarButtonsTable : TableProxy
    {
        public SyCmdBarButtonsTable Clone()
        {
            var t = new SyCmdBarButtonsTable();
            // The source is resolved through WrappedTable before copying. Because the clone's
            // wrappedTable is set here, its null formName never triggers a lookup.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public SyCmdBarButtonsTable Clone(TableReferenceValue arg)
        {
            var t = new SyCmdBarButtonsTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal SyCmdBarButtonsTable(string formName)
        {
            this.formName = formName;
        }

        private static SyCmdBarButtonsTable instance;
        private SyCmdBarButtonsTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // A null formName, as set by the private constructor, selects the dictionary's
                    // own Tables collection.
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["syCmdBarButtons"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["syCmdBarButtons"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SyCmdBarButtonsTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new SyCmdBarButtonsTable();
                 return instance;
            }
        }
    }
}

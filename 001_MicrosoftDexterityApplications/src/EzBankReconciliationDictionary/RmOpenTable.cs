/*
 * Wraps the "RM_OPEN" dictionary table. The bridge table is fetched by name on first access and
 * cached. A form name supplied at construction makes the fetch go through that form. Clones start
 * out already bound to a copied table.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class RmOpenTable : TableProxy
    {
        public RmOpenTable Clone()
        {
            var t = new RmOpenTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public RmOpenTable Clone(TableReferenceValue arg)
        {
            // The bridge table's Clone does the copying with the given reference. The result goes
            // straight into the new proxy's field, so no name lookup happens there.
            var t = new RmOpenTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal RmOpenTable(string formName)
        {
            this.formName = formName;
        }

        private static RmOpenTable instance;
        private RmOpenTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // A null formName, as on _Instance and on clones, selects the dictionary-level
                    // table.
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["RM_OPEN"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["RM_OPEN"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static RmOpenTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new RmOpenTable();
                 return instance;
            }
        }
    }
}

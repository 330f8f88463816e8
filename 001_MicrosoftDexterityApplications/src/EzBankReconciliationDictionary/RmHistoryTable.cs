/*
 * Gives typed access to the "RM_HISTORY" dictionary table. The table is looked up once, either in
 * the dictionary or in the form passed to the internal constructor, and then reused. _Instance
 * keeps a single dictionary-level proxy for shared use.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class RmHistoryTable : TableProxy
    {
        public RmHistoryTable Clone()
        {
            var t = new RmHistoryTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public RmHistoryTable Clone(TableReferenceValue arg)
        {
            var t = new RmHistoryTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal RmHistoryTable(string formName)
        {
            this.formName = formName;
        }

        private static RmHistoryTable instance;
        private RmHistoryTable()
        {
        }

        /// <summary>
        /// Stays null until the first read of WrappedTable, unless a Clone overload preset it.
        /// </summary>
        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["RM_HISTORY"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["RM_HISTORY"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static RmHistoryTable _Instance
        {
            get
            {
                 // Built with the private constructor, so formName is null and the table comes
                 // from the dictionary's own Tables collection.
                 if (instance == null)
                    instance = new RmHistoryTable();
                 return instance;
            }
        }
    }
}

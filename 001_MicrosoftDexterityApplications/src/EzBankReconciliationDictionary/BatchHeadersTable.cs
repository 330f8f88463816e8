/*
 * Gives typed access to the "Batch_Headers" dictionary table. The bridge table is found by name on
 * the first read of WrappedTable and kept in wrappedTable. If the internal constructor was given a
 * non-null form name, the lookup goes through that form's tables. Otherwise it uses the
 * dictionary's own tables.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class BatchHeadersTable : TableProxy
    {
        /// <summary>
        /// Reading WrappedTable here resolves the source table first. The copy keeps a null
        /// formName, but because its wrappedTable is already set, its own lookup never runs.
        /// </summary>
        public BatchHeadersTable Clone()
        {
            var t = new BatchHeadersTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public BatchHeadersTable Clone(TableReferenceValue arg)
        {
            var t = new BatchHeadersTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal BatchHeadersTable(string formName)
        {
            this.formName = formName;
        }

        private static BatchHeadersTable instance;
        private BatchHeadersTable()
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
                        wrappedTable = root.Dictionary.Tables["Batch_Headers"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["Batch_Headers"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static BatchHeadersTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new BatchHeadersTable();
                 return instance;
            }
        }
    }
}

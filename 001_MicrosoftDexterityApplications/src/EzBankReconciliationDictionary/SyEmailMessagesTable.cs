/*
 * Gives typed access to the dictionary table "syEmailMessages". The bridge table is looked up by
 * name the first time WrappedTable is read, then reused. If the proxy was given a form name, the
 * table comes from that form's tables; otherwise it comes from the dictionary's own tables.
 * _Instance is one shared dictionary-level proxy.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SyEmailMessagesTable : TableProxy
    {
        public SyEmailMessagesTable Clone()
        {
            var t = new SyEmailMessagesTable();
            // Because wrappedTable is set here, the copy never runs the lookup itself, even though
            // its formName is null.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public SyEmailMessagesTable Clone(TableReferenceValue arg)
        {
            var t = new SyEmailMessagesTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal SyEmailMessagesTable(string formName)
        {
            this.formName = formName;
        }

        private static SyEmailMessagesTable instance;
        private SyEmailMessagesTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                // The lookup runs once; every later read returns the same bridge table.
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["syEmailMessages"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["syEmailMessages"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SyEmailMessagesTable _Instance
        {
            get
            {
                 // The proxy is built on the first read and returned by every later one.
                 if (instance == null)
                    instance = new SyEmailMessagesTable();
                 return instance;
            }
        }
    }
}

/*
 * Typed wrapper for the dictionary table "UPR_MSTR". The bridge table is resolved on demand the
 * first time WrappedTable is read, then kept for every later read. A form name chosen at
 * construction decides whether the table is found under that form or in the dictionary. The shared
 * _Instance is dictionary-level, and clones carry their own cloned bridge table.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class UprMstrTable : TableProxy
    {
        public UprMstrTable Clone()
        {
            var t = new UprMstrTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public UprMstrTable Clone(TableReferenceValue arg)
        {
            var t = new UprMstrTable();
            // The argument is forwarded as is to the bridge Clone, and the result is stored
            // without a lookup.
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal UprMstrTable(string formName)
        {
            this.formName = formName;
        }

        private static UprMstrTable instance;
        private UprMstrTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                // This check stops repeated name lookups; the first result is reused.
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["UPR_MSTR"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["UPR_MSTR"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static UprMstrTable _Instance
        {
            get
            {
                 // There is one proxy per process, created lazily here.
                 if (instance == null)
                    instance = new UprMstrTable();
                 return instance;
            }
        }
    }
}

/*
 * Exposes the dictionary table "UPR_Keys_MSTR" through a typed proxy. The proxy finds the bridge
 * table by name on the first read of WrappedTable and caches it. An instance created with a form
 * name searches that form's tables. _Instance searches the dictionary's tables and is created once
 * and shared. A Clone copy is handed its bridge table directly.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class UprKeysMstrTable : TableProxy
    {
        public UprKeysMstrTable Clone()
        {
            var t = new UprKeysMstrTable();
            // The copy's formName stays null, but that does not matter, because wrappedTable is
            // already set.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public UprKeysMstrTable Clone(TableReferenceValue arg)
        {
            var t = new UprKeysMstrTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        /// <summary>
        /// Creates a form-level proxy whose lookup runs under Forms[formName].
        /// </summary>
        internal UprKeysMstrTable(string formName)
        {
            this.formName = formName;
        }

        private static UprKeysMstrTable instance;
        private UprKeysMstrTable()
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
                        wrappedTable = root.Dictionary.Tables["UPR_Keys_MSTR"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["UPR_Keys_MSTR"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static UprKeysMstrTable _Instance
        {
            get
            {
                 // The proxy is built on the first access and reused afterwards.
                 if (instance == null)
                    instance = new UprKeysMstrTable();
                 return instance;
            }
        }
    }
}

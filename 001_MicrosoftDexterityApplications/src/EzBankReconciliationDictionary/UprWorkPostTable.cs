/*
 * Typed wrapper over the dictionary table "UPR_WORK_Post". The wrapper resolves the bridge table
 * by name when WrappedTable is first read and keeps the result. A form name given at construction
 * makes the lookup go through that form's tables. The shared _Instance and every clone have no
 * form name, but clones are given their cloned bridge table directly, so no lookup runs for them.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class UprWorkPostTable : TableProxy
    {
        public UprWorkPostTable Clone()
        {
            var t = new UprWorkPostTable();
            // Setting the field here is what makes the clone independent of any name lookup.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public UprWorkPostTable Clone(TableReferenceValue arg)
        {
            var t = new UprWorkPostTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        /// <summary>
        /// Creates a proxy whose table is found under Forms[formName] instead of the dictionary.
        /// </summary>
        internal UprWorkPostTable(string formName)
        {
            this.formName = formName;
        }

        private static UprWorkPostTable instance;
        private UprWorkPostTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // A null formName selects the dictionary-level table.
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["UPR_WORK_Post"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["UPR_WORK_Post"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static UprWorkPostTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new UprWorkPostTable();
                 return instance;
            }
        }
    }
}

/*
 * Wraps the dictionary table "SY_Security_Log" in a typed proxy whose bridge table is found by
 * name only when WrappedTable is first needed. A form name given at construction makes the lookup
 * go through that form's tables instead of the dictionary's. Clones receive an already-resolved
 * bridge table, and _Instance is a single shared proxy without a form.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SySecurityLogTable : TableProxy
    {
        public SySecurityLogTable Clone()
        {
            var t = new SySecurityLogTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        /// <summary>
        /// The TableReferenceValue is passed unchanged to the bridge table's Clone.
        /// </summary>
        public SySecurityLogTable Clone(TableReferenceValue arg)
        {
            var t = new SySecurityLogTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal SySecurityLogTable(string formName)
        {
            this.formName = formName;
        }

        private static SySecurityLogTable instance;
        /// <summary>
        /// Used by _Instance and both Clone overloads, so those proxies keep a null formName.
        /// </summary>
        private SySecurityLogTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // A null formName means the dictionary-level table; any other name indexes
                    // Forms.
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["SY_Security_Log"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["SY_Security_Log"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SySecurityLogTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new SySecurityLogTable();
                 return instance;
            }
        }
    }
}

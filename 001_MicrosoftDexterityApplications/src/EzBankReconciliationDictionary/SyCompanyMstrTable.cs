/*
 * Wraps the "SY_Company_MSTR" dictionary table. The table is resolved lazily by name and cached in
 * wrappedTable. A form name from the internal constructor routes the lookup through that form.
 * _Instance shares one dictionary-level proxy across callers.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SyCompanyMstrTable : TableProxy
    {
        public SyCompanyMstrTable Clone()
        {
            var t = new SyCompanyMstrTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public SyCompanyMstrTable Clone(TableReferenceValue arg)
        {
            var t = new SyCompanyMstrTable();
            // The bridge table's Clone takes the reference argument. Its result is stored straight
            // into the new proxy, so that proxy never looks the table up by name.
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal SyCompanyMstrTable(string formName)
        {
            this.formName = formName;
        }

        private static SyCompanyMstrTable instance;
        private SyCompanyMstrTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // Runs only on the first read. After that, the cached Table is returned
                    // unchanged.
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["SY_Company_MSTR"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["SY_Company_MSTR"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SyCompanyMstrTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new SyCompanyMstrTable();
                 return instance;
            }
        }
    }
}

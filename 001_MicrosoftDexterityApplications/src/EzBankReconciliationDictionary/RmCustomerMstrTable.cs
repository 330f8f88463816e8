/*
 * Wraps the "RM_Customer_MSTR" dictionary table. WrappedTable resolves the table lazily, through a
 * form if one was named at construction, and caches it. Proxies share nothing but the static
 * _Instance, and each clone holds its own copy of the resolved table.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class RmCustomerMstrTable : TableProxy
    {
        public RmCustomerMstrTable Clone()
        {
            var t = new RmCustomerMstrTable();
            // The source table is resolved before it is copied. The new proxy's wrappedTable is
            // preset, so its own null formName never triggers a lookup.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public RmCustomerMstrTable Clone(TableReferenceValue arg)
        {
            var t = new RmCustomerMstrTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal RmCustomerMstrTable(string formName)
        {
            this.formName = formName;
        }

        private static RmCustomerMstrTable instance;
        private RmCustomerMstrTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // This check runs only on the first read, because a resolved table is kept in
                    // wrappedTable afterwards.
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["RM_Customer_MSTR"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["RM_Customer_MSTR"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static RmCustomerMstrTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new RmCustomerMstrTable();
                 return instance;
            }
        }
    }
}

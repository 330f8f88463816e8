/*
 * Gives typed access to the "RM_Sales_WORK" dictionary table. WrappedTable resolves the table by
 * name the first time it is read and caches it. The form name captured by the internal constructor
 * decides whether the lookup goes through a form. _Instance shares one dictionary-level proxy.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class RmSalesWorkTable : TableProxy
    {
        public RmSalesWorkTable Clone()
        {
            var t = new RmSalesWorkTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public RmSalesWorkTable Clone(TableReferenceValue arg)
        {
            var t = new RmSalesWorkTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal RmSalesWorkTable(string formName)
        {
            // The name is kept only for the lazy lookup in WrappedTable. It has no effect once
            // wrappedTable is set.
            this.formName = formName;
        }

        private static RmSalesWorkTable instance;
        private RmSalesWorkTable()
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
                        wrappedTable = root.Dictionary.Tables["RM_Sales_WORK"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["RM_Sales_WORK"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static RmSalesWorkTable _Instance
        {
            get
            {
                 // First access creates the proxy with a null formName. Every later access returns
                 // that same object.
                 if (instance == null)
                    instance = new RmSalesWorkTable();
                 return instance;
            }
        }
    }
}

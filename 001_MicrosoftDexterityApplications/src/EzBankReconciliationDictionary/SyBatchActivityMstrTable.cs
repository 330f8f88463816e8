/*
 * Wraps the "SY_Batch_Activity_MSTR" dictionary table. The bridge table is looked up by name on
 * first use and cached. The internal constructor can point that lookup at a named form. The
 * parameterless path behind _Instance and Clone uses the dictionary-level table.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SyBatchActivityMstrTable : TableProxy
    {
        public SyBatchActivityMstrTable Clone()
        {
            var t = new SyBatchActivityMstrTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public SyBatchActivityMstrTable Clone(TableReferenceValue arg)
        {
            var t = new SyBatchActivityMstrTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal SyBatchActivityMstrTable(string formName)
        {
            // Only this constructor stores a form name. The value matters only until WrappedTable
            // has cached a table.
            this.formName = formName;
        }

        private static SyBatchActivityMstrTable instance;
        private SyBatchActivityMstrTable()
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
                        wrappedTable = root.Dictionary.Tables["SY_Batch_Activity_MSTR"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["SY_Batch_Activity_MSTR"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SyBatchActivityMstrTable _Instance
        {
            get
            {
                 // The proxy is created on first access with a null formName and reused on every
                 // call after that.
                 if (instance == null)
                    instance = new SyBatchActivityMstrTable();
                 return instance;
            }
        }
    }
}

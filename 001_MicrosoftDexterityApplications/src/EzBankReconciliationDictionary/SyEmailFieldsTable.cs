/*
 * Gives typed access to the "syEmailFields" dictionary table. WrappedTable looks the table up
 * once, either in the dictionary or in the form named at construction, and reuses the result.
 * _Instance and clones carry no form name, so only proxies from the internal constructor read a
 * form's table.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SyEmailFieldsTable : TableProxy
    {
        public SyEmailFieldsTable Clone()
        {
            var t = new SyEmailFieldsTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public SyEmailFieldsTable Clone(TableReferenceValue arg)
        {
            var t = new SyEmailFieldsTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal SyEmailFieldsTable(string formName)
        {
            // A non-null name here makes the lazy lookup use
            // Forms[formName].Tables["syEmailFields"] instead of the dictionary-level table.
            this.formName = formName;
        }

        private static SyEmailFieldsTable instance;
        private SyEmailFieldsTable()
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
                        wrappedTable = root.Dictionary.Tables["syEmailFields"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["syEmailFields"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SyEmailFieldsTable _Instance
        {
            get
            {
                 // First access builds the shared proxy with formName null. Later calls return
                 // that same instance.
                 if (instance == null)
                    instance = new SyEmailFieldsTable();
                 return instance;
            }
        }
    }
}

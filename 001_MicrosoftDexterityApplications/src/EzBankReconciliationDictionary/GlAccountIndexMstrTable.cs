/*
 * Gives typed access to the "GL_Account_Index_MSTR" dictionary table. On the first read,
 * WrappedTable looks the table up either in the dictionary or in the form named at construction,
 * then caches it. The Clone overloads build new proxies around copies of that cached table.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class GlAccountIndexMstrTable : TableProxy
    {
        public GlAccountIndexMstrTable Clone()
        {
            var t = new GlAccountIndexMstrTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public GlAccountIndexMstrTable Clone(TableReferenceValue arg)
        {
            // The TableReferenceValue goes to the bridge table's own Clone. The new proxy stores
            // the result directly, so it never needs a name lookup.
            var t = new GlAccountIndexMstrTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal GlAccountIndexMstrTable(string formName)
        {
            this.formName = formName;
        }

        private static GlAccountIndexMstrTable instance;
        private GlAccountIndexMstrTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                // Once wrappedTable is set, later reads return the same Table object without
                // asking the dictionary again.
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["GL_Account_Index_MSTR"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["GL_Account_Index_MSTR"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static GlAccountIndexMstrTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new GlAccountIndexMstrTable();
                 return instance;
            }
        }
    }
}

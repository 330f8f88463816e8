/*
 * Typed proxy over the dictionary table "SY_Users_MSTR". The bridge table is resolved lazily on
 * the first read of WrappedTable and then kept. The form name, when set, makes the lookup go
 * through that form's tables. Both Clone overloads skip the lookup by giving the new proxy the
 * cloned bridge table directly. _Instance holds one shared form-less proxy.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SyUsersMstrTable : TableProxy
    {
        public SyUsersMstrTable Clone()
        {
            var t = new SyUsersMstrTable();
            // Reading this.WrappedTable resolves the source table first if it has not been looked
            // up yet.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public SyUsersMstrTable Clone(TableReferenceValue arg)
        {
            var t = new SyUsersMstrTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        /// <summary>
        /// Gives a form-level proxy whose table is looked up in the named form.
        /// </summary>
        internal SyUsersMstrTable(string formName)
        {
            this.formName = formName;
        }

        private static SyUsersMstrTable instance;
        private SyUsersMstrTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                // Once this is set, formName is never read again.
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["SY_Users_MSTR"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["SY_Users_MSTR"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SyUsersMstrTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new SyUsersMstrTable();
                 return instance;
            }
        }
    }
}

/*
 * Gives typed access to the dictionary table "UPR_SETP_Account", looked up by name only on the
 * first read of WrappedTable and cached after that. Proxies built with a form name look under that
 * form; the others, including the shared _Instance, look in the dictionary. Each Clone returns a
 * new proxy that already holds the cloned bridge table.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class UprSetpAccountTable : TableProxy
    {
        public UprSetpAccountTable Clone()
        {
            var t = new UprSetpAccountTable();
            // Assigning the field directly keeps the null formName of the new proxy from causing a
            // lookup.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public UprSetpAccountTable Clone(TableReferenceValue arg)
        {
            var t = new UprSetpAccountTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal UprSetpAccountTable(string formName)
        {
            this.formName = formName;
        }

        private static UprSetpAccountTable instance;
        /// <summary>
        /// This parameterless constructor leaves formName null, which selects the dictionary-level
        /// table.
        /// </summary>
        private UprSetpAccountTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // Without a form name, the dictionary's own table list is used; with one, that
                    // form's tables are used.
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["UPR_SETP_Account"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["UPR_SETP_Account"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static UprSetpAccountTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new UprSetpAccountTable();
                 return instance;
            }
        }
    }
}

/*
 * Wraps the dictionary table "UPR_SETP_Info" in a typed proxy. The proxy fetches the bridge table
 * by name when WrappedTable is first read and keeps it afterwards. If a form name was supplied,
 * the fetch goes through that form's tables. _Instance is a single shared proxy at dictionary
 * level, and the Clone overloads hand their copies an already-cloned bridge table.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class UprSetpInfoTable : TableProxy
    {
        public UprSetpInfoTable Clone()
        {
            var t = new UprSetpInfoTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public UprSetpInfoTable Clone(TableReferenceValue arg)
        {
            var t = new UprSetpInfoTable();
            // The TableReferenceValue goes straight to the bridge Clone.
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        /// <summary>
        /// Form-level proxies come from here, and formName steers the lookup below.
        /// </summary>
        internal UprSetpInfoTable(string formName)
        {
            this.formName = formName;
        }

        private static UprSetpInfoTable instance;
        private UprSetpInfoTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                // After the first assignment, every call returns this same table.
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["UPR_SETP_Info"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["UPR_SETP_Info"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static UprSetpInfoTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new UprSetpInfoTable();
                 return instance;
            }
        }
    }
}

/*
 * Gives typed access to the "SOP_HDR_WORK" dictionary table. On the first read, WrappedTable
 * fetches the table by name and keeps it. A form name from the internal constructor routes the
 * fetch through that form's tables. _Instance and clones carry no form name.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class SopHdrWorkTable : TableProxy
    {
        public SopHdrWorkTable Clone()
        {
            var t = new SopHdrWorkTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public SopHdrWorkTable Clone(TableReferenceValue arg)
        {
            var t = new SopHdrWorkTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        /// <summary>
        /// Proxies built here are separate from the shared _Instance and read the named form's copy
        /// of the table.
        /// </summary>
        internal SopHdrWorkTable(string formName)
        {
            this.formName = formName;
        }

        private static SopHdrWorkTable instance;
        private SopHdrWorkTable()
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
                        wrappedTable = root.Dictionary.Tables["SOP_HDR_WORK"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["SOP_HDR_WORK"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static SopHdrWorkTable _Instance
        {
            get
            {
                 // The private constructor leaves formName null, so this shared proxy reads the
                 // dictionary-level table.
                 if (instance == null)
                    instance = new SopHdrWorkTable();
                 return instance;
            }
        }
    }
}

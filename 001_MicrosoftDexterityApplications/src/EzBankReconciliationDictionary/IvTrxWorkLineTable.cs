/*
 * Gives typed access to the "IV_TRX_WORK_LINE" dictionary table. The bridge table is resolved on
 * first use and cached in wrappedTable. The internal constructor can tie the proxy to a named
 * form's copy of the table. The parameterless path used by _Instance and Clone does not.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class IvTrxWorkLineTable : TableProxy
    {
        public IvTrxWorkLineTable Clone()
        {
            var t = new IvTrxWorkLineTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public IvTrxWorkLineTable Clone(TableReferenceValue arg)
        {
            var t = new IvTrxWorkLineTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        /// <summary>
        /// Only this constructor sets formName. It makes a separate proxy that is not the shared
        /// _Instance.
        /// </summary>
        internal IvTrxWorkLineTable(string formName)
        {
            this.formName = formName;
        }

        private static IvTrxWorkLineTable instance;
        private IvTrxWorkLineTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    // Example: with formName "X", the lookup is
                    // Forms["X"].Tables["IV_TRX_WORK_LINE"]. With null, it is
                    // Tables["IV_TRX_WORK_LINE"].
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["IV_TRX_WORK_LINE"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["IV_TRX_WORK_LINE"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static IvTrxWorkLineTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new IvTrxWorkLineTable();
                 return instance;
            }
        }
    }
}

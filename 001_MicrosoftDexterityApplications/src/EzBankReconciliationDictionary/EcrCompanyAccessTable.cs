/*
 * Wraps the "ECR_Company_Access" dictionary table. The shared instance, made by the private
 * constructor, reads the dictionary-level table. Instances made through the internal constructor
 * with a form name read that form's table instead. In both cases the lookup happens once and the
 * result is cached.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class EcrCompanyAccessTable : TableProxy
    {
        public EcrCompanyAccessTable Clone()
        {
            var t = new EcrCompanyAccessTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public EcrCompanyAccessTable Clone(TableReferenceValue arg)
        {
            var t = new EcrCompanyAccessTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal EcrCompanyAccessTable(string formName)
        {
            this.formName = formName;
        }

        private static EcrCompanyAccessTable instance;
        private EcrCompanyAccessTable()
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
                        wrappedTable = root.Dictionary.Tables["ECR_Company_Access"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["ECR_Company_Access"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static EcrCompanyAccessTable _Instance
        {
            get
            {
                 // Created on first access with formName left null, so the shared proxy resolves
                 // its table from the dictionary's Tables collection rather than from a form.
                 if (instance == null)
                    instance = new EcrCompanyAccessTable();
                 return instance;
            }
        }
    }
}

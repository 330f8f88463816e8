/*
 * Gives typed C# access to the ECR_Dependencies_temp table, either at dictionary level or in the
 * copy owned by a named form. The Bridge table is looked up on first use and cached in this proxy.
 * The three string fields are fetched by name from that table on every property read. Clone hands
 * a new proxy an already-resolved table, so the copy skips the lookup.
 */
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class EcrDependenciesTempTable : TableProxy
    {
        public EcrDependenciesTempTable Clone()
        {
            var t = new EcrDependenciesTempTable();
            // Setting the private field directly gives the copy a non-null table, so its
            // WrappedTable getter returns that table at once and never looks at the copy's null
            // formName.
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public EcrDependenciesTempTable Clone(TableReferenceValue arg)
        {
            var t = new EcrDependenciesTempTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        /// <summary>
        /// A non-null formName makes WrappedTable look the table up under that form instead of in
        /// the dictionary's own table list.
        /// </summary>
        internal EcrDependenciesTempTable(string formName)
        {
            this.formName = formName;
        }

        private static EcrDependenciesTempTable instance;
        private EcrDependenciesTempTable()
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
                        wrappedTable = root.Dictionary.Tables["ECR_Dependencies_temp"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["ECR_Dependencies_temp"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static EcrDependenciesTempTable _Instance
        {
            get
            {
                 // The shared instance is built with a null formName, so it resolves the
                 // dictionary-level table the first time a field is read.
                 if (instance == null)
                    instance = new EcrDependenciesTempTable();
                 return instance;
            }
        }

        [OriginalName("ObjectName")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ObjectName { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["ObjectName"]); } }

        [OriginalName("ObjectType")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ObjectType { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["ObjectType"]); } }

        [OriginalName("ObjectID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ObjectId { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["ObjectID"]); } }
    }
}

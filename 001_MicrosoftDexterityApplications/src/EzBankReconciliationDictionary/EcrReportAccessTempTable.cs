/*
 * Exposes the ECR_Report_Access_Temp table as a typed proxy with four string fields and one bool
 * field, each read by its dictionary name. The proxy can target the dictionary-level table or a
 * named form's copy. The underlying table is resolved on first use and then cached, and clones
 * receive their own already-resolved table.
 */
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class EcrReportAccessTempTable : TableProxy
    {
        public EcrReportAccessTempTable Clone()
        {
            var t = new EcrReportAccessTempTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public EcrReportAccessTempTable Clone(TableReferenceValue arg)
        {
            var t = new EcrReportAccessTempTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        /// <summary>
        /// Passing a form name ties this proxy to that form's copy of the table; the private
        /// constructor leaves it null, which selects the dictionary-level table.
        /// </summary>
        internal EcrReportAccessTempTable(string formName)
        {
            this.formName = formName;
        }

        private static EcrReportAccessTempTable instance;
        private EcrReportAccessTempTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        /// <summary>
        /// The name lookup runs only while wrappedTable is null; after the first read the cached
        /// Bridge table is returned, so later reads do no dictionary or form lookup.
        /// </summary>
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["ECR_Report_Access_Temp"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["ECR_Report_Access_Temp"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static EcrReportAccessTempTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new EcrReportAccessTempTable();
                 return instance;
            }
        }

        [OriginalName("ObjectName")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ObjectName { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["ObjectName"]); } }

        [OriginalName("ObjectID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ObjectId { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["ObjectID"]); } }

        [OriginalName("Allow Access")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> AllowAccess { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(WrappedTable.Fields["Allow Access"]); } }

        [OriginalName("User ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> UserId { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["User ID"]); } }

        [OriginalName("Database Name")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> DatabaseName { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Database Name"]); } }
    }
}

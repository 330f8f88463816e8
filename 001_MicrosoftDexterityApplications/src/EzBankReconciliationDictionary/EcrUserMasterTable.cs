/*
 * Wraps the ECR_User_Master table so that its User ID, User Name and Password fields can be read
 * and written as typed string fields. The table is found by name in the dictionary, or in a named
 * form when one was given. The result is cached on first use, and clones are handed their own
 * table directly.
 */
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class EcrUserMasterTable : TableProxy
    {
        public EcrUserMasterTable Clone()
        {
            var t = new EcrUserMasterTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        /// <summary>
        /// Works like the parameterless Clone, except that the Bridge table is cloned with the
        /// given TableReferenceValue; the new proxy has no form name.
        /// </summary>
        public EcrUserMasterTable Clone(TableReferenceValue arg)
        {
            var t = new EcrUserMasterTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        internal EcrUserMasterTable(string formName)
        {
            this.formName = formName;
        }

        private static EcrUserMasterTable instance;
        private EcrUserMasterTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        /// <summary>
        /// Resolves lazily and keeps the result, so the form-versus-dictionary choice is made once
        /// per proxy.
        /// </summary>
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["ECR_User_Master"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["ECR_User_Master"];
                }
                return wrappedTable;
            }
        }

        [CLSCompliant(false)]
        public static EcrUserMasterTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new EcrUserMasterTable();
                 return instance;
            }
        }

        /// <summary>
        /// Each read looks the field up by the exact dictionary name "User ID", which contains a
        /// space, and casts it. Reading any of these properties is what first forces WrappedTable
        /// to resolve.
        /// </summary>
        [OriginalName("User ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> UserId { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["User ID"]); } }

        [OriginalName("User Name")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> UserName { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["User Name"]); } }

        [OriginalName("Password")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> Password { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Password"]); } }
    }
}

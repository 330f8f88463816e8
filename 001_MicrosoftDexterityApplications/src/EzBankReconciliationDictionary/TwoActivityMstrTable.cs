/*
 * Exposes the table "TWO_Activity_MSTR" as a typed proxy whose properties each return one of its
 * fields as a read-write object with a fixed value type. WrappedTable finds the table handle on
 * first use, either at dictionary level or inside a named form, and caches it in the instance.
 * Clone and every field getter go through that getter, so whichever runs first triggers the
 * lookup.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class TwoActivityMstrTable : Microsoft.Dexterity.Bridge.TableProxy 
    {
        public TwoActivityMstrTable Clone()
        {
            TwoActivityMstrTable _Clone = new TwoActivityMstrTable();
            // The clone's formName stays null, but because its wrappedTable is set here, its own
            // getter never performs a lookup.
            _Clone.wrappedTable = WrappedTable.Clone();
            return _Clone;
        }
        public TwoActivityMstrTable Clone (Microsoft.Dexterity.Bridge.TableReferenceValue arg)
        {
            TwoActivityMstrTable _Clone = new TwoActivityMstrTable();
            _Clone.wrappedTable = WrappedTable.Clone(arg);
            return _Clone;
        }
        private string formName;
        private static TwoActivityMstrTable instance;
        private Microsoft.Dexterity.Bridge.Table wrappedTable;

        /// <summary>
        /// A non-null form name sends the lookup through that form's tables instead of the
        /// dictionary's.
        /// </summary>
        internal TwoActivityMstrTable(string formName)
        {
            this.formName = formName;
        }
        private TwoActivityMstrTable(){ }

        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                // The table is resolved once per instance and then reused by every later call.
                if (wrappedTable == null)
                {
                    if (formName == null)
                    {
                        wrappedTable = root.Dictionary.Tables["TWO_Activity_MSTR"];
                    }
                    else
                    {
                         wrappedTable = root.Dictionary.Forms[formName].Tables["TWO_Activity_MSTR"];
                    }
                }
                return wrappedTable;
            }
        }

        /// <summary>
        /// The proxy is built on first access with a null form name and then shared by every
        /// caller, so all of them use one dictionary-level proxy and its cached table.
        /// </summary>
        [System.CLSCompliant(false)]
        public static TwoActivityMstrTable _Instance
        {
            get
            {
                if (instance == null)
                {
                    instance = new TwoActivityMstrTable();
                }
                return instance;
            }
        }

        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Window Type")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> WindowType
        {
            get
            {
                // Each access repeats the lookup by name. The string matches the attribute above,
                // and the cast fixes the value type as short.
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<short>)WrappedTable.Fields["Window Type"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("User ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> UserId
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["User ID"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Company ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> CompanyId
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<short>)WrappedTable.Fields["Company ID"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Window Display Name")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> WindowDisplayName
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["Window Display Name"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Activity")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> Activity
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["Activity"];
            }
        }

}
}

/*
 * Exposes one dictionary table through a TableProxy with five string columns. The first time
 * WrappedTable is read, it decides whether the table comes from the dictionary's tables or from
 * those of the form passed to the internal constructor. It then keeps that Table for every later
 * call. Column properties read through it by name, and the shared instance and clones are created
 * without a form name.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    using System;
    using Microsoft.Dexterity.Bridge;
    
    
    public class TwoWindowSettingsMstrTable : TableProxy
    {
        /// <summary>
        /// Set only by the internal constructor; it stays null for objects made by _Instance or
        /// Clone.
        /// </summary>
        private string formName;
        
        private static TwoWindowSettingsMstrTable instance;
        
        private Table wrappedTable;
        
        public TwoWindowSettingsMstrTable Clone()
        {
            TwoWindowSettingsMstrTable clone = new TwoWindowSettingsMstrTable();
            // Reading WrappedTable here forces this proxy's own table to be resolved before it is
            // copied.
            clone.wrappedTable = this.WrappedTable.Clone();
            return clone;
        }
        
        public TwoWindowSettingsMstrTable Clone(TableReferenceValue arg)
        {
            TwoWindowSettingsMstrTable clone = new TwoWindowSettingsMstrTable();
            clone.wrappedTable = this.WrappedTable.Clone(arg);
            return clone;
        }
        
        internal TwoWindowSettingsMstrTable(string formName)
        {
            this.formName = formName;
        }
        
        private TwoWindowSettingsMstrTable()
        {
        }
        
        protected override Table WrappedTable
        {
            get
            {
                // Example: a proxy built with a form name resolves through that form's tables on
                // its first property read, and every later property read reuses the stored Table
                // without searching again.
                if ((this.wrappedTable == null))
                {
                    if ((this.formName == null))
                    {
                        this.wrappedTable = root.Dictionary.Tables["TWO_Window_Settings_MSTR"];
                    }
                    else
                    {
                        this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_Window_Settings_MSTR"];
                    }
                }
                return wrappedTable;
            }
        }
        
        [CLSCompliant(false)]
        public static TwoWindowSettingsMstrTable _Instance
        {
            get
            {
                if ((instance == null))
                {
                    // Lazily created and cached in the static field, so all callers of _Instance
                    // share one object and one resolved Table.
                    instance = new TwoWindowSettingsMstrTable();
                }
                return instance;
            }
        }
        
        [OriginalNameAttribute("Window Name")]
        public FieldReadWrite<string> WindowName
        {
            get
            {
                // Each read repeats the Fields lookup by name and the cast; no field object is
                // cached in this class.
                return ((FieldReadWrite<string>)(WrappedTable.Fields["Window Name"]));
            }
        }
        
        [OriginalNameAttribute("Form Name")]
        public FieldReadWrite<string> FormName
        {
            get
            {
                return ((FieldReadWrite<string>)(WrappedTable.Fields["Form Name"]));
            }
        }
        
        [OriginalNameAttribute("User ID")]
        public FieldReadWrite<string> UserId
        {
            get
            {
                return ((FieldReadWrite<string>)(WrappedTable.Fields["User ID"]));
            }
        }
        
        [OriginalNameAttribute("Field Name")]
        public FieldReadWrite<string> FieldName
        {
            get
            {
                return ((FieldReadWrite<string>)(WrappedTable.Fields["Field Name"]));
            }
        }
        
        [OriginalNameAttribute("Field Setting")]
        public FieldReadWrite<string> FieldSetting
        {
            get
            {
                return ((FieldReadWrite<string>)(WrappedTable.Fields["Field Setting"]));
            }
        }
    }
}

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    
    
    /// <summary>
    /// Represents a proxy object for the dictionary table &apos;SY_User_Company_Access_REL&apos;.
    /// </summary>
    public class SyUserCompanyAccessRelTable : Microsoft.Dexterity.Bridge.TableProxy {
        
        private string formName;
        
        private static SyUserCompanyAccessRelTable instance;
        
        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        
        /// <summary>
        /// Returns a new instance of this class that is based upon the same underlying Table object.
        /// </summary>
        public SyUserCompanyAccessRelTable Clone() {
            SyUserCompanyAccessRelTable result = new SyUserCompanyAccessRelTable();
            result.wrappedTable = this.WrappedTable.Clone();
            return result;
        }
        
        /// <summary>
        /// Returns a new instance of this class that is based upon the same underlying Table object.
        /// Allows separate or complex relationships to be used in Dexterity business logic.
        /// </summary>
        public SyUserCompanyAccessRelTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
            SyUserCompanyAccessRelTable result = new SyUserCompanyAccessRelTable();
            result.wrappedTable = this.WrappedTable.Clone(arg);
            return result;
        }
        
        internal SyUserCompanyAccessRelTable(string formName) {
            this.formName = formName;
        }
        
        private SyUserCompanyAccessRelTable() {
        }
        
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
            get {
                if ((this.wrappedTable == null)) {
                    if ((this.formName == null)) {
                        this.wrappedTable = Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Tables["SY_User_Company_Access_REL"];
                    }
                    else {
                        this.wrappedTable = Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms[this.formName].Tables["SY_User_Company_Access_REL"];
                    }
                }
                return this.wrappedTable;
            }
        }
        
        /// <summary>
        /// Returns the singleton instance of this class, which is based upon the default instance of the table.
        /// </summary>
        [System.CLSCompliant(false)]
        public static new SyUserCompanyAccessRelTable _Instance {
            get {
                if ((instance == null)) {
                    instance = new SyUserCompanyAccessRelTable();
                }
                return instance;
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;Track User&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Track User")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> TrackUser {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(this.WrappedTable.Fields["Track User"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;User ID&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("User ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> UserId {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["User ID"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;Company ID&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Company ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> CompanyId {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["Company ID"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;Series Batch Security&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Series Batch Security")]
        public Microsoft.Dexterity.Bridge.FieldArrayReadWrite<int> SeriesBatchSecurity {
            get {
                return new Microsoft.Dexterity.Bridge.FieldArrayReadWrite<int>(((Microsoft.Dexterity.Bridge.ArrayField)(this.WrappedTable.Fields["Series Batch Security"])));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;Series Function Security&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Series Function Security")]
        public Microsoft.Dexterity.Bridge.FieldArrayReadWrite<int> SeriesFunctionSecurity {
            get {
                return new Microsoft.Dexterity.Bridge.FieldArrayReadWrite<int>(((Microsoft.Dexterity.Bridge.ArrayField)(this.WrappedTable.Fields["Series Function Security"])));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;Misc Permissions&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Misc Permissions")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> MiscPermissions {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(this.WrappedTable.Fields["Misc Permissions"]));
            }
        }
    }
    
    /// <summary>
    /// Represents a proxy object for the dictionary table &apos;SY_Registration&apos;.
    /// </summary>
    public class SyRegistrationTable : Microsoft.Dexterity.Bridge.TableProxy {
        
        private string formName;
        
        private static SyRegistrationTable instance;
        
        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        
        /// <summary>
        /// Returns a new instance of this class that is based upon the same underlying Table object.
        /// </summary>
        public SyRegistrationTable Clone() {
            SyRegistrationTable result = new SyRegistrationTable();
            result.wrappedTable = this.WrappedTable.Clone();
            return result;
        }
        
        /// <summary>
        /// Returns a new instance of this class that is based upon the same underlying Table object.
        /// Allows separate or complex relationships to be used in Dexterity business logic.
        /// </summary>
        public SyRegistrationTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
            SyRegistrationTable result = new SyRegistrationTable();
            result.wrappedTable = this.WrappedTable.Clone(arg);
            return result;
        }
        
        internal SyRegistrationTable(string formName) {
            this.formName = formName;
        }
        
        private SyRegistrationTable() {
        }
        
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
            get {
                if ((this.wrappedTable == null)) {
                    if ((this.formName == null)) {
                        this.wrappedTable = Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Tables["SY_Registration"];
                    }
                    else {
                        this.wrappedTable = Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms[this.formName].Tables["SY_Registration"];
                    }
                }
                return this.wrappedTable;
            }
        }
        
        /// <summary>
        /// Returns the singleton instance of this class, which is based upon the default instance of the table.
        /// </summary>
        [System.CLSCompliant(false)]
        public static new SyRegistrationTable _Instance {
            get {
                if ((instance == null)) {
                    instance = new SyRegistrationTable();
                }
                return instance;
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;Site Name&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Site Name")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> SiteName {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["Site Name"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;Registration_Keys&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Registration_Keys")]
        public Microsoft.Dexterity.Bridge.FieldArrayReadWrite<string> RegistrationKeys {
            get {
                return new Microsoft.Dexterity.Bridge.FieldArrayReadWrite<string>(((Microsoft.Dexterity.Bridge.ArrayField)(this.WrappedTable.Fields["Registration_Keys"])));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;Site Account Number&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Site Account Number")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> SiteAccountNumber {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(this.WrappedTable.Fields["Site Account Number"]));
            }
        }
    }
    
    /// <summary>
    /// Represents a proxy object for the dictionary table &apos;syShortcutMstr&apos;.
    /// </summary>
    public class SyShortcutMstrTable : Microsoft.Dexterity.Bridge.TableProxy {
        
        private string formName;
        
        private static SyShortcutMstrTable instance;
        
        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        
        /// <summary>
        /// Returns a new instance of this class that is based upon the same underlying Table object.
        /// </summary>
        public SyShortcutMstrTable Clone() {
            SyShortcutMstrTable result = new SyShortcutMstrTable();
            result.wrappedTable = this.WrappedTable.Clone();
            return result;
        }
        
        /// <summary>
        /// Returns a new instance of this class that is based upon the same underlying Table object.
        /// Allows separate or complex relationships to be used in Dexterity business logic.
        /// </summary>
        public SyShortcutMstrTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
            SyShortcutMstrTable result = new SyShortcutMstrTable();
            result.wrappedTable = this.WrappedTable.Clone(arg);
            return result;
        }
        
        internal SyShortcutMstrTable(string formName) {
            this.formName = formName;
        }
        
        private SyShortcutMstrTable() {
        }
        
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
            get {
                if ((this.wrappedTable == null)) {
                    if ((this.formName == null)) {
                        this.wrappedTable = Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Tables["syShortcutMstr"];
                    }
                    else {
                        this.wrappedTable = Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms[this.formName].Tables["syShortcutMstr"];
                    }
                }
                return this.wrappedTable;
            }
        }
        
        /// <summary>
        /// Returns the singleton instance of this class, which is based upon the default instance of the table.
        /// </summary>
        [System.CLSCompliant(false)]
        public static new SyShortcutMstrTable _Instance {
            get {
                if ((instance == null)) {
                    instance = new SyShortcutMstrTable();
                }
                return instance;
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbGroupType&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbGroupType")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> ScbGroupType {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["ScbGroupType"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbOwnerID&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbOwnerID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ScbOwnerId {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["ScbOwnerID"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbNodeID&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbNodeID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> ScbNodeId {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["ScbNodeID"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbParentNodeID&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbParentNodeID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> ScbParentNodeId {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["ScbParentNodeID"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbShortcutType&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbShortcutType")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> ScbShortcutType {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["ScbShortcutType"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbSubType&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbSubType")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> ScbSubType {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["ScbSubType"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbDisplayName&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbDisplayName")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ScbDisplayName {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["ScbDisplayName"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbShortcutKey&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbShortcutKey")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> ScbShortcutKey {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["ScbShortcutKey"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbTargetStringOne&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbTargetStringOne")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ScbTargetStringOne {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["ScbTargetStringOne"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbTargetStringTwo&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbTargetStringTwo")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ScbTargetStringTwo {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["ScbTargetStringTwo"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbTargetStringThree&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbTargetStringThree")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ScbTargetStringThree {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["ScbTargetStringThree"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbTargetLongOne&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbTargetLongOne")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> ScbTargetLongOne {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(this.WrappedTable.Fields["ScbTargetLongOne"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbTargetLongTwo&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbTargetLongTwo")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> ScbTargetLongTwo {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(this.WrappedTable.Fields["ScbTargetLongTwo"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbTargetLongThree&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbTargetLongThree")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> ScbTargetLongThree {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(this.WrappedTable.Fields["ScbTargetLongThree"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbTargetLongFour&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbTargetLongFour")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> ScbTargetLongFour {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(this.WrappedTable.Fields["ScbTargetLongFour"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbTargetLongFive&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbTargetLongFive")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> ScbTargetLongFive {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(this.WrappedTable.Fields["ScbTargetLongFive"]));
            }
        }
        
        /// <summary>
        /// Represents the dictionary field: &apos;ScbCompanyID&apos;
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ScbCompanyID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> ScbCompanyId {
            get {
                return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["ScbCompanyID"]));
            }
        }
    }
}

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    using System;
    using Microsoft.Dexterity.Bridge;
    using Dict = Microsoft.Dexterity.Applications;
    
    
    [OriginalNameAttribute("ECR_User_Access")]
    public class EcrUserAccessForm : FormProxy, System.IDisposable {
        
        private static EcrUserAccessForm instance;
        
        private bool disposed;
        
        private EcrUserAccessForm.EcrUserAccessWindow _EcrUserAccess;
        
        private EcrUserAccessForm.EcrReportAccessWindow _EcrReportAccess;
        
        #region Code to clean up the dictionary when it's unloaded
        public void Dispose() {
            this.Dispose(true);
        }
        
        protected virtual void Dispose(bool managedResources) {
            // There are no unmanaged resources to release, but
            // if we add them, they need to be released here.
            if (managedResources) {
                // Dispose of managed resources.
                if (!Disposed_) {
                    root.Dictionary.Forms.Remove(root.Dictionary.Forms["ECR_User_Access"]);
                    // Remember that we are disposed
                    Disposed_ = true;
                    // Remove the outer reference to this class so it can be
                    // garbage collected.
                    instance = null;
                }
            }
        }
        #endregion
        
        #region Fields
        #endregion
        
        #region Folders
        #endregion
        
        #region NamedViews
        #endregion
        
        #region NamedViewColumns
        #endregion
        
        #region Procedures, functions, commands and methods connections
        public EcrUserAccessForm.FormProcedures Procedures {
            get {
                return this.procedures;
            }
        }
        
        public EcrUserAccessForm.FormFunctions Functions {
            get {
                return this.functions;
            }
        }
        
        public EcrUserAccessForm.FormTables Tables {
            get {
                return this.tables;
            }
        }
        
        public EcrUserAccessForm.FormCommands Commands {
            get {
                return this.commands;
            }
        }
        
        private EcrUserAccessForm.FormProcedures procedures = new EcrUserAccessForm.FormProcedures();
        
        private EcrUserAccessForm.FormFunctions functions = new EcrUserAccessForm.FormFunctions();
        
        private EcrUserAccessForm.FormTables tables = new EcrUserAccessForm.FormTables();
        
        private EcrUserAccessForm.FormCommands commands = new EcrUserAccessForm.FormCommands();
        
        protected EcrUserAccessForm() : 
                base(((DictionaryForm)(root.Dictionary.Forms["ECR_User_Access"]))) {
        }
        #endregion
        
        internal static EcrUserAccessForm Instance {
            get {
                if ((instance == null)) {
                    instance = new EcrUserAccessForm();
                }
                return instance;
            }
        }
        
        private bool Disposed_ {
            get {
                return this.disposed;
            }
            set {
                this.disposed = value;
            }
        }
        
        [OriginalNameAttribute("ECR_User_Access")]
        public EcrUserAccessForm.EcrUserAccessWindow EcrUserAccess {
            get {
                if ((this._EcrUserAccess == null)) {
                    this._EcrUserAccess = new EcrUserAccessForm.EcrUserAccessWindow();
                }
                return this._EcrUserAccess;
            }
        }
        
        [OriginalNameAttribute("ECR Report Access")]
        public EcrUserAccessForm.EcrReportAccessWindow EcrReportAccess {
            get {
                if ((this._EcrReportAccess == null)) {
                    this._EcrReportAccess = new EcrUserAccessForm.EcrReportAccessWindow();
                }
                return this._EcrReportAccess;
            }
        }
        [OriginalNameAttribute("ECR_User_Access")]
        public class EcrUserAccessWindow : WindowProxy {
            
            private EcrUserAccessForm.EcrCompanyAccessScrollScrollingWindow _EcrCompanyAccessScroll;
            
            protected internal EcrUserAccessWindow() : 
                    base(((Window)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"]))) {
            }
            
            [OriginalNameAttribute("ECR_Company_Access_Scroll")]
            public EcrUserAccessForm.EcrCompanyAccessScrollScrollingWindow EcrCompanyAccessScroll {
                get {
                    if ((this._EcrCompanyAccessScroll == null)) {
                        this._EcrCompanyAccessScroll = new EcrUserAccessForm.EcrCompanyAccessScrollScrollingWindow();
                    }
                    return this._EcrCompanyAccessScroll;
                }
            }

            [OriginalNameAttribute("(L) DDL_UserID")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<System.Int16> LocalDdlUserId {
                get {
                    return ((SingleSelectList<System.Int16>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].Fields["(L) DDL_UserID"]));
                }
            }

            [OriginalNameAttribute("User ID")]
            public FieldWithEvents<string> UserId {
                get {
                    return ((FieldWithEvents<System.String>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].Fields["User ID"]));
                }
            }

            [OriginalNameAttribute("User Name")]
            public FieldWithEvents<string> UserName {
                get {
                    return ((FieldWithEvents<System.String>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].Fields["User Name"]));
                }
            }

            [OriginalNameAttribute("Password")]
            public FieldWithEvents<string> Password {
                get {
                    return ((FieldWithEvents<System.String>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].Fields["Password"]));
                }
            }

            [OriginalNameAttribute("Password Button")]
            public PushButton PasswordButton {
                get {
                    return ((PushButton)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].Fields["Password Button"]));
                }
            }

            [OriginalNameAttribute("New Password")]
            public FieldWithEvents<string> NewPassword {
                get {
                    return ((FieldWithEvents<System.String>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].Fields["New Password"]));
                }
            }

            [OriginalNameAttribute("OK Button K")]
            public PushButton OkButtonK {
                get {
                    return ((PushButton)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].Fields["OK Button K"]));
                }
            }

            [OriginalNameAttribute("Delete Button")]
            public PushButton DeleteButton {
                get {
                    return ((PushButton)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].Fields["Delete Button"]));
                }
            }

            [OriginalNameAttribute("(L) PB_ReportValidation")]
            public PushButton LocalPbReportValidation {
                get {
                    return ((PushButton)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].Fields["(L) PB_ReportValidation"]));
                }
            }

            [OriginalNameAttribute("WindowHelp")]
            public PushButton WindowHelp {
                get {
                    return ((PushButton)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].Fields["WindowHelp"]));
                }
            }
        }
        
        [OriginalNameAttribute("ECR_Company_Access_Scroll")]
        public class EcrCompanyAccessScrollScrollingWindow {
            
            protected internal EcrCompanyAccessScrollScrollingWindow() {
            }
            
            private Microsoft.Dexterity.Bridge.ScrollingWindow scroll {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].ScrollingWindows["ECR_Company_Access_Scroll"];
                }
            }

            public event System.ComponentModel.CancelEventHandler LineChangeBeforeOriginal {
                add {
                    this.scroll.LineChangeBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineChangeBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineChangeAfterOriginal {
                add {
                    this.scroll.LineChangeAfterOriginal += value;
                }
                remove {
                    this.scroll.LineChangeAfterOriginal -= value;
                }
            }

            public event System.ComponentModel.CancelEventHandler LineDeleteBeforeOriginal {
                add {
                    this.scroll.LineDeleteBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineDeleteBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineDeleteAfterOriginal {
                add {
                    this.scroll.LineDeleteAfterOriginal += value;
                }
                remove {
                    this.scroll.LineDeleteAfterOriginal -= value;
                }
            }

            public event System.ComponentModel.CancelEventHandler LineFillBeforeOriginal {
                add {
                    this.scroll.LineFillBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineFillBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineFillAfterOriginal {
                add {
                    this.scroll.LineFillAfterOriginal += value;
                }
                remove {
                    this.scroll.LineFillAfterOriginal -= value;
                }
            }

            public event System.ComponentModel.CancelEventHandler LineInsertBeforeOriginal {
                add {
                    this.scroll.LineInsertBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineInsertBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineInsertAfterOriginal {
                add {
                    this.scroll.LineInsertAfterOriginal += value;
                }
                remove {
                    this.scroll.LineInsertAfterOriginal -= value;
                }
            }

            public event System.ComponentModel.CancelEventHandler LineLeaveBeforeOriginal {
                add {
                    this.scroll.LineLeaveBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineLeaveBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineLeaveAfterOriginal {
                add {
                    this.scroll.LineLeaveAfterOriginal += value;
                }
                remove {
                    this.scroll.LineLeaveAfterOriginal -= value;
                }
            }

            public event System.ComponentModel.CancelEventHandler LineEnterBeforeOriginal {
                add {
                    this.scroll.LineEnterBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineEnterBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineEnterAfterOriginal {
                add {
                    this.scroll.LineEnterAfterOriginal += value;
                }
                remove {
                    this.scroll.LineEnterAfterOriginal -= value;
                }
            }

            public bool IsChanged {
                get {
                    return this.scroll.IsChanged;
                }
                set {
                    this.scroll.IsChanged = value;
                }
            }

            [OriginalNameAttribute("Company Name")]
            public FieldWithEvents<string> CompanyName {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].ScrollingWindows["ECR_Company_Access_Scroll"].Fields["Company Name"]));
                }
            }

            [OriginalNameAttribute("Database Name")]
            public FieldWithEvents<string> DatabaseName {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].ScrollingWindows["ECR_Company_Access_Scroll"].Fields["Database Name"]));
                }
            }

            [OriginalNameAttribute("Allow Access")]
            public FieldWithEvents<bool> AllowAccess {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<System.Boolean>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].ScrollingWindows["ECR_Company_Access_Scroll"].Fields["Allow Access"]));
                }
            }

            [OriginalNameAttribute("User ID")]
            public FieldWithEvents<string> UserId {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR_User_Access"].ScrollingWindows["ECR_Company_Access_Scroll"].Fields["User ID"]));
                }
            }
        }
        
        [OriginalNameAttribute("ECR Report Access")]
        public class EcrReportAccessWindow : WindowProxy {
            
            private EcrUserAccessForm.EcrReportAccessScrollScrollingWindow _EcrReportAccessScroll;
            
            protected internal EcrReportAccessWindow() : 
                    base(((Microsoft.Dexterity.Bridge.Window)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR Report Access"]))) {
            }
            
            [OriginalNameAttribute("ECR_Report_Access_Scroll")]
            public EcrUserAccessForm.EcrReportAccessScrollScrollingWindow EcrReportAccessScroll {
                get {
                    if ((this._EcrReportAccessScroll == null)) {
                        this._EcrReportAccessScroll = new EcrUserAccessForm.EcrReportAccessScrollScrollingWindow();
                    }
                    return this._EcrReportAccessScroll;
                }
            }

            [OriginalNameAttribute("User ID")]
            public FieldWithEvents<string> UserId {
                get {
                    return ((FieldWithEvents<System.String>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR Report Access"].Fields["User ID"]));
                }
            }

            [OriginalNameAttribute("(L) Group ID")]
            public FieldWithEvents<string> LocalGroupId {
                get {
                    return ((FieldWithEvents<System.String>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR Report Access"].Fields["(L) Group ID"]));
                }
            }

            [OriginalNameAttribute("(L) DDL_DatabaseID")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<System.Int16> LocalDdlDatabaseId {
                get {
                    return ((SingleSelectList<System.Int16>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR Report Access"].Fields["(L) DDL_DatabaseID"]));
                }
            }

            [OriginalNameAttribute("OK Button K")]
            public PushButton OkButtonK {
                get {
                    return ((PushButton)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR Report Access"].Fields["OK Button K"]));
                }
            }

            [OriginalNameAttribute("Data Pathname")]
            public FieldWithEvents<string> DataPathname {
                get {
                    return ((FieldWithEvents<System.String>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR Report Access"].Fields["Data Pathname"]));
                }
            }

            [OriginalNameAttribute("Path Button[1]")]
            public PushButton PathButton1 {
                get {
                    return ((PushButton)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR Report Access"].Fields["Path Button[1]"]));
                }
            }
        }
        
        [OriginalNameAttribute("ECR_Report_Access_Scroll")]
        public class EcrReportAccessScrollScrollingWindow {
            
            protected internal EcrReportAccessScrollScrollingWindow() {
            }
            
            private Microsoft.Dexterity.Bridge.ScrollingWindow scroll {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Windows["ECR Report Access"].ScrollingWindows["ECR_Report_Access_Scroll"];
                }
            }

            public event System.ComponentModel.CancelEventHandler LineChangeBeforeOriginal {
                add {
                    this.scroll.LineChangeBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineChangeBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineChangeAfterOriginal {
                add {
                    this.scroll.LineChangeAfterOriginal += value;
                }
                remove {
                    this.scroll.LineChangeAfterOriginal -= value;
                }
            }

            public event System.ComponentModel.CancelEventHandler LineDeleteBeforeOriginal {
                add {
                    this.scroll.LineDeleteBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineDeleteBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineDeleteAfterOriginal {
                add {
                    this.scroll.LineDeleteAfterOriginal += value;
                }
                remove {
                    this.scroll.LineDeleteAfterOriginal -= value;
                }
            }

            public event System.ComponentModel.CancelEventHandler LineFillBeforeOriginal {
                add {
                    this.scroll.LineFillBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineFillBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineFillAfterOriginal {
                add {
                    this.scroll.LineFillAfterOriginal += value;
                }
                remove {
                    this.scroll.LineFillAfterOriginal -= value;
                }
            }

            public event System.ComponentModel.CancelEventHandler LineInsertBeforeOriginal {
                add {
                    this.scroll.LineInsertBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineInsertBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineInsertAfterOriginal {
                add {
                    this.scroll.LineInsertAfterOriginal += value;
                }
                remove {
                    this.scroll.LineInsertAfterOriginal -= value;
                }
            }

            public event System.ComponentModel.CancelEventHandler LineLeaveBeforeOriginal {
                add {
                    this.scroll.LineLeaveBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineLeaveBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineLeaveAfterOriginal {
                add {
                    this.scroll.LineLeaveAfterOriginal += value;
                }
                remove {
                    this.scroll.LineLeaveAfterOriginal -= value;
                }
            }

            public event System.ComponentModel.CancelEventHandler LineEnterBeforeOriginal {
                add {
                    this.scroll.LineEnterBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineEnterBeforeOriginal -= value;
                }
            }

            public event System.EventHandler LineEnterAfterOriginal {
                add {
                    this.scroll.LineEnterAfterOriginal += value;
                }
                remove {
                    this.scroll.LineEnterAfterOriginal -= value;
                }
            }

            public bool IsChanged {
                get {
                    return this.scroll.IsChanged;
                }
                set {
                    this.scroll.IsChanged = value;
                }
            }

            [OriginalNameAttribute("ObjectName")]
            public FieldWithEvents<string> ObjectName {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR Report Access"].ScrollingWindows["ECR_Report_Access_Scroll"].Fields["ObjectName"]));
                }
            }

            [OriginalNameAttribute("Allow Access")]
            public FieldWithEvents<bool> AllowAccess {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<System.Boolean>)(root.Dictionary.Forms["ECR_User_Access"].Windows["ECR Report Access"].ScrollingWindows["ECR_Report_Access_Scroll"].Fields["Allow Access"]));
                }
            }
        }
        
        public class OpenProcedure : Microsoft.Dexterity.Bridge.ProcedureBase {
            
            private static EcrUserAccessForm.OpenProcedure instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private OpenProcedure() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Procedures["OPEN"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.OpenProcedure _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.OpenProcedure();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args));
            }

            public void Invoke() {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[0];
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs {
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args) {
                }
            }
        }
        
        public class FormProcedures {
            
            protected internal FormProcedures() {
            }
            
            [OriginalNameAttribute("OPEN")]
            public OpenProcedure Open {
                get {
                    return EcrUserAccessForm.OpenProcedure._Instance;
                }
            }
        }
        
        public class FnAddEcrUserFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnAddEcrUserFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnAddEcrUserFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_add_ecr_user"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnAddEcrUserFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnAddEcrUserFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NUserId, FieldReadOnly<string> NUserName, FieldReadOnly<string> NPassword) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[4];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NUserId);
                arguments[2] = this.PrimitiveToArgument(NUserName);
                arguments[3] = this.PrimitiveToArgument(NPassword);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NUserId;
                
                private string _NUserName;
                
                private string _NPassword;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NUserId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NUserName = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NPassword = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NUserId;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NUserName;
                    }
                }

                public virtual string inParam3 {
                    get {
                        return this._NPassword;
                    }
                }
            }
        }
        
        public class FnAddGroupFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnAddGroupFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnAddGroupFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_add_group"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnAddGroupFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnAddGroupFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NGroupId, FieldReadOnly<string> NDatabaseId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[4];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NGroupId);
                arguments[2] = this.PrimitiveToArgument(NDatabaseId);
                arguments[3] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[3].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NGroupId, string NDatabaseId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NGroupId_Link = NGroupId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NGroupId_Link, NDatabaseId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NGroupId;
                
                private string _NDatabaseId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NGroupId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NGroupId;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inoutParam3 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[2].Value = value;
                    }
                }
            }
        }
        
        public class FnAddLoginFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnAddLoginFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnAddLoginFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_add_login"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnAddLoginFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnAddLoginFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NLoginId, FieldReadOnly<string> NPassword, FieldReadOnly<string> NDefDb, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[5];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NLoginId);
                arguments[2] = this.PrimitiveToArgument(NPassword);
                arguments[3] = this.PrimitiveToArgument(NDefDb);
                arguments[4] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[4].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NLoginId, string NPassword, string NDefDb, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NLoginId_Link = NLoginId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NPassword_Link = NPassword;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDefDb_Link = NDefDb;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NLoginId_Link, NPassword_Link, NDefDb_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NLoginId;
                
                private string _NPassword;
                
                private string _NDefDb;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NLoginId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NPassword = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NDefDb = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[3].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NLoginId;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NPassword;
                    }
                }

                public virtual string inParam3 {
                    get {
                        return this._NDefDb;
                    }
                }

                public virtual string inoutParam4 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[3].Value = value;
                    }
                }
            }
        }
        
        public class FnAddUserFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnAddUserFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnAddUserFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_add_user"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnAddUserFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnAddUserFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NUserId, FieldReadOnly<string> NGroupId, FieldReadOnly<string> NDatabaseId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[5];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NUserId);
                arguments[2] = this.PrimitiveToArgument(NGroupId);
                arguments[3] = this.PrimitiveToArgument(NDatabaseId);
                arguments[4] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[4].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NUserId, string NGroupId, string NDatabaseId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NUserId_Link = NUserId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NGroupId_Link = NGroupId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NUserId_Link, NGroupId_Link, NDatabaseId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NUserId;
                
                private string _NGroupId;
                
                private string _NDatabaseId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NUserId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NGroupId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[3].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NUserId;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NGroupId;
                    }
                }

                public virtual string inParam3 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inoutParam4 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[3].Value = value;
                    }
                }
            }
        }
        
        public class FnDropEcrUserFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnDropEcrUserFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnDropEcrUserFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_drop_ecr_user"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnDropEcrUserFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnDropEcrUserFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NUserId) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NUserId);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NUserId;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NUserId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NUserId;
                    }
                }
            }
        }
        
        public class FnDropGroupFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnDropGroupFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnDropGroupFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_drop_group"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnDropGroupFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnDropGroupFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NGroupId, FieldReadOnly<string> NDatabaseId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[4];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NGroupId);
                arguments[2] = this.PrimitiveToArgument(NDatabaseId);
                arguments[3] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[3].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NGroupId, string NDatabaseId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NGroupId_Link = NGroupId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NGroupId_Link, NDatabaseId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NGroupId;
                
                private string _NDatabaseId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NGroupId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NGroupId;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inoutParam3 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[2].Value = value;
                    }
                }
            }
        }
        
        public class FnDropLoginFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnDropLoginFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnDropLoginFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_drop_login"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnDropLoginFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnDropLoginFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NUserId, FieldReadOnly<string> NDatabaseId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[4];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NUserId);
                arguments[2] = this.PrimitiveToArgument(NDatabaseId);
                arguments[3] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[3].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NUserId, string NDatabaseId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NUserId_Link = NUserId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NUserId_Link, NDatabaseId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NUserId;
                
                private string _NDatabaseId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NUserId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NUserId;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inoutParam3 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[2].Value = value;
                    }
                }
            }
        }
        
        public class FnDropUserFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnDropUserFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnDropUserFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_drop_user"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnDropUserFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnDropUserFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NUserId, FieldReadOnly<string> NDatabaseId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[4];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NUserId);
                arguments[2] = this.PrimitiveToArgument(NDatabaseId);
                arguments[3] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[3].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NUserId, string NDatabaseId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NUserId_Link = NUserId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NUserId_Link, NDatabaseId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NUserId;
                
                private string _NDatabaseId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NUserId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NUserId;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inoutParam3 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[2].Value = value;
                    }
                }
            }
        }
        
        public class FnExistObjectPermissionFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnExistObjectPermissionFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnExistObjectPermissionFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_exist_object_permission"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnExistObjectPermissionFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnExistObjectPermissionFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NObjectName, FieldReadOnly<string> NGroupId, FieldReadOnly<string> NDatabaseId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[5];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NObjectName);
                arguments[2] = this.PrimitiveToArgument(NGroupId);
                arguments[3] = this.PrimitiveToArgument(NDatabaseId);
                arguments[4] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[4].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NObjectName, string NGroupId, string NDatabaseId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NObjectName_Link = NObjectName;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NGroupId_Link = NGroupId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NObjectName_Link, NGroupId_Link, NDatabaseId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NObjectName;
                
                private string _NGroupId;
                
                private string _NDatabaseId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NObjectName = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NGroupId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[3].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NObjectName;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NGroupId;
                    }
                }

                public virtual string inParam3 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inoutParam4 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[3].Value = value;
                    }
                }
            }
        }
        
        public class FnExistsEcrUserFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnExistsEcrUserFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnExistsEcrUserFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_exists_ecr_user"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnExistsEcrUserFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnExistsEcrUserFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NUserId) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NUserId);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NUserId;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NUserId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NUserId;
                    }
                }
            }
        }
        
        public class FnExistsGroupFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnExistsGroupFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnExistsGroupFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_exists_group"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnExistsGroupFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnExistsGroupFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NGroupId, FieldReadOnly<string> NDatabaseId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[4];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NGroupId);
                arguments[2] = this.PrimitiveToArgument(NDatabaseId);
                arguments[3] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[3].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NGroupId, string NDatabaseId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NGroupId_Link = NGroupId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NGroupId_Link, NDatabaseId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NGroupId;
                
                private string _NDatabaseId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NGroupId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NGroupId;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inoutParam3 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[2].Value = value;
                    }
                }
            }
        }
        
        public class FnExistsLoginFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnExistsLoginFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnExistsLoginFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_exists_login"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnExistsLoginFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnExistsLoginFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NDatabaseId, FieldReadOnly<string> NUserId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[4];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NDatabaseId);
                arguments[2] = this.PrimitiveToArgument(NUserId);
                arguments[3] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[3].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NDatabaseId, string NUserId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NUserId_Link = NUserId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NDatabaseId_Link, NUserId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NDatabaseId;
                
                private string _NUserId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NUserId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NUserId;
                    }
                }

                public virtual string inoutParam3 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[2].Value = value;
                    }
                }
            }
        }
        
        public class FnExistsUserFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnExistsUserFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnExistsUserFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_exists_user"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnExistsUserFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnExistsUserFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NUserId, FieldReadOnly<string> NDatabaseId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[4];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NUserId);
                arguments[2] = this.PrimitiveToArgument(NDatabaseId);
                arguments[3] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[3].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NUserId, string NDatabaseId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NUserId_Link = NUserId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NUserId_Link, NDatabaseId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NUserId;
                
                private string _NDatabaseId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NUserId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NUserId;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inoutParam3 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[2].Value = value;
                    }
                }
            }
        }
        
        public class FnGetCompanyDbnameFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnGetCompanyDbnameFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnGetCompanyDbnameFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_get_company_dbname"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnGetCompanyDbnameFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnGetCompanyDbnameFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public string Invoke(FieldReadOnly<System.Int16> NCompanyId) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
                Microsoft.Dexterity.Bridge.Field<string> returnValue = ((string)(null));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<string>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NCompanyId);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((string)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private string _ODbName;
                
                private short _NCompanyId;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _ODbName = ((string)(Convert.ChangeType(returnValue.Value, typeof(System.String))));
                    _NCompanyId = ((short)(Convert.ChangeType(args[0].Value, typeof(System.Int16))));
                }

                public virtual string result {
                    get {
                        return this._ODbName;
                    }
                    set {
                        this._ODbName = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual short inParam1 {
                    get {
                        return this._NCompanyId;
                    }
                }
            }
        }
        
        public class FnGetUserPasswordFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnGetUserPasswordFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnGetUserPasswordFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_get_user_password"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnGetUserPasswordFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnGetUserPasswordFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NUserId, ref Microsoft.Dexterity.Bridge.Field<string> OPassword) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[3];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NUserId);
                arguments[2] = this.PrimitiveToArgument(OPassword);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((OPassword.IsAnchored == false)) {
                    OPassword.Value = ((string)(arguments[2].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NUserId, out string OPassword) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NUserId_Link = NUserId;
                Microsoft.Dexterity.Bridge.Field<string> OPassword_Link = string.Empty;
                System.Int16 result = this.Invoke(NUserId_Link, ref OPassword_Link);
                OPassword = OPassword_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NUserId;
                
                private string _OPassword;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NUserId = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _OPassword = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NUserId;
                    }
                }

                public virtual string outParam2 {
                    get {
                        return this._OPassword;
                    }
                    set {
                        this._OPassword = value;
                        this._arguments[1].Value = value;
                    }
                }
            }
        }
        
        public class FnGrantObjectPermissionFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnGrantObjectPermissionFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnGrantObjectPermissionFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_grant_object_permission"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnGrantObjectPermissionFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnGrantObjectPermissionFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NObjectName, FieldReadOnly<string> NGroupId, FieldReadOnly<string> NDatabaseId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[5];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NObjectName);
                arguments[2] = this.PrimitiveToArgument(NGroupId);
                arguments[3] = this.PrimitiveToArgument(NDatabaseId);
                arguments[4] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[4].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NObjectName, string NGroupId, string NDatabaseId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NObjectName_Link = NObjectName;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NGroupId_Link = NGroupId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NObjectName_Link, NGroupId_Link, NDatabaseId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NObjectName;
                
                private string _NGroupId;
                
                private string _NDatabaseId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NObjectName = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NGroupId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[3].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NObjectName;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NGroupId;
                    }
                }

                public virtual string inParam3 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inoutParam4 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[3].Value = value;
                    }
                }
            }
        }
        
        public class FnInitializeEcrFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnInitializeEcrFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnInitializeEcrFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_initialize_ecr"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnInitializeEcrFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnInitializeEcrFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke() {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[1];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }
            }
        }
        
        public class FnLoadCompaniesFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnLoadCompaniesFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnLoadCompaniesFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_load_companies"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnLoadCompaniesFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnLoadCompaniesFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(EcrCompanyAccessTable EcrCompanyAccess, FieldReadOnly<string> NUserId) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[3];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = Microsoft.Dexterity.Bridge.Table.ToArgument(EcrCompanyAccess);
                arguments[2] = this.PrimitiveToArgument(NUserId);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private EcrCompanyAccessTable _EcrCompanyAccess;
                
                private string _NUserId;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _EcrCompanyAccess = global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.EcrCompanyAccessTable._Instance.Clone(((TableReferenceValue)(args[0].Value)));
                    _NUserId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.EcrCompanyAccessTable inoutParam1 {
                    get {
                        return this._EcrCompanyAccess;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NUserId;
                    }
                }
            }
        }
        
        public class FnRevokeObjectPermissionsFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnRevokeObjectPermissionsFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnRevokeObjectPermissionsFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_revoke_object_permissions"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnRevokeObjectPermissionsFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnRevokeObjectPermissionsFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NObjectName, FieldReadOnly<string> NGroupId, FieldReadOnly<string> NDatabaseId, ref Microsoft.Dexterity.Bridge.Field<string> NoErrmsg) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[5];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NObjectName);
                arguments[2] = this.PrimitiveToArgument(NGroupId);
                arguments[3] = this.PrimitiveToArgument(NDatabaseId);
                arguments[4] = this.PrimitiveToArgument(NoErrmsg);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((NoErrmsg.IsAnchored == false)) {
                    NoErrmsg.Value = ((string)(arguments[4].Value));
                }
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public System.Int16 Invoke(string NObjectName, string NGroupId, string NDatabaseId, ref string NoErrmsg) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NObjectName_Link = NObjectName;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NGroupId_Link = NGroupId;
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDatabaseId_Link = NDatabaseId;
                Microsoft.Dexterity.Bridge.Field<string> NoErrmsg_Link = NoErrmsg;
                System.Int16 result = this.Invoke(NObjectName_Link, NGroupId_Link, NDatabaseId_Link, ref NoErrmsg_Link);
                NoErrmsg = NoErrmsg_Link;
                return result;
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NObjectName;
                
                private string _NGroupId;
                
                private string _NDatabaseId;
                
                private string _NoErrmsg;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NObjectName = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NGroupId = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NDatabaseId = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                    _NoErrmsg = ((string)(Convert.ChangeType(args[3].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NObjectName;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NGroupId;
                    }
                }

                public virtual string inParam3 {
                    get {
                        return this._NDatabaseId;
                    }
                }

                public virtual string inoutParam4 {
                    get {
                        return this._NoErrmsg;
                    }
                    set {
                        this._NoErrmsg = value;
                        this._arguments[3].Value = value;
                    }
                }
            }
        }
        
        public class FnSqlDependsFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnSqlDependsFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnSqlDependsFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_sql_depends"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnSqlDependsFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnSqlDependsFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public System.Int16 Invoke(FieldReadOnly<string> NDatabase, FieldReadOnly<string> NObjectName, FieldReadOnly<string> NUserId, FieldReadOnly<string> NGroupId) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[5];
                Microsoft.Dexterity.Bridge.Field<System.Int16> returnValue = ((System.Int16)(0));
                arguments[0] = this.PrimitiveToArgument(((FieldReadOnly<System.Int16>)(returnValue)));
                arguments[1] = this.PrimitiveToArgument(NDatabase);
                arguments[2] = this.PrimitiveToArgument(NObjectName);
                arguments[3] = this.PrimitiveToArgument(NUserId);
                arguments[4] = this.PrimitiveToArgument(NGroupId);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                if ((returnValue.IsAnchored == false)) {
                    returnValue.Value = ((System.Int16)(arguments[0].Value));
                }
                return returnValue;
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _NoResult;
                
                private string _NDatabase;
                
                private string _NObjectName;
                
                private string _NUserId;
                
                private string _NGroupId;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _NoResult = ((short)(Convert.ChangeType(returnValue.Value, typeof(System.Int16))));
                    _NDatabase = ((string)(Convert.ChangeType(args[0].Value, typeof(System.String))));
                    _NObjectName = ((string)(Convert.ChangeType(args[1].Value, typeof(System.String))));
                    _NUserId = ((string)(Convert.ChangeType(args[2].Value, typeof(System.String))));
                    _NGroupId = ((string)(Convert.ChangeType(args[3].Value, typeof(System.String))));
                }

                public virtual short result {
                    get {
                        return this._NoResult;
                    }
                    set {
                        this._NoResult = value;
                        this._returnValue.Value = value;
                    }
                }

                public virtual string inParam1 {
                    get {
                        return this._NDatabase;
                    }
                }

                public virtual string inParam2 {
                    get {
                        return this._NObjectName;
                    }
                }

                public virtual string inParam3 {
                    get {
                        return this._NUserId;
                    }
                }

                public virtual string inParam4 {
                    get {
                        return this._NGroupId;
                    }
                }
            }
        }
        
        public class FnUserInRoleFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            private static EcrUserAccessForm.FnUserInRoleFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnUserInRoleFunction() {
            }
            
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["ECR_User_Access"].Functions["fn_user_in_role"];
                }
            }
            
            [System.CLSCompliant(false)]
            public static EcrUserAccessForm.FnUserInRoleFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new EcrUserAccessForm.FnUserInRoleFunction();
                    }
                    return instance;
                }
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add { this.AddEventHandler(value, AttachType.Before); }
                remove { this.RemoveEventHandler(value); }
            }

            public event InvokeEventHandler InvokeAfterOriginal {
                add { this.AddEventHandler(value, AttachType.After); }
                remove { this.RemoveEventHandler(value); }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> initialization = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = initialization;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler typedHandler = ((InvokeEventHandler)(handler));
                typedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            public void Invoke() {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[0];
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                }
            }
        }
        
        public class FormFunctions {
            
            protected internal FormFunctions() {
            }
            
            [OriginalNameAttribute("fn_add_ecr_user")]
            public EcrUserAccessForm.FnAddEcrUserFunction FnAddEcrUser {
                get {
                    return EcrUserAccessForm.FnAddEcrUserFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_add_group")]
            public EcrUserAccessForm.FnAddGroupFunction FnAddGroup {
                get {
                    return EcrUserAccessForm.FnAddGroupFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_add_login")]
            public EcrUserAccessForm.FnAddLoginFunction FnAddLogin {
                get {
                    return EcrUserAccessForm.FnAddLoginFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_add_user")]
            public EcrUserAccessForm.FnAddUserFunction FnAddUser {
                get {
                    return EcrUserAccessForm.FnAddUserFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_drop_ecr_user")]
            public EcrUserAccessForm.FnDropEcrUserFunction FnDropEcrUser {
                get {
                    return EcrUserAccessForm.FnDropEcrUserFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_drop_group")]
            public EcrUserAccessForm.FnDropGroupFunction FnDropGroup {
                get {
                    return EcrUserAccessForm.FnDropGroupFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_drop_login")]
            public EcrUserAccessForm.FnDropLoginFunction FnDropLogin {
                get {
                    return EcrUserAccessForm.FnDropLoginFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_drop_user")]
            public EcrUserAccessForm.FnDropUserFunction FnDropUser {
                get {
                    return EcrUserAccessForm.FnDropUserFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_exist_object_permission")]
            public EcrUserAccessForm.FnExistObjectPermissionFunction FnExistObjectPermission {
                get {
                    return EcrUserAccessForm.FnExistObjectPermissionFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_exists_ecr_user")]
            public EcrUserAccessForm.FnExistsEcrUserFunction FnExistsEcrUser {
                get {
                    return EcrUserAccessForm.FnExistsEcrUserFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_exists_group")]
            public EcrUserAccessForm.FnExistsGroupFunction FnExistsGroup {
                get {
                    return EcrUserAccessForm.FnExistsGroupFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_exists_login")]
            public EcrUserAccessForm.FnExistsLoginFunction FnExistsLogin {
                get {
                    return EcrUserAccessForm.FnExistsLoginFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_exists_user")]
            public EcrUserAccessForm.FnExistsUserFunction FnExistsUser {
                get {
                    return EcrUserAccessForm.FnExistsUserFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_get_company_dbname")]
            public EcrUserAccessForm.FnGetCompanyDbnameFunction FnGetCompanyDbname {
                get {
                    return EcrUserAccessForm.FnGetCompanyDbnameFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_get_user_password")]
            public EcrUserAccessForm.FnGetUserPasswordFunction FnGetUserPassword {
                get {
                    return EcrUserAccessForm.FnGetUserPasswordFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_grant_object_permission")]
            public EcrUserAccessForm.FnGrantObjectPermissionFunction FnGrantObjectPermission {
                get {
                    return EcrUserAccessForm.FnGrantObjectPermissionFunction._Instance;
                }
            }

            [OriginalNameAttribute("fn_initialize_ecr")]
            public EcrUserAccessForm.FnInitializeEcrFunction FnInitializeEcr {
                get {
                    return EcrUserAccessForm.FnInitializeEcrFunction._Instance;
                }
            }

            [OriginalNameAttribute("fn_load_companies")]
            public EcrUserAccessForm.FnLoadCompaniesFunction FnLoadCompanies {
                get {
                    return EcrUserAccessForm.FnLoadCompaniesFunction._Instance;
                }
            }

            [OriginalNameAttribute("fn_revoke_object_permissions")]
            public EcrUserAccessForm.FnRevokeObjectPermissionsFunction FnRevokeObjectPermissions {
                get {
                    return EcrUserAccessForm.FnRevokeObjectPermissionsFunction._Instance;
                }
            }

            [OriginalNameAttribute("fn_sql_depends")]
            public EcrUserAccessForm.FnSqlDependsFunction FnSqlDepends {
                get {
                    return EcrUserAccessForm.FnSqlDependsFunction._Instance;
                }
            }

            [OriginalNameAttribute("fn_user_in_role")]
            public EcrUserAccessForm.FnUserInRoleFunction FnUserInRole {
                get {
                    return EcrUserAccessForm.FnUserInRoleFunction._Instance;
                }
            }
        }
        
        public class FormTables {
            
            private EcrDependenciesTempTable _EcrDependenciesTemp;
            
            private SyUsersMstrTable _SyUsersMstr;
            
            private SyCompanyMstrTable _SyCompanyMstr;
            
            private EcrReportAccessTempTable _EcrReportAccessTemp;
            
            private EcrUserMasterTable _EcrUserMaster;
            
            private EcrCompanyAccessTable _EcrCompanyAccess;
            
            protected internal FormTables() {
            }
            
            [OriginalNameAttribute("ECR_Dependencies_temp")]
            public EcrDependenciesTempTable EcrDependenciesTemp {
                get {
                    if ((this._EcrDependenciesTemp == null)) {
                        this._EcrDependenciesTemp = new EcrDependenciesTempTable("ECR_User_Access");
                    }
                    return this._EcrDependenciesTemp;
                }
            }

            [OriginalNameAttribute("SY_Users_MSTR")]
            public SyUsersMstrTable SyUsersMstr {
                get {
                    if ((this._SyUsersMstr == null)) {
                        this._SyUsersMstr = new SyUsersMstrTable("ECR_User_Access");
                    }
                    return this._SyUsersMstr;
                }
            }

            [OriginalNameAttribute("SY_Company_MSTR")]
            public SyCompanyMstrTable SyCompanyMstr {
                get {
                    if ((this._SyCompanyMstr == null)) {
                        this._SyCompanyMstr = new SyCompanyMstrTable("ECR_User_Access");
                    }
                    return this._SyCompanyMstr;
                }
            }

            [OriginalNameAttribute("ECR_Report_Access_Temp")]
            public EcrReportAccessTempTable EcrReportAccessTemp {
                get {
                    if ((this._EcrReportAccessTemp == null)) {
                        this._EcrReportAccessTemp = new EcrReportAccessTempTable("ECR_User_Access");
                    }
                    return this._EcrReportAccessTemp;
                }
            }

            [OriginalNameAttribute("ECR_User_Master")]
            public EcrUserMasterTable EcrUserMaster {
                get {
                    if ((this._EcrUserMaster == null)) {
                        this._EcrUserMaster = new EcrUserMasterTable("ECR_User_Access");
                    }
                    return this._EcrUserMaster;
                }
            }

            [OriginalNameAttribute("ECR_Company_Access")]
            public EcrCompanyAccessTable EcrCompanyAccess {
                get {
                    if ((this._EcrCompanyAccess == null)) {
                        this._EcrCompanyAccess = new EcrCompanyAccessTable("ECR_User_Access");
                    }
                    return this._EcrCompanyAccess;
                }
            }
        }
        
        public class FormCommands {
            
            protected internal FormCommands() {
            }
        }
    }
}

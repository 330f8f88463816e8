namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    using System;
    using System.Collections.Generic;
    using Microsoft.Dexterity.Bridge;
    using Microsoft.Dexterity.Applications;
    using Microsoft.Dexterity.Applications.DynamicsDictionary;
    using Microsoft.Dexterity.Applications.EzBankReconciliationDictionary;

    /// <summary>
    /// Represents the _TWO_Crystal_Documents_SETP_ DictionaryForm object.
    /// </summary>
    [OriginalName("TWO_Crystal_Documents_SETP")]
    public class TwoCrystalDocumentsSetpForm : FormProxy, System.IDisposable {
        /// <summary>
        /// Dispose method.
        /// </summary>
        public void Dispose() {
            Dispose(true);
        }

        /// <summary>
        /// Internal Dispose method.
        /// </summary>
        /// <param name="managedResources">True if explicitly disposed.</param>
        protected virtual void Dispose(bool managedResources) {
            if (!managedResources) return;
            if (!Disposed_) {
                root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_Crystal_Documents_SETP"]);
                Disposed_ = true;
                instance = null;
            }
        }

        // Private cache of the singleton instance
        private static TwoCrystalDocumentsSetpForm instance;

        private bool disposed = false;

        // Wraps the _TWO_Crystal_Documents_ WindowState object.
        private TwoCrystalDocumentsWindow _TwoCrystalDocuments;

        /// <summary>
        /// Gets the Procedures container.
        /// </summary>
        public FormProcedures Procedures {
            get { return this.procedures; }
        }

        // Procedures container
        private FormProcedures procedures = new FormProcedures();

        /// <summary>
        /// Gets the Functions container.
        /// </summary>
        public FormFunctions Functions {
            get { return this.functions; }
        }

        // Functions container
        private FormFunctions functions = new FormFunctions();

        /// <summary>
        /// Gets the Tables container.
        /// </summary>
        public FormTables Tables {
            get { return this.tables; }
        }

        // Tables container
        private FormTables tables = new FormTables();

        /// <summary>
        /// Gets the Commands container.
        /// </summary>
        public FormCommands Commands {
            get { return this.commands; }
        }

        // Commands container
        private FormCommands commands = new FormCommands();

        /// <summary>
        /// Initializes a new instance of the _TwoCrystalDocumentsSetpForm_ class.
        /// </summary>
        protected TwoCrystalDocumentsSetpForm() : base(root.Dictionary.Forms["TWO_Crystal_Documents_SETP"]) {
        }

        internal static TwoCrystalDocumentsSetpForm Instance {
            get {
                if (instance == null) {
                    instance = new TwoCrystalDocumentsSetpForm();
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

        /// <summary>
        /// Gets the _TWO_Crystal_Documents_ WindowState object.
        /// </summary>
        [OriginalName("TWO_Crystal_Documents")]
        public TwoCrystalDocumentsWindow TwoCrystalDocuments {
            get {
                if (this._TwoCrystalDocuments == null) {
                    this._TwoCrystalDocuments = new TwoCrystalDocumentsWindow();
                }
                return this._TwoCrystalDocuments;
            }
        }

        /// <summary>
        /// Represents the _TWO_Crystal_Documents_ WindowState object.
        /// </summary>
        [OriginalName("TWO_Crystal_Documents")]
        public class TwoCrystalDocumentsWindow : WindowProxy {
            // The _TWO_Crystal_Documents_ WindowState constructor.
            protected internal TwoCrystalDocumentsWindow() : base(root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"]) { }

            /// <summary>
            /// Gets the _CB_UseSMTP_ field object.
            /// </summary>
            [OriginalName("CB_UseSMTP")]
            public FieldWithEvents<bool> CbUseSmtp {
                get { return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["CB_UseSMTP"]; }
            }

            /// <summary>
            /// Gets the _SMTP_ServerID_ field object.
            /// </summary>
            [OriginalName("SMTP_ServerID")]
            public FieldWithEvents<string> SmtpServerId {
                get { return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["SMTP_ServerID"]; }
            }

            /// <summary>
            /// Gets the _SMTP_UserID_ field object.
            /// </summary>
            [OriginalName("SMTP_UserID")]
            public FieldWithEvents<string> SmtpUserId {
                get { return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["SMTP_UserID"]; }
            }

            /// <summary>
            /// Gets the _(L) Password_ field object.
            /// </summary>
            [OriginalName("(L) Password")]
            public FieldWithEvents<string> LocalPassword {
                get { return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["(L) Password"]; }
            }

            /// <summary>
            /// Gets the _SMTP_eMailAddress_ field object.
            /// </summary>
            [OriginalName("SMTP_eMailAddress")]
            public FieldWithEvents<string> SmtpEMailAddress {
                get { return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["SMTP_eMailAddress"]; }
            }

            /// <summary>
            /// Gets the _SMTP_EnableSSL_ field object.
            /// </summary>
            [OriginalName("SMTP_EnableSSL")]
            public FieldWithEvents<bool> SmtpEnableSsl {
                get { return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["SMTP_EnableSSL"]; }
            }

            /// <summary>
            /// Gets the _SMTP_PortID_ field object.
            /// </summary>
            [OriginalName("SMTP_PortID")]
            public FieldWithEvents<string> SmtpPortId {
                get { return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["SMTP_PortID"]; }
            }

            /// <summary>
            /// Gets the _RG_eInvoiceBilling_ field object.
            /// </summary>
            [OriginalName("RG_eInvoiceBilling")]
            public FieldWithEvents<short> RgEInvoiceBilling {
                get { return (FieldWithEvents<short>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["RG_eInvoiceBilling"]; }
            }

            /// <summary>
            /// Gets the _Save Button V_ field object.
            /// </summary>
            [OriginalName("Save Button V")]
            public PushButton SaveButtonV {
                get { return (PushButton)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["Save Button V"]; }
            }

            /// <summary>
            /// Gets the _Cancel Button C_ field object.
            /// </summary>
            [OriginalName("Cancel Button C")]
            public PushButton CancelButtonC {
                get { return (PushButton)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["Cancel Button C"]; }
            }

            /// <summary>
            /// Gets the _Setup Key_ field object.
            /// </summary>
            [OriginalName("Setup Key")]
            public FieldWithEvents<short> SetupKey {
                get { return (FieldWithEvents<short>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["Setup Key"]; }
            }

            /// <summary>
            /// Gets the _Display Existing Record_ field object.
            /// </summary>
            [OriginalName("Display Existing Record")]
            public FieldWithEvents<bool> DisplayExistingRecord {
                get { return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["Display Existing Record"]; }
            }

            /// <summary>
            /// Gets the _CB_eInvoiceOpenOutlook_ field object.
            /// </summary>
            [OriginalName("CB_eInvoiceOpenOutlook")]
            public FieldWithEvents<bool> CbEInvoiceOpenOutlook {
                get { return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["CB_eInvoiceOpenOutlook"]; }
            }

            /// <summary>
            /// Gets the _SubjectLine_ field object.
            /// </summary>
            [OriginalName("SubjectLine")]
            public FieldWithEvents<string> SubjectLine {
                get { return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["SubjectLine"]; }
            }

            /// <summary>
            /// Gets the _RG_eInvoiceSource_ field object.
            /// </summary>
            [OriginalName("RG_eInvoiceSource")]
            public FieldWithEvents<short> RgEInvoiceSource {
                get { return (FieldWithEvents<short>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["RG_eInvoiceSource"]; }
            }

            /// <summary>
            /// Gets the _(L) oldGB_eInvoiceSetting_ field object.
            /// </summary>
            [OriginalName("(L) oldGB_eInvoiceSetting")]
            public FieldWithEvents<short> LocalOldGbEInvoiceSetting {
                get { return (FieldWithEvents<short>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["(L) oldGB_eInvoiceSetting"]; }
            }

            /// <summary>
            /// Gets the _SMTP_Password_ field object.
            /// </summary>
            [OriginalName("SMTP_Password")]
            public FieldWithEvents<string> SmtpPassword {
                get { return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Windows["TWO_Crystal_Documents"].Fields["SMTP_Password"]; }
            }
        }

        /// <summary>
        /// Represents the _Display_Existing_Record_ Procedure object.
        /// </summary>
        public class DisplayExistingRecordProcedure : ProcedureBase {
            #region InvokeEventDeclarations

            /// <summary>
            /// Invokes the attached code before the original Procedure is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    AddEventHandler(value, AttachType.Before);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Invokes the attached code after the original Procedure is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    AddEventHandler(value, AttachType.After);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            #endregion

            // The _Display_Existing_Record_ Procedure constructor.
            private DisplayExistingRecordProcedure() { }

            // The wrapped Script object returned from Bridge.
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Procedures["Display_Existing_Record"];
                }
            }

            private static DisplayExistingRecordProcedure instance;

            /// <summary>
            /// Gets the singleton instance; intended to be used by scripts that need to call this object.
            /// </summary>
            [CLSCompliant(false)]
            public static DisplayExistingRecordProcedure _Instance {
                get {
                    if (instance == null) {
                        instance = new DisplayExistingRecordProcedure();
                    }
                    return instance;
                }
            }

            private Dictionary<string, string> userProperties;

            /// <summary>
            /// Provides user-defined properties.
            /// </summary>
            public Dictionary<string, string> UserProperties {
                get {
                    if (userProperties == null) {
                        Dictionary<string, string> userPropertiesValue = new Dictionary<string, string>();
                        userProperties = userPropertiesValue;
                    }
                    return userProperties;
                }
            }

            private string documentation;

            /// <summary>
            /// Provides User Documentation for the procedure.
            /// </summary>
            public string Documentation {
                get {
                    if (this.documentation == null) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            // Called when any of the delegates on the InvokeBeforeOriginal and InvokeAfterOriginal lists are called ...
            protected override void FireInvokeEvent(Argument[] args, Delegate handler) {
                InvokeEventHandler transformedHandler = (InvokeEventHandler)handler;
                transformedHandler(this, new InvokeEventArgs(args));
            }

            /// <summary>
            /// Invokes the _Display_Existing_Record_ Procedure.
            /// </summary>
            /// <param name="TwoCrystalDocumentsSetp">[IN/OUT] The setup table.</param>
            /// <param name="OutExisting">[OUT] Whether a record exists.</param>
            public void Invoke(TwoCrystalDocumentsSetpTable TwoCrystalDocumentsSetp, ref Field<bool> OutExisting) {
                Argument[] args = new Argument[2];
                args[0] = Table.ToArgument(TwoCrystalDocumentsSetp);

                args[1] = base.PrimitiveToArgument(OutExisting);
                WrappedScript.Invoke(args, InvokeOptions.None);
                if (!OutExisting.IsAnchored) {
                    OutExisting.Value = (bool)args[1].Value;
                }
            }

            /// <summary>
            /// Invokes the _Display_Existing_Record_ Procedure.
            /// </summary>
            /// <param name="TwoCrystalDocumentsSetp">[IN/OUT] The setup table.</param>
            /// <param name="OutExisting">[OUT] Whether a record exists.</param>
            public void Invoke(TwoCrystalDocumentsSetpTable TwoCrystalDocumentsSetp, out bool OutExisting) {
                TwoCrystalDocumentsSetpTable _TwoCrystalDocumentsSetp = TwoCrystalDocumentsSetp;
                Field<bool> fieldOutExisting = false;
                Invoke(_TwoCrystalDocumentsSetp, ref fieldOutExisting);
                OutExisting = (bool)fieldOutExisting;
            }

            /// <summary>
            /// Represents the C# object passed to the InvokeEventHandler event.
            /// </summary>
            public class InvokeEventArgs : ProcedureEventArgs {
                private TwoCrystalDocumentsSetpTable _TwoCrystalDocumentsSetp;
                private bool _OutExisting;

                internal InvokeEventArgs(Argument[] args) : base(args) {
                    _TwoCrystalDocumentsSetp = TwoCrystalDocumentsSetpTable._Instance.Clone((TableReferenceValue)args[0].Value);
                    _OutExisting = (bool)Convert.ChangeType(args[1].Value, typeof(bool));
                }

                /// <summary>
                /// Represents the _TWO_CrystalDocuments_SETP_ parameter used to invoke this Procedure.
                /// </summary>
                public virtual TwoCrystalDocumentsSetpTable inoutParam1 {
                    get {
                        return _TwoCrystalDocumentsSetp;
                    }
                }

                /// <summary>
                /// Represents the _OutExisting_ parameter used to invoke this Procedure.
                /// </summary>
                public virtual bool outParam2 {
                    get {
                        return _OutExisting;
                    }
                    set {
                        _OutExisting = value;
                        _arguments[1].Value = value;
                    }
                }
            }

            /// <summary>
            /// Represents the delegate that is used to handle the InvokeBeforeOriginal and InvokeAfterOriginal events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }

        /// <summary>
        /// Represents the _Handle_Changes_ Procedure object.
        /// </summary>
        public class HandleChangesProcedure : ProcedureBase {
            #region InvokeEventDeclarations

            /// <summary>
            /// Invokes the attached code before the original Procedure is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    AddEventHandler(value, AttachType.Before);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Invokes the attached code after the original Procedure is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    AddEventHandler(value, AttachType.After);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            #endregion

            // The _Handle_Changes_ Procedure constructor.
            private HandleChangesProcedure() { }

            // The wrapped Script object returned from Bridge.
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Procedures["Handle_Changes"];
                }
            }

            private static HandleChangesProcedure instance;

            /// <summary>
            /// Gets the singleton instance; intended to be used by scripts that need to call this object.
            /// </summary>
            [CLSCompliant(false)]
            public static HandleChangesProcedure _Instance {
                get {
                    if (instance == null) {
                        instance = new HandleChangesProcedure();
                    }
                    return instance;
                }
            }

            private Dictionary<string, string> userProperties;

            /// <summary>
            /// Provides user-defined properties.
            /// </summary>
            public Dictionary<string, string> UserProperties {
                get {
                    if (userProperties == null) {
                        Dictionary<string, string> userPropertiesValue = new Dictionary<string, string>();
                        userProperties = userPropertiesValue;
                    }
                    return userProperties;
                }
            }

            private string documentation;

            /// <summary>
            /// Provides User Documentation for the procedure.
            /// </summary>
            public string Documentation {
                get {
                    if (this.documentation == null) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            // Called when any of the delegates on the InvokeBeforeOriginal and InvokeAfterOriginal lists are called ...
            protected override void FireInvokeEvent(Argument[] args, Delegate handler) {
                InvokeEventHandler transformedHandler = (InvokeEventHandler)handler;
                transformedHandler(this, new InvokeEventArgs(args));
            }

            /// <summary>
            /// Invokes the _Handle_Changes_ Procedure.
            /// </summary>
            /// <param name="TwoCrystalDocumentsSetp">[IN/OUT] The setup table.</param>
            /// <param name="OutHandled">[OUT] Whether the changes were handled.</param>
            public void Invoke(TwoCrystalDocumentsSetpTable TwoCrystalDocumentsSetp, ref Field<bool> OutHandled) {
                Argument[] args = new Argument[2];
                args[0] = Table.ToArgument(TwoCrystalDocumentsSetp);

                args[1] = base.PrimitiveToArgument(OutHandled);
                WrappedScript.Invoke(args, InvokeOptions.None);
                if (!OutHandled.IsAnchored) {
                    OutHandled.Value = (bool)args[1].Value;
                }
            }

            /// <summary>
            /// Invokes the _Handle_Changes_ Procedure.
            /// </summary>
            /// <param name="TwoCrystalDocumentsSetp">[IN/OUT] The setup table.</param>
            /// <param name="OutHandled">[OUT] Whether the changes were handled.</param>
            public void Invoke(TwoCrystalDocumentsSetpTable TwoCrystalDocumentsSetp, out bool OutHandled) {
                TwoCrystalDocumentsSetpTable _TwoCrystalDocumentsSetp = TwoCrystalDocumentsSetp;
                Field<bool> fieldOutHandled = false;
                Invoke(_TwoCrystalDocumentsSetp, ref fieldOutHandled);
                OutHandled = (bool)fieldOutHandled;
            }

            /// <summary>
            /// Represents the C# object passed to the InvokeEventHandler event.
            /// </summary>
            public class InvokeEventArgs : ProcedureEventArgs {
                private TwoCrystalDocumentsSetpTable _TwoCrystalDocumentsSetp;
                private bool _OutHandled;

                internal InvokeEventArgs(Argument[] args) : base(args) {
                    _TwoCrystalDocumentsSetp = TwoCrystalDocumentsSetpTable._Instance.Clone((TableReferenceValue)args[0].Value);
                    _OutHandled = (bool)Convert.ChangeType(args[1].Value, typeof(bool));
                }

                /// <summary>
                /// Represents the _TWO_CrystalDocuments_SETP_ parameter used to invoke this Procedure.
                /// </summary>
                public virtual TwoCrystalDocumentsSetpTable inoutParam1 {
                    get {
                        return _TwoCrystalDocumentsSetp;
                    }
                }

                /// <summary>
                /// Represents the _OutHandled_ parameter used to invoke this Procedure.
                /// </summary>
                public virtual bool outParam2 {
                    get {
                        return _OutHandled;
                    }
                    set {
                        _OutHandled = value;
                        _arguments[1].Value = value;
                    }
                }
            }

            /// <summary>
            /// Represents the delegate that is used to handle the InvokeBeforeOriginal and InvokeAfterOriginal events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }

        /// <summary>
        /// Represents the _Save_Record_ Procedure object.
        /// </summary>
        public class SaveRecordProcedure : ProcedureBase {
            #region InvokeEventDeclarations

            /// <summary>
            /// Invokes the attached code before the original Procedure is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    AddEventHandler(value, AttachType.Before);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Invokes the attached code after the original Procedure is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    AddEventHandler(value, AttachType.After);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            #endregion

            // The _Save_Record_ Procedure constructor.
            private SaveRecordProcedure() { }

            // The wrapped Script object returned from Bridge.
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Procedures["Save_Record"];
                }
            }

            private static SaveRecordProcedure instance;

            /// <summary>
            /// Gets the singleton instance; intended to be used by scripts that need to call this object.
            /// </summary>
            [CLSCompliant(false)]
            public static SaveRecordProcedure _Instance {
                get {
                    if (instance == null) {
                        instance = new SaveRecordProcedure();
                    }
                    return instance;
                }
            }

            private Dictionary<string, string> userProperties;

            /// <summary>
            /// Provides user-defined properties.
            /// </summary>
            public Dictionary<string, string> UserProperties {
                get {
                    if (userProperties == null) {
                        Dictionary<string, string> userPropertiesValue = new Dictionary<string, string>();
                        userProperties = userPropertiesValue;
                    }
                    return userProperties;
                }
            }

            private string documentation;

            /// <summary>
            /// Provides User Documentation for the procedure.
            /// </summary>
            public string Documentation {
                get {
                    if (this.documentation == null) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            // Called when any of the delegates on the InvokeBeforeOriginal and InvokeAfterOriginal lists are called ...
            protected override void FireInvokeEvent(Argument[] args, Delegate handler) {
                InvokeEventHandler transformedHandler = (InvokeEventHandler)handler;
                transformedHandler(this, new InvokeEventArgs(args));
            }

            /// <summary>
            /// Invokes the _Save_Record_ Procedure.
            /// </summary>
            /// <param name="TwoCrystalDocumentsSetp">[IN/OUT] The setup table.</param>
            /// <param name="OutSaved">[OUT] Whether the record was saved.</param>
            public void Invoke(TwoCrystalDocumentsSetpTable TwoCrystalDocumentsSetp, ref Field<bool> OutSaved) {
                Argument[] args = new Argument[2];
                args[0] = Table.ToArgument(TwoCrystalDocumentsSetp);

                args[1] = base.PrimitiveToArgument(OutSaved);
                WrappedScript.Invoke(args, InvokeOptions.None);
                if (!OutSaved.IsAnchored) {
                    OutSaved.Value = (bool)args[1].Value;
                }
            }

            /// <summary>
            /// Invokes the _Save_Record_ Procedure.
            /// </summary>
            /// <param name="TwoCrystalDocumentsSetp">[IN/OUT] The setup table.</param>
            /// <param name="OutSaved">[OUT] Whether the record was saved.</param>
            public void Invoke(TwoCrystalDocumentsSetpTable TwoCrystalDocumentsSetp, out bool OutSaved) {
                TwoCrystalDocumentsSetpTable _TwoCrystalDocumentsSetp = TwoCrystalDocumentsSetp;
                Field<bool> fieldOutSaved = false;
                Invoke(_TwoCrystalDocumentsSetp, ref fieldOutSaved);
                OutSaved = (bool)fieldOutSaved;
            }

            /// <summary>
            /// Represents the C# object passed to the InvokeEventHandler event.
            /// </summary>
            public class InvokeEventArgs : ProcedureEventArgs {
                private TwoCrystalDocumentsSetpTable _TwoCrystalDocumentsSetp;
                private bool _OutSaved;

                internal InvokeEventArgs(Argument[] args) : base(args) {
                    _TwoCrystalDocumentsSetp = TwoCrystalDocumentsSetpTable._Instance.Clone((TableReferenceValue)args[0].Value);
                    _OutSaved = (bool)Convert.ChangeType(args[1].Value, typeof(bool));
                }

                /// <summary>
                /// Represents the _TWO_CrystalDocuments_SETP_ parameter used to invoke this Procedure.
                /// </summary>
                public virtual TwoCrystalDocumentsSetpTable inoutParam1 {
                    get {
                        return _TwoCrystalDocumentsSetp;
                    }
                }

                /// <summary>
                /// Represents the _OutSaved_ parameter used to invoke this Procedure.
                /// </summary>
                public virtual bool outParam2 {
                    get {
                        return _OutSaved;
                    }
                    set {
                        _OutSaved = value;
                        _arguments[1].Value = value;
                    }
                }
            }

            /// <summary>
            /// Represents the delegate that is used to handle the InvokeBeforeOriginal and InvokeAfterOriginal events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        /// <summary>
        /// _Procedures_ container.
        /// </summary>
        public class FormProcedures {
            // Internal constructor.
            protected internal FormProcedures() { }

            /// <summary>
            /// Gets the _Display Existing Record_ object.
            /// </summary>
            [OriginalName("Display_Existing_Record")]
            public DisplayExistingRecordProcedure DisplayExistingRecord {
                get { return DisplayExistingRecordProcedure._Instance; }
            }

            /// <summary>
            /// Gets the _Handle Changes_ object.
            /// </summary>
            [OriginalName("Handle_Changes")]
            public HandleChangesProcedure HandleChanges {
                get { return HandleChangesProcedure._Instance; }
            }

            /// <summary>
            /// Gets the _Save Record_ object.
            /// </summary>
            [OriginalName("Save_Record")]
            public SaveRecordProcedure SaveRecord {
                get { return SaveRecordProcedure._Instance; }
            }
        }

        /// <summary>
        /// Represents the _fn_get_UseSmtpOverOutlook_ Function object.
        /// </summary>
        public class FnGetUseSmtpOverOutlookFunction : FunctionBase {

            #region InvokeEventDeclarations

            /// <summary>
            /// Invokes the attached code before the original Function is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    AddEventHandler(value, AttachType.Before);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Invokes the attached code after the original Function is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    AddEventHandler(value, AttachType.After);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            #endregion

            // The _fn_get_UseSmtpOverOutlook_ Function constructor.
            private FnGetUseSmtpOverOutlookFunction() { }

            // The wrapped Script object returned from Bridge.
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Functions["fn_get_UseSmtpOverOutlook"];
                }
            }

            private static FnGetUseSmtpOverOutlookFunction instance;

            /// <summary>
            /// Gets the singleton instance; intended to be used by scripts that need to call this object.
            /// </summary>
            [CLSCompliant(false)]
            public static FnGetUseSmtpOverOutlookFunction _Instance {
                get {
                    if (instance == null) {
                        instance = new FnGetUseSmtpOverOutlookFunction();
                    }
                    return instance;
                }
            }

            private Dictionary<string, string> userProperties;

            /// <summary>
            /// Provides user-defined properties.
            /// </summary>
            public Dictionary<string, string> UserProperties {
                get {
                    if (userProperties == null) {
                        Dictionary<string, string> userPropertiesValue = new Dictionary<string, string>();
                        userProperties = userPropertiesValue;
                    }
                    return userProperties;
                }
            }

            private string documentation;

            /// <summary>
            /// Provides User Documentation for the procedure.
            /// </summary>
            public string Documentation {
                get {
                    if (this.documentation == null) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            // Called when any of the delegates on the InvokeBeforeOriginal and InvokeAfterOriginal lists are called ...
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler transformedHandler = (InvokeEventHandler)handler;
                transformedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invokes the _fn_get_UseSmtpOverOutlook_ Function.
            /// </summary>
            /// <param name="OUseSmtp">[BOTH] Whether SMTP is used.</param>
            /// <returns>Return_Value</returns>
            public short Invoke(ref Field<bool> OUseSmtp) {
                Argument[] args = new Argument[2];
                Field<short> fieldReturnValue = 0;
                args[0] = base.PrimitiveToArgument(fieldReturnValue);

                args[1] = base.PrimitiveToArgument(OUseSmtp);
                WrappedScript.Invoke(args, InvokeOptions.None);
                if (!OUseSmtp.IsAnchored) {
                    OUseSmtp.Value = (bool)args[1].Value;
                }
                if (!fieldReturnValue.IsAnchored) {
                    fieldReturnValue.Value = (short)args[0].Value;
                }
                return fieldReturnValue;
            }

            /// <summary>
            /// Invokes the _fn_get_UseSmtpOverOutlook_ Function.
            /// </summary>
            /// <param name="OUseSmtp">[OUT] Whether SMTP is used.</param>
            /// <returns>Return_Value</returns>
            public short Invoke(out bool OUseSmtp) {
                Field<bool> fieldOUseSmtp = false;
                short retValue = Invoke(ref fieldOUseSmtp);
                OUseSmtp = fieldOUseSmtp;
                return retValue;
            }

            /// <summary>
            /// Represents the C# object passed to the InvokeEventHandler event.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                private short _OErr;
                private bool _OUseSmtp;

                internal InvokeEventArgs(Argument[] args, Argument returnValue) : base(args, returnValue) {
                    _OErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
                    _OUseSmtp = (bool)Convert.ChangeType(args[0].Value, typeof(bool));
                }

                /// <summary>
                /// Provides access to the _Return Value_ of the Function.
                /// </summary>
                public virtual short result {
                    get {
                        return _OErr;
                    }
                    set {
                        _OErr = value;
                        _returnValue.Value = value;
                    }
                }

                /// <summary>
                /// Represents the _OUseSmtp_ parameter used to invoke this Function.
                /// </summary>
                public virtual bool outParam1 {
                    get {
                        return _OUseSmtp;
                    }
                    set {
                        _OUseSmtp = value;
                        _arguments[0].Value = value;
                    }
                }
            }

            /// <summary>
            /// Represents the delegate that is used to handle the InvokeBeforeOriginal and InvokeAfterOriginal events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }

        /// <summary>
        /// Represents the _fn_get_eInvoiceMethodToUse_ Function object.
        /// </summary>
        public class FnGetEInvoiceMethodToUseFunction : FunctionBase {

            #region InvokeEventDeclarations

            /// <summary>
            /// Invokes the attached code before the original Function is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    AddEventHandler(value, AttachType.Before);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Invokes the attached code after the original Function is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    AddEventHandler(value, AttachType.After);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            #endregion

            // The _fn_get_eInvoiceMethodToUse_ Function constructor.
            private FnGetEInvoiceMethodToUseFunction() { }

            // The wrapped Script object returned from Bridge.
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Functions["fn_get_eInvoiceMethodToUse"];
                }
            }

            private static FnGetEInvoiceMethodToUseFunction instance;

            /// <summary>
            /// Gets the singleton instance; intended to be used by scripts that need to call this object.
            /// </summary>
            [CLSCompliant(false)]
            public static FnGetEInvoiceMethodToUseFunction _Instance {
                get {
                    if (instance == null) {
                        instance = new FnGetEInvoiceMethodToUseFunction();
                    }
                    return instance;
                }
            }

            private Dictionary<string, string> userProperties;

            /// <summary>
            /// Provides user-defined properties.
            /// </summary>
            public Dictionary<string, string> UserProperties {
                get {
                    if (userProperties == null) {
                        Dictionary<string, string> userPropertiesValue = new Dictionary<string, string>();
                        userProperties = userPropertiesValue;
                    }
                    return userProperties;
                }
            }

            private string documentation;

            /// <summary>
            /// Provides User Documentation for the procedure.
            /// </summary>
            public string Documentation {
                get {
                    if (this.documentation == null) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            // Called when any of the delegates on the InvokeBeforeOriginal and InvokeAfterOriginal lists are called ...
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler transformedHandler = (InvokeEventHandler)handler;
                transformedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invokes the _fn_get_eInvoiceMethodToUse_ Function.
            /// </summary>
            /// <param name="NoMethodToUse">[BOTH] The method to use.</param>
            /// <returns>Return_Value</returns>
            public short Invoke(ref Field<short> NoMethodToUse) {
                Argument[] args = new Argument[2];
                Field<short> fieldReturnValue = 0;
                args[0] = base.PrimitiveToArgument(fieldReturnValue);

                args[1] = base.PrimitiveToArgument(NoMethodToUse);
                WrappedScript.Invoke(args, InvokeOptions.None);
                if (!NoMethodToUse.IsAnchored) {
                    NoMethodToUse.Value = (short)args[1].Value;
                }
                if (!fieldReturnValue.IsAnchored) {
                    fieldReturnValue.Value = (short)args[0].Value;
                }
                return fieldReturnValue;
            }

            /// <summary>
            /// Invokes the _fn_get_eInvoiceMethodToUse_ Function.
            /// </summary>
            /// <param name="NoMethodToUse">[BOTH] The method to use.</param>
            /// <returns>Return_Value</returns>
            public short Invoke(ref short NoMethodToUse) {
                Field<short> fieldNoMethodToUse = NoMethodToUse;
                short retValue = Invoke(ref fieldNoMethodToUse);
                NoMethodToUse = fieldNoMethodToUse;
                return retValue;
            }

            /// <summary>
            /// Represents the C# object passed to the InvokeEventHandler event.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                private short _OErr;
                private short _NoMethodToUse;

                internal InvokeEventArgs(Argument[] args, Argument returnValue) : base(args, returnValue) {
                    _OErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
                    _NoMethodToUse = (short)Convert.ChangeType(args[0].Value, typeof(short));
                }

                /// <summary>
                /// Provides access to the _Return Value_ of the Function.
                /// </summary>
                public virtual short result {
                    get {
                        return _OErr;
                    }
                    set {
                        _OErr = value;
                        _returnValue.Value = value;
                    }
                }

                /// <summary>
                /// Represents the _NoMethodToUse_ parameter used to invoke this Function.
                /// </summary>
                public virtual short inoutParam1 {
                    get {
                        return _NoMethodToUse;
                    }
                    set {
                        _NoMethodToUse = value;
                        _arguments[0].Value = value;
                    }
                }
            }

            /// <summary>
            /// Represents the delegate that is used to handle the InvokeBeforeOriginal and InvokeAfterOriginal events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }

        /// <summary>
        /// Represents the _fn_get_email_address_ Function object.
        /// </summary>
        public class FnGetEmailAddressFunction : FunctionBase {

            #region InvokeEventDeclarations

            /// <summary>
            /// Invokes the attached code before the original Function is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    AddEventHandler(value, AttachType.Before);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Invokes the attached code after the original Function is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    AddEventHandler(value, AttachType.After);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            #endregion

            // The _fn_get_email_address_ Function constructor.
            private FnGetEmailAddressFunction() { }

            // The wrapped Script object returned from Bridge.
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Functions["fn_get_email_address"];
                }
            }

            private static FnGetEmailAddressFunction instance;

            /// <summary>
            /// Gets the singleton instance; intended to be used by scripts that need to call this object.
            /// </summary>
            [CLSCompliant(false)]
            public static FnGetEmailAddressFunction _Instance {
                get {
                    if (instance == null) {
                        instance = new FnGetEmailAddressFunction();
                    }
                    return instance;
                }
            }

            private Dictionary<string, string> userProperties;

            /// <summary>
            /// Provides user-defined properties.
            /// </summary>
            public Dictionary<string, string> UserProperties {
                get {
                    if (userProperties == null) {
                        Dictionary<string, string> userPropertiesValue = new Dictionary<string, string>();
                        userProperties = userPropertiesValue;
                    }
                    return userProperties;
                }
            }

            private string documentation;

            /// <summary>
            /// Provides User Documentation for the procedure.
            /// </summary>
            public string Documentation {
                get {
                    if (this.documentation == null) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            // Called when any of the delegates on the InvokeBeforeOriginal and InvokeAfterOriginal lists are called ...
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler transformedHandler = (InvokeEventHandler)handler;
                transformedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invokes the _fn_get_email_address_ Function.
            /// </summary>
            /// <param name="NCustomerNumber">[IN] The customer number.</param>
            /// <param name="NEmailRecipient">[IN/OUT] The email address.</param>
            /// <param name="NEmailType">[IN] The email type.</param>
            /// <returns>Return_Value</returns>
            public short Invoke(FieldReadOnly<string> NCustomerNumber, ref Field<string> NEmailRecipient, FieldReadOnly<short> NEmailType) {
                Argument[] args = new Argument[4];
                Field<short> fieldReturnValue = 0;
                args[0] = base.PrimitiveToArgument(fieldReturnValue);

                args[1] = base.PrimitiveToArgument(NCustomerNumber);

                args[2] = base.PrimitiveToArgument(NEmailRecipient);

                args[3] = base.PrimitiveToArgument(NEmailType);
                WrappedScript.Invoke(args, InvokeOptions.None);
                if (!NEmailRecipient.IsAnchored) {
                    NEmailRecipient.Value = (string)args[2].Value;
                }
                if (!fieldReturnValue.IsAnchored) {
                    fieldReturnValue.Value = (short)args[0].Value;
                }
                return fieldReturnValue;
            }

            /// <summary>
            /// Invokes the _fn_get_email_address_ Function.
            /// </summary>
            /// <param name="NCustomerNumber">[IN] The customer number.</param>
            /// <param name="NEmailRecipient">[IN/OUT] The email address.</param>
            /// <param name="NEmailType">[IN] The email type.</param>
            /// <returns>Return_Value</returns>
            public short Invoke(string NCustomerNumber, ref string NEmailRecipient, short NEmailType) {
                FieldReadOnly<string> fieldNCustomerNumber = NCustomerNumber;
                Field<string> fieldNEmailRecipient = NEmailRecipient;
                FieldReadOnly<short> fieldNEmailType = NEmailType;
                short retValue = Invoke(fieldNCustomerNumber, ref fieldNEmailRecipient, fieldNEmailType);
                NEmailRecipient = fieldNEmailRecipient;
                return retValue;
            }

            /// <summary>
            /// Represents the C# object passed to the InvokeEventHandler event.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                private short _IErr;
                private string _NCustomerNumber;
                private string _NEmailRecipient;
                private short _NEmailType;

                internal InvokeEventArgs(Argument[] args, Argument returnValue) : base(args, returnValue) {
                    _IErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
                    _NCustomerNumber = (string)Convert.ChangeType(args[0].Value, typeof(string));
                    _NEmailRecipient = (string)Convert.ChangeType(args[1].Value, typeof(string));
                    _NEmailType = (short)Convert.ChangeType(args[2].Value, typeof(short));
                }

                /// <summary>
                /// Provides access to the _Return Value_ of the Function.
                /// </summary>
                public virtual short result {
                    get {
                        return _IErr;
                    }
                    set {
                        _IErr = value;
                        _returnValue.Value = value;
                    }
                }

                /// <summary>
                /// Represents the _NCustomerNumber_ parameter used to invoke this Function.
                /// </summary>
                public virtual string inParam1 {
                    get {
                        return _NCustomerNumber;
                    }
                }

                /// <summary>
                /// Represents the _NEmailRecipient_ parameter used to invoke this Function.
                /// </summary>
                public virtual string inoutParam2 {
                    get {
                        return _NEmailRecipient;
                    }
                    set {
                        _NEmailRecipient = value;
                        _arguments[1].Value = value;
                    }
                }

                /// <summary>
                /// Represents the _NEmailType_ parameter used to invoke this Function.
                /// </summary>
                public virtual short inParam3 {
                    get {
                        return _NEmailType;
                    }
                }
            }

            /// <summary>
            /// Represents the delegate that is used to handle the InvokeBeforeOriginal and InvokeAfterOriginal events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }

        /// <summary>
        /// Represents the _fn_get_smtp_obj_ Function object.
        /// </summary>
        public class FnGetSmtpObjFunction : FunctionBase {

            #region InvokeEventDeclarations

            /// <summary>
            /// Invokes the attached code before the original Function is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    AddEventHandler(value, AttachType.Before);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Invokes the attached code after the original Function is invoked.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    AddEventHandler(value, AttachType.After);
                }
                remove {
                    RemoveEventHandler(value);
                }
            }

            #endregion

            // The _fn_get_smtp_obj_ Function constructor.
            private FnGetSmtpObjFunction() { }

            // The wrapped Script object returned from Bridge.
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_SETP"].Functions["fn_get_smtp_obj"];
                }
            }

            private static FnGetSmtpObjFunction instance;

            /// <summary>
            /// Gets the singleton instance; intended to be used by scripts that need to call this object.
            /// </summary>
            [CLSCompliant(false)]
            public static FnGetSmtpObjFunction _Instance {
                get {
                    if (instance == null) {
                        instance = new FnGetSmtpObjFunction();
                    }
                    return instance;
                }
            }

            private Dictionary<string, string> userProperties;

            /// <summary>
            /// Provides user-defined properties.
            /// </summary>
            public Dictionary<string, string> UserProperties {
                get {
                    if (userProperties == null) {
                        Dictionary<string, string> userPropertiesValue = new Dictionary<string, string>();
                        userProperties = userPropertiesValue;
                    }
                    return userProperties;
                }
            }

            private string documentation;

            /// <summary>
            /// Provides User Documentation for the procedure.
            /// </summary>
            public string Documentation {
                get {
                    if (this.documentation == null) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            // Called when any of the delegates on the InvokeBeforeOriginal and InvokeAfterOriginal lists are called ...
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler transformedHandler = (InvokeEventHandler)handler;
                transformedHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Gets the SMTP Server object
            /// </summary>
            /// <param name="NoSmtp">[BOTH] Info to modify</param>
            /// <returns>Return_Value</returns>
            public short Invoke(ref Field<EvtaNex.SMTP.Smtp> NoSmtp) {
                Argument[] args = new Argument[2];
                Field<short> fieldReturnValue = 0;
                args[0] = base.PrimitiveToArgument(fieldReturnValue);

                args[1] = base.PrimitiveToArgument(NoSmtp);
                WrappedScript.Invoke(args, InvokeOptions.None);
                if (!NoSmtp.IsAnchored) {
                    NoSmtp.Value = (EvtaNex.SMTP.Smtp)args[1].Value;
                }
                if (!fieldReturnValue.IsAnchored) {
                    fieldReturnValue.Value = (short)args[0].Value;
                }
                return fieldReturnValue;
            }

            /// <summary>
            /// Gets the SMTP Server object
            /// </summary>
            /// <param name="NoSmtp">[BOTH] Info to modify</param>
            /// <returns>Return_Value</returns>
            public short Invoke(ref EvtaNex.SMTP.Smtp NoSmtp) {
                Field<EvtaNex.SMTP.Smtp> fieldNoSmtp = NoSmtp;
                short retValue = Invoke(ref fieldNoSmtp);
                NoSmtp = fieldNoSmtp;
                return retValue;
            }

            /// <summary>
            /// Represents the C# object passed to the InvokeEventHandler event.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                private short _OErr;
                private EvtaNex.SMTP.Smtp _NoSmtp;

                internal InvokeEventArgs(Argument[] args, Argument returnValue) : base(args, returnValue) {
                    _OErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
                    _NoSmtp = (EvtaNex.SMTP.Smtp)Convert.ChangeType(args[0].Value, typeof(EvtaNex.SMTP.Smtp));
                }

                /// <summary>
                /// Provides access to the _Return Value_ of the Function.
                /// </summary>
                public virtual short result {
                    get {
                        return _OErr;
                    }
                    set {
                        _OErr = value;
                        _returnValue.Value = value;
                    }
                }

                /// <summary>
                /// Represents the _NoSmtp_ parameter used to invoke this Function.
                /// </summary>
                public virtual EvtaNex.SMTP.Smtp inoutParam1 {
                    get {
                        return _NoSmtp;
                    }
                    set {
                        _NoSmtp = value;
                        _arguments[0].Value = value;
                    }
                }
            }

            /// <summary>
            /// Represents the delegate that is used to handle the InvokeBeforeOriginal and InvokeAfterOriginal events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }


        /// <summary>
        /// _Functions_ container.
        /// </summary>
        public class FormFunctions {
            // Internal constructor.
            protected internal FormFunctions() { }

            /// <summary>
            /// Gets the _fn_get_UseSmtpOverOutlook_ object.
            /// </summary>
            [OriginalName("fn_get_UseSmtpOverOutlook")]
            public FnGetUseSmtpOverOutlookFunction FnGetUseSmtpOverOutlook {
                get { return FnGetUseSmtpOverOutlookFunction._Instance; }
            }

            /// <summary>
            /// Gets the _fn_get_eInvoiceMethodToUse_ object.
            /// </summary>
            [OriginalName("fn_get_eInvoiceMethodToUse")]
            public FnGetEInvoiceMethodToUseFunction FnGetEInvoiceMethodToUse {
                get { return FnGetEInvoiceMethodToUseFunction._Instance; }
            }

            /// <summary>
            /// Gets the _fn_get_email_address_ object.
            /// </summary>
            [OriginalName("fn_get_email_address")]
            public FnGetEmailAddressFunction FnGetEmailAddress {
                get { return FnGetEmailAddressFunction._Instance; }
            }

            /// <summary>
            /// Gets the _fn_get_smtp_obj_ object.
            /// </summary>
            [OriginalName("fn_get_smtp_obj")]
            public FnGetSmtpObjFunction FnGetSmtpObj {
                get { return FnGetSmtpObjFunction._Instance; }
            }

        }


        /// <summary>
        /// _Tables_ container.
        /// </summary>
        public class FormTables {
            // Internal constructor.
            protected internal FormTables() { }

            // Wraps the _RM_Customer_MSTR_ table.
            private RmCustomerMstrTable _RmCustomerMstr;

            // Wraps the _coINetAddrs_ table.
            private CoINetAddrsTable _CoINetAddrs;

            // Wraps the _rmStmtEmailAddrs_ table.
            private RmStmtEmailAddrsTable _RmStmtEmailAddrs;

            // Wraps the _TWO_CrystalDocuments_SETP_ table.
            private TwoCrystalDocumentsSetpTable _TwoCrystalDocumentsSetp;

            /// <summary>
            /// Gets the _RM_Customer_MSTR_ table object.
            /// </summary>
            [OriginalName("RM_Customer_MSTR")]
            public RmCustomerMstrTable RmCustomerMstr {
                get {
                    if (this._RmCustomerMstr == null) {
                        this._RmCustomerMstr = new RmCustomerMstrTable("TWO_Crystal_Documents_SETP");
                    }
                    return this._RmCustomerMstr;
                }
            }

            /// <summary>
            /// Gets the _coINetAddrs_ table object.
            /// </summary>
            [OriginalName("coINetAddrs")]
            public CoINetAddrsTable CoINetAddrs {
                get {
                    if (this._CoINetAddrs == null) {
                        this._CoINetAddrs = new CoINetAddrsTable("TWO_Crystal_Documents_SETP");
                    }
                    return this._CoINetAddrs;
                }
            }

            /// <summary>
            /// Gets the _rmStmtEmailAddrs_ table object.
            /// </summary>
            [OriginalName("rmStmtEmailAddrs")]
            public RmStmtEmailAddrsTable RmStmtEmailAddrs {
                get {
                    if (this._RmStmtEmailAddrs == null) {
                        this._RmStmtEmailAddrs = new RmStmtEmailAddrsTable("TWO_Crystal_Documents_SETP");
                    }
                    return this._RmStmtEmailAddrs;
                }
            }

            /// <summary>
            /// Gets the _TWO_CrystalDocuments_SETP_ table object.
            /// </summary>
            [OriginalName("TWO_CrystalDocuments_SETP")]
            public TwoCrystalDocumentsSetpTable TwoCrystalDocumentsSetp {
                get {
                    if (this._TwoCrystalDocumentsSetp == null) {
                        this._TwoCrystalDocumentsSetp = new TwoCrystalDocumentsSetpTable("TWO_Crystal_Documents_SETP");
                    }
                    return this._TwoCrystalDocumentsSetp;
                }
            }
        }

        /// <summary>
        /// _Commands_ container.
        /// </summary>
        public class FormCommands {
            // Internal constructor.
            protected internal FormCommands() { }
        }
    }
}

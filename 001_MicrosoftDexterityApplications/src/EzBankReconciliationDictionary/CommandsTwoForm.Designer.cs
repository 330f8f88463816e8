namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    
    
    /// <summary>
    /// Represents the Dexterity form commands_TWO.
    /// </summary>
    [Microsoft.Dexterity.Bridge.OriginalNameAttribute("commands_TWO")]
    public class CommandsTwoForm : Microsoft.Dexterity.Bridge.FormProxy, System.IDisposable {
        private static CommandsTwoForm instance;
        
        private bool disposed;
        
        private CommandsTwoForm.DummyWindow _Dummy;
        
        /// <summary>
        /// Releases all resources used by this instance.
        /// </summary>
        public void Dispose() {
            Dispose(true);
        }
        
        /// <summary>
        /// Releases all resources used by this instance.
        /// </summary>
        /// <param name="managedResources">If true, managed resources should be released.</param>
        protected virtual void Dispose(bool managedResources) {
            if (managedResources) {
                if (Disposed_ == false) {
                    root.Dictionary.Forms.Remove(root.Dictionary.Forms["commands_TWO"]);
                    Disposed_ = true;
                    CommandsTwoForm.instance = null;
                }
            }
        }
        
        // Declare Procedures so that the overridden class can be specified
        new private CommandsTwoForm.FormProcedures procedures = new CommandsTwoForm.FormProcedures();
        
        /// <summary>
        /// Represents the collection of event procedures for this form.
        /// </summary>
        public new CommandsTwoForm.FormProcedures Procedures {
            get {
                return this.procedures;
            }
        }
        
        // Declare Functions so that the overridden class can be specified
        new private CommandsTwoForm.FormFunctions functions = new CommandsTwoForm.FormFunctions();
        
        /// <summary>
        /// Represents the collection of callable procedures for this form.
        /// </summary>
        public new CommandsTwoForm.FormFunctions Functions {
            get {
                return this.functions;
            }
        }
        
        // Declare Tables so that the overridden class can be specified
        new private CommandsTwoForm.FormTables tables = new CommandsTwoForm.FormTables();
        
        /// <summary>
        /// Represents the collection of tables referenced by this form.
        /// </summary>
        public new CommandsTwoForm.FormTables Tables {
            get {
                return this.tables;
            }
        }
        
        // Declare Commands so that the overridden class can he specified
        new private CommandsTwoForm.FormCommands commands = new CommandsTwoForm.FormCommands();
        
        /// <summary>
        /// Represents the collection of commands for this form.
        /// </summary>
        public new CommandsTwoForm.FormCommands Commands {
            get {
                return this.commands;
            }
        }
        
        /// <summary>
        /// Initializes a new instance.
        /// </summary>
        protected CommandsTwoForm() : 
                base(root.Dictionary.Forms["commands_TWO"]) {
        }
        
        /// <summary>
        /// Gets the static instance of the CommandsTwoForm class.
        /// </summary>
        internal static CommandsTwoForm Instance {
            get {
                if ((CommandsTwoForm.instance == null)) {
                    CommandsTwoForm.instance = new CommandsTwoForm();
                }
                return CommandsTwoForm.instance;
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether this instance is disposed.
        /// </summary>
        private bool Disposed_ {
            get {
                return this.disposed;
            }
            set {
                this.disposed = value;
            }
        }
        
        /// <summary>
        /// Gets the Dummy window.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Dummy")]
        public new CommandsTwoForm.DummyWindow Dummy {
            get {
                if ((this._Dummy == null)) {
                    this._Dummy = new CommandsTwoForm.DummyWindow();
                }
                return this._Dummy;
            }
        }
        
        /// <summary>
        /// Represents the Dummy window of the form commands_TWO.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Dummy")]
        public class DummyWindow : Microsoft.Dexterity.Bridge.WindowProxy {
            protected internal DummyWindow() : 
                    base(root.Dictionary.Forms["commands_TWO"].Windows["Dummy"]) {
            }
        }
        
        /// <summary>
        /// Represents the collection of event procedures for this form.
        /// </summary>
        public new class FormProcedures {
            protected internal FormProcedures() {
            }
        }
        
        /// <summary>
        /// Represents the collection of callable procedures for this form.
        /// </summary>
        public class FormFunctions {
            protected internal FormFunctions() {
            }
        }
        
        /// <summary>
        /// Represents the collection of tables referenced by this form.
        /// </summary>
        public new class FormTables {
            protected internal FormTables() {
            }
        }
        
        /// <summary>
        /// Represents the collection of commands for this form.
        /// </summary>
        public new class FormCommands {
            protected internal FormCommands() {
            }
            
            /// <summary>
            /// Gets the static instance of the Registration command.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Registration")]
            public Microsoft.Dexterity.Bridge.Command Registration {
                get {
                    return root.Dictionary.Forms["commands_TWO"].Commands["Registration"];
                }
            }
            
            /// <summary>
            /// Gets the static instance of the SetupWizard command.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("SetupWizard")]
            public Microsoft.Dexterity.Bridge.Command SetupWizard {
                get {
                    return root.Dictionary.Forms["commands_TWO"].Commands["SetupWizard"];
                }
            }
            
            /// <summary>
            /// Gets the static instance of the DRAVONIXButton command.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("DRAVONIXButton")]
            public Microsoft.Dexterity.Bridge.Command DravonixButton {
                get {
                    return root.Dictionary.Forms["commands_TWO"].Commands["DRAVONIXButton"];
                }
            }
            
            /// <summary>
            /// Gets the static instance of the DRAVONIXWindow command.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("DRAVONIXWindow")]
            public Microsoft.Dexterity.Bridge.Command DravonixWindow {
                get {
                    return root.Dictionary.Forms["commands_TWO"].Commands["DRAVONIXWindow"];
                }
            }
            
            /// <summary>
            /// Gets the static instance of the ToolbarDRAVONIX command.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("ToolbarDRAVONIX")]
            public Microsoft.Dexterity.Bridge.Command ToolbarDravonix {
                get {
                    return root.Dictionary.Forms["commands_TWO"].Commands["ToolbarDRAVONIX"];
                }
            }
        }
    }
}

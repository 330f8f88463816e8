namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    
    
    /// <summary>
    /// Represents the Dexterity form TWO_xTable_Objects.
    /// </summary>
    [Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_xTable_Objects")]
    public class TwoXTableObjectsForm : Microsoft.Dexterity.Bridge.FormProxy, System.IDisposable {
        private static TwoXTableObjectsForm instance;
        
        private bool disposed;
        
        private TwoXTableObjectsForm.DummyWindow _Dummy;
        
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
                    root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_xTable_Objects"]);
                    Disposed_ = true;
                    TwoXTableObjectsForm.instance = null;
                }
            }
        }
        
        // Declare Procedures so that the overridden class can be specified
        new private TwoXTableObjectsForm.FormProcedures procedures = new TwoXTableObjectsForm.FormProcedures();
        
        /// <summary>
        /// Represents the collection of event procedures for this form.
        /// </summary>
        public new TwoXTableObjectsForm.FormProcedures Procedures {
            get {
                return this.procedures;
            }
        }
        
        // Declare Functions so that the overridden class can be specified
        new private TwoXTableObjectsForm.FormFunctions functions = new TwoXTableObjectsForm.FormFunctions();
        
        /// <summary>
        /// Represents the collection of callable procedures for this form.
        /// </summary>
        public new TwoXTableObjectsForm.FormFunctions Functions {
            get {
                return this.functions;
            }
        }
        
        // Declare Tables so that the overridden class can be specified
        new private TwoXTableObjectsForm.FormTables tables = new TwoXTableObjectsForm.FormTables();
        
        /// <summary>
        /// Represents the collection of tables referenced by this form.
        /// </summary>
        public new TwoXTableObjectsForm.FormTables Tables {
            get {
                return this.tables;
            }
        }
        
        // Declare Commands so that the overridden class can he specified
        new private TwoXTableObjectsForm.FormCommands commands = new TwoXTableObjectsForm.FormCommands();
        
        /// <summary>
        /// Represents the collection of commands for this form.
        /// </summary>
        public new TwoXTableObjectsForm.FormCommands Commands {
            get {
                return this.commands;
            }
        }
        
        /// <summary>
        /// Initializes a new instance.
        /// </summary>
        protected TwoXTableObjectsForm() : 
                base(root.Dictionary.Forms["TWO_xTable_Objects"]) {
        }
        
        /// <summary>
        /// Gets the static instance of the TwoXTableObjectsForm class.
        /// </summary>
        internal static TwoXTableObjectsForm Instance {
            get {
                if ((TwoXTableObjectsForm.instance == null)) {
                    TwoXTableObjectsForm.instance = new TwoXTableObjectsForm();
                }
                return TwoXTableObjectsForm.instance;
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
        public new TwoXTableObjectsForm.DummyWindow Dummy {
            get {
                if ((this._Dummy == null)) {
                    this._Dummy = new TwoXTableObjectsForm.DummyWindow();
                }
                return this._Dummy;
            }
        }
        
        /// <summary>
        /// Represents the Dummy window of the form TWO_xTable_Objects.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Dummy")]
        public class DummyWindow : Microsoft.Dexterity.Bridge.WindowProxy {
            protected internal DummyWindow() : 
                    base(root.Dictionary.Forms["TWO_xTable_Objects"].Windows["Dummy"]) {
            }
            
            /// <summary>
            /// Gets the DDL_myTableList single select list.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("DDL_myTableList")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<short> DdlMyTableList {
                get {
                    return ((Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_xTable_Objects"].Windows["Dummy"].Fields["DDL_myTableList"]));
                }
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
        }
    }
}

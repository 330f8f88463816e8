#pragma warning disable 1591

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    
    
    /// <summary>
    /// Represents the Microsoft Dexterity TWO_Crystal_Reports_Lookup form.
    /// </summary>
    [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Crystal_Reports_Lookup")]
    public partial class TwoCrystalReportsLookupForm : global::Microsoft.Dexterity.Bridge.FormProxy, global::System.IDisposable {
        
        /// <summary>
        /// Stores the singleton form instance.
        /// </summary>
        private new static global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm instance;
        
        /// <summary>
        /// Tracks whether the form has been disposed.
        /// </summary>
        private bool disposed;
        
        /// <summary>
        /// Stores the proxy instance for the TWO_Crystal_Reports_Lookup window.
        /// </summary>
        private global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.TwoCrystalReportsLookupWindow _TwoCrystalReportsLookup;
        
        /// <summary>
        /// Releases resources used by this form.
        /// </summary>
        public void Dispose() {
            this.Dispose(true);
        }
        
        /// <summary>
        /// Releases the unmanaged resources used by the proxy and optionally 
        /// the managed resources.
        /// </summary>
        /// <param name="managedResources">
        /// Indicates whether to release the managed resources; false if only 
        /// unmanaged resources should be released.
        /// </param>
        protected virtual void Dispose(bool managedResources) {
            if ((managedResources == false)) {
                return;
            }
            if ((this.Disposed_ == false)) {
                global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms.Remove(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"]);
                this.Disposed_ = true;
                global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.instance = null;
            }
        }
        
        /// <summary>
        /// Represents the procedures defined on the Microsoft Dexterity TWO_Crystal_Reports_Lookup form.
        /// </summary>
        private TwoCrystalReportsLookupForm.FormProcedures procedures = new TwoCrystalReportsLookupForm.FormProcedures();
        
        /// <summary>
        /// Represents the functions defined on the Microsoft Dexterity TWO_Crystal_Reports_Lookup form.
        /// </summary>
        private TwoCrystalReportsLookupForm.FormFunctions functions = new TwoCrystalReportsLookupForm.FormFunctions();
        
        /// <summary>
        /// Represents the tables defined on the Microsoft Dexterity TWO_Crystal_Reports_Lookup form.
        /// </summary>
        private TwoCrystalReportsLookupForm.FormTables tables = new TwoCrystalReportsLookupForm.FormTables();
        
        /// <summary>
        /// Represents the commands defined on the Microsoft Dexterity TWO_Crystal_Reports_Lookup form.
        /// </summary>
        private TwoCrystalReportsLookupForm.FormCommands commands = new TwoCrystalReportsLookupForm.FormCommands();
        
        /// <summary>
        /// Initializes a new instance of the <see cref="TwoCrystalReportsLookupForm"/> class.
        /// </summary>
        protected TwoCrystalReportsLookupForm() : 
                base(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"]) {
        }
        
        /// <summary>
        /// Provides access to the singleton form instance.
        /// </summary>
        internal static new global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm Instance {
            get {
                if ((global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.instance == null)) {
                    global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.instance = new global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm();
                }
                return global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.instance;
            }
        }
        
        /// <summary>
        /// The procedures defined for the TWO_Crystal_Reports_Lookup form.
        /// </summary>
        public TwoCrystalReportsLookupForm.FormProcedures Procedures {
            get {
                return this.procedures;
            }
        }
        
        /// <summary>
        /// The functions defined for the TWO_Crystal_Reports_Lookup form.
        /// </summary>
        public TwoCrystalReportsLookupForm.FormFunctions Functions {
            get {
                return this.functions;
            }
        }
        
        /// <summary>
        /// The tables defined for the TWO_Crystal_Reports_Lookup form.
        /// </summary>
        public TwoCrystalReportsLookupForm.FormTables Tables {
            get {
                return this.tables;
            }
        }
        
        /// <summary>
        /// The commands defined for the TWO_Crystal_Reports_Lookup form.
        /// </summary>
        public TwoCrystalReportsLookupForm.FormCommands Commands {
            get {
                return this.commands;
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether the form proxy has been disposed.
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
        /// Represents the window proxy for the Microsoft Dexterity TWO_Crystal_Reports_Lookup window.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Crystal_Reports_Lookup")]
        public TwoCrystalReportsLookupForm.TwoCrystalReportsLookupWindow TwoCrystalReportsLookup {
            get {
                if ((this._TwoCrystalReportsLookup == null)) {
                    this._TwoCrystalReportsLookup = new TwoCrystalReportsLookupForm.TwoCrystalReportsLookupWindow();
                }
                return this._TwoCrystalReportsLookup;
            }
        }
        
        /// <summary>
        /// Represents the proxy for the Microsoft Dexterity TWO_Crystal_Reports_Lookup window.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Crystal_Reports_Lookup")]
        public class TwoCrystalReportsLookupWindow : global::Microsoft.Dexterity.Bridge.WindowProxy {
            
            private TwoCrystalReportsLookupForm.TwoCrystalReportsLookupScrollScrollingWindow _TwoCrystalReportsLookupScroll;

            /// <summary>
            /// Initializes a new instance of the <see cref="TwoCrystalReportsLookupWindow"/> class.
            /// </summary>
            protected internal TwoCrystalReportsLookupWindow() : 
                    base(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"]) {
            }

            /// <summary>
            /// Proxy for scrolling window.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Crystal_Reports_Lookup_Scroll")]
            public TwoCrystalReportsLookupForm.TwoCrystalReportsLookupScrollScrollingWindow TwoCrystalReportsLookupScroll {
                get {
                    if ((this._TwoCrystalReportsLookupScroll == null)) {
                        this._TwoCrystalReportsLookupScroll = new TwoCrystalReportsLookupForm.TwoCrystalReportsLookupScrollScrollingWindow();
                    }
                    return this._TwoCrystalReportsLookupScroll;
                }
            }
            
            /// <summary>
            /// Proxy for Select Button
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Select Button")]
            public global::Microsoft.Dexterity.Bridge.PushButton SelectButton {
                get {
                    return (global::Microsoft.Dexterity.Bridge.PushButton)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].Fields["Select Button"]);
                }
            }
            
            /// <summary>
            /// Proxy for Cancel Button C
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Cancel Button C")]
            public global::Microsoft.Dexterity.Bridge.PushButton CancelButtonC {
                get {
                    return (global::Microsoft.Dexterity.Bridge.PushButton)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].Fields["Cancel Button C"]);
                }
            }
            
            /// <summary>
            /// Proxy for Sort By
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Sort By")]
            public global::Microsoft.Dexterity.Bridge.SingleSelectList<System.Int16> SortBy {
                get {
                    return (global::Microsoft.Dexterity.Bridge.SingleSelectList<System.Int16>)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].Fields["Sort By"]);
                }
            }
            
            /// <summary>
            /// Proxy for (L) SearchCriteria
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) SearchCriteria")]
            public global::Microsoft.Dexterity.Bridge.FieldWithEvents<string> LocalSearchCriteria {
                get {
                    return (global::Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].Fields["(L) SearchCriteria"]);
                }
            }
            
            /// <summary>
            /// Proxy for (L) PB_Search
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) PB_Search")]
            public global::Microsoft.Dexterity.Bridge.PushButton LocalPbSearch {
                get {
                    return (global::Microsoft.Dexterity.Bridge.PushButton)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].Fields["(L) PB_Search"]);
                }
            }
            
            /// <summary>
            /// Proxy for WindowHelp
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("WindowHelp")]
            public global::Microsoft.Dexterity.Bridge.PushButton WindowHelp {
                get {
                    return (global::Microsoft.Dexterity.Bridge.PushButton)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].Fields["WindowHelp"]);
                }
            }
            
            /// <summary>
            /// Proxy for Description
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Description")]
            public global::Microsoft.Dexterity.Bridge.FieldWithEvents<string> Description {
                get {
                    return (global::Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].Fields["Description"]);
                }
            }
            
            /// <summary>
            /// Proxy for Report Name
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Report Name")]
            public global::Microsoft.Dexterity.Bridge.FieldWithEvents<string> ReportName {
                get {
                    return (global::Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].Fields["Report Name"]);
                }
            }
        }
        
        /// <summary>
        /// Represents the scroll proxy for the Microsoft Dexterity TWO_Crystal_Reports_Lookup_Scroll scrolling window.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Crystal_Reports_Lookup_Scroll")]
        public class TwoCrystalReportsLookupScrollScrollingWindow {
            
            /// <summary>
            /// Initializes a new instance of the <see cref="TwoCrystalReportsLookupScrollScrollingWindow"/> class.
            /// </summary>
            protected internal TwoCrystalReportsLookupScrollScrollingWindow() {
            }
            
            private global::Microsoft.Dexterity.Bridge.ScrollingWindow scroll {
                get {
                    return global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].ScrollingWindows["TWO_Crystal_Reports_Lookup_Scroll"];
                }
            }
            
            /// <summary>
            /// Defines the LineChange trigger before the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineChange" />
            public event global::System.ComponentModel.CancelEventHandler LineChangeBeforeOriginal {
                add {
                    this.scroll.LineChangeBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineChangeBeforeOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineChange trigger after the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineChange" />
            public event global::System.EventHandler LineChangeAfterOriginal {
                add {
                    this.scroll.LineChangeAfterOriginal += value;
                }
                remove {
                    this.scroll.LineChangeAfterOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineDelete trigger before the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineDelete" />
            public event global::System.ComponentModel.CancelEventHandler LineDeleteBeforeOriginal {
                add {
                    this.scroll.LineDeleteBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineDeleteBeforeOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineDelete trigger after the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineDelete" />
            public event global::System.EventHandler LineDeleteAfterOriginal {
                add {
                    this.scroll.LineDeleteAfterOriginal += value;
                }
                remove {
                    this.scroll.LineDeleteAfterOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineFill trigger before the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineFill" />
            public event global::System.ComponentModel.CancelEventHandler LineFillBeforeOriginal {
                add {
                    this.scroll.LineFillBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineFillBeforeOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineFill trigger after the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineFill" />
            public event global::System.EventHandler LineFillAfterOriginal {
                add {
                    this.scroll.LineFillAfterOriginal += value;
                }
                remove {
                    this.scroll.LineFillAfterOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineInsert trigger before the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineInsert" />
            public event global::System.ComponentModel.CancelEventHandler LineInsertBeforeOriginal {
                add {
                    this.scroll.LineInsertBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineInsertBeforeOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineInsert trigger after the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineInsert" />
            public event global::System.EventHandler LineInsertAfterOriginal {
                add {
                    this.scroll.LineInsertAfterOriginal += value;
                }
                remove {
                    this.scroll.LineInsertAfterOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineLeave trigger before the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineLeave" />
            public event global::System.ComponentModel.CancelEventHandler LineLeaveBeforeOriginal {
                add {
                    this.scroll.LineLeaveBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineLeaveBeforeOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineLeave trigger after the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineLeave" />
            public event global::System.EventHandler LineLeaveAfterOriginal {
                add {
                    this.scroll.LineLeaveAfterOriginal += value;
                }
                remove {
                    this.scroll.LineLeaveAfterOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineEnter trigger before the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineEnter" />
            public event global::System.ComponentModel.CancelEventHandler LineEnterBeforeOriginal {
                add {
                    this.scroll.LineEnterBeforeOriginal += value;
                }
                remove {
                    this.scroll.LineEnterBeforeOriginal -= value;
                }
            }
            
            /// <summary>
            /// Defines the LineEnter trigger after the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.TriggerType.LineEnter" />
            public event global::System.EventHandler LineEnterAfterOriginal {
                add {
                    this.scroll.LineEnterAfterOriginal += value;
                }
                remove {
                    this.scroll.LineEnterAfterOriginal -= value;
                }
            }
            
            /// <summary>
            /// Gets or sets a value indicating whether the IsChanged status is enabled for the window.
            /// </summary>
            public bool IsChanged {
                get {
                    return this.scroll.IsChanged;
                }
                set {
                    this.scroll.IsChanged = value;
                }
            }

            /// <summary>
            /// Proxy for Report Name
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Report Name")]
            public global::Microsoft.Dexterity.Bridge.FieldWithEvents<string> ReportName {
                get {
                    return (global::Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].ScrollingWindows["TWO_Crystal_Reports_Lookup_Scroll"].Fields["Report Name"]);
                }
            }

            /// <summary>
            /// Proxy for Description
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Description")]
            public global::Microsoft.Dexterity.Bridge.FieldWithEvents<string> Description {
                get {
                    return (global::Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Windows["TWO_Crystal_Reports_Lookup"].ScrollingWindows["TWO_Crystal_Reports_Lookup_Scroll"].Fields["Description"]);
                }
            }
        }
    }
}

#pragma warning restore 1591

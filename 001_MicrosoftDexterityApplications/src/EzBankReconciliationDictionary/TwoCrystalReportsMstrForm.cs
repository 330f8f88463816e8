/*
 * Exposes the TWO_Crystal_Reports_MSTR form of the dictionary to .NET code through the Dexterity
 * Bridge: a form proxy, the fields of its one window, four procedures, four functions and one
 * table. Window fields are looked up by name in root.Dictionary.Forms on every property read.
 * Procedure and function wrappers are process-wide singletons reached through FormProcedures and
 * FormFunctions. Each wrapper packs its parameters into a Bridge Argument array in the script's
 * parameter order, runs the wrapped script, then copies results back into unanchored fields.
 * Handlers attached before or after the original script get typed event arguments whose setters
 * write into the live argument array.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    using System;

    /// <summary>
    /// Proxy for the whole form. The constructor is protected, so code outside this class and its
    /// subclasses reaches the proxy only through the static Instance property, which builds it on
    /// first use.
    /// </summary>
    [Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Crystal_Reports_MSTR")]
    public class TwoCrystalReportsMstrForm : Microsoft.Dexterity.Bridge.FormProxy, IDisposable {
        
        /// <summary>
        /// Shared cache behind Instance. It is null until the first read, and Dispose(true) sets it
        /// back to null, so the next read of Instance constructs a fresh proxy over the form looked
        /// up again by name.
        /// </summary>
        private static TwoCrystalReportsMstrForm instance;
        
        /// <summary>
        /// Per-instance flag read and written only through Disposed_. It turns every Dispose call
        /// after the first into a no-op on this object.
        /// </summary>
        private bool disposed;
        
        /// <summary>
        /// Cache for the window proxy, filled on the first read of TwoCrystalReportsMstr and kept
        /// for the life of this form proxy. Dispose does not clear it.
        /// </summary>
        private TwoCrystalReportsMstrWindow _TwoCrystalReportsMstr;
        
        /// <summary>
        /// Public disposal always takes the managed branch of Dispose(bool), so the form entry is
        /// removed from the dictionary's form collection on the first call.
        /// </summary>
        public void Dispose() {
            this.Dispose(true);
        }

        /// <summary>
        /// Overridable disposal step. Subclasses that override it need to keep the order used here:
        /// check the flag, remove the form, set the flag, then clear the shared cache.
        /// </summary>
        protected virtual void Dispose(bool managedResources) {
            // With managedResources false the method returns at once, so only the public Dispose()
            // path does any work here.
            if (!managedResources) {
                return;
            }
            // Guards against a second removal. Without this check, disposing twice would look the
            // form up again and call Remove a second time on the collection.
            if (!this.Disposed_) {
                // Looks the form up by its dictionary name and removes that entry from
                // root.Dictionary.Forms. The lookup happens first, so it runs against the
                // collection as it stands at this moment.
                root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"]);
                // Set only after the removal call returns. If Remove throws, the flag stays false
                // and a later Dispose tries again.
                this.Disposed_ = true;
                // Clears the shared cache whatever object it holds. The procedure and function
                // singletons and this object's cached window are not reset here, so they outlive
                // the form proxy.
                instance = null;
            }
        }
        
        /// <summary>
        /// Each form proxy gets its own holder objects, created as fields when the proxy is built.
        /// FormProcedures and FormFunctions only hand out static singletons, so the same wrapper
        /// objects are returned through every form instance.
        /// </summary>
        private TwoCrystalReportsMstrForm.FormProcedures procedures = new TwoCrystalReportsMstrForm.FormProcedures();
        
        /// <summary>
        /// Holder for the function wrappers. Like the procedure holder, it keeps no state of its
        /// own.
        /// </summary>
        private TwoCrystalReportsMstrForm.FormFunctions functions = new TwoCrystalReportsMstrForm.FormFunctions();
        
        /// <summary>
        /// Holder for the form's table. Unlike the other holders it caches one table object per
        /// FormTables instance, so a new form proxy also gets a new table object.
        /// </summary>
        private TwoCrystalReportsMstrForm.FormTables tables = new TwoCrystalReportsMstrForm.FormTables();
        
        /// <summary>
        /// Holder for commands. It exposes no members, so Commands returns an object with nothing
        /// to call.
        /// </summary>
        private TwoCrystalReportsMstrForm.FormCommands commands = new TwoCrystalReportsMstrForm.FormCommands();
        /// <summary>
        /// Passes the form found by name in root.Dictionary.Forms to the FormProxy base. This runs
        /// each time Instance has to build a proxy, including after a Dispose has cleared the
        /// cache.
        /// </summary>
        protected TwoCrystalReportsMstrForm() : 
                base(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"]) {
        }
        
        /// <summary>
        /// Returns the holder created with this proxy. It is never null, because the field is
        /// initialised where it is declared.
        /// </summary>
        public FormCommands Commands {
            get {
                return this.commands;
            }
        }
        
        /// <summary>
        /// Entry point to the four function wrappers, for example Functions.FnExists.Invoke(name).
        /// </summary>
        public FormFunctions Functions {
            get {
                return this.functions;
            }
        }
        
        /// <summary>
        /// Entry point to the four procedure wrappers, for example Procedures.Open.Invoke(name).
        /// </summary>
        public FormProcedures Procedures {
            get {
                return this.procedures;
            }
        }
        
        /// <summary>
        /// Entry point to the form's table proxy, which FormTables creates lazily on first read.
        /// </summary>
        public FormTables Tables {
            get {
                return this.tables;
            }
        }
        /// <summary>
        /// Lazy accessor for the shared proxy. The first read constructs it, and later reads return
        /// the same object until Dispose(true) clears the cache. It is internal, so only code in
        /// this assembly obtains the form this way.
        /// </summary>
        internal static TwoCrystalReportsMstrForm Instance {
            get {
                // The null test is what makes reads after Dispose build a new proxy instead of
                // returning the disposed one.
                if ((TwoCrystalReportsMstrForm.instance == null)) {
                    TwoCrystalReportsMstrForm.instance = new TwoCrystalReportsMstrForm();
                }
                return TwoCrystalReportsMstrForm.instance;
            }
        }
        
        /// <summary>
        /// Private wrapper around disposed, used only by Dispose(bool).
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
        /// Lazily created proxy for the form's only window in this file, which shares the form's
        /// name. The window is built once per form proxy and reused; its field properties do their
        /// own lookups on each read.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Crystal_Reports_MSTR")]
        public TwoCrystalReportsMstrWindow TwoCrystalReportsMstr {
            get {
                // Only the first read constructs the window. Later reads reuse the cached object,
                // even after the form has been disposed.
                if ((this._TwoCrystalReportsMstr == null)) {
                    this._TwoCrystalReportsMstr = new TwoCrystalReportsMstrWindow();
                }
                return this._TwoCrystalReportsMstr;
            }
        }

        /// <summary>
        /// Proxy for the TWO_Crystal_Reports_MSTR window. Every field property below repeats the
        /// full form, window and field lookup on each read and casts the result to a Bridge field
        /// type. A lookup that returns an object of a different runtime type makes the cast throw
        /// InvalidCastException.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Crystal_Reports_MSTR")]
        public class TwoCrystalReportsMstrWindow : Microsoft.Dexterity.Bridge.WindowProxy {
            
            /// <summary>
            /// Protected internal, so it is built by the enclosing form's TwoCrystalReportsMstr
            /// property. The base receives the window looked up by name inside the form of the same
            /// name.
            /// </summary>
            protected internal TwoCrystalReportsMstrWindow() : 
                    base(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"]) {
            }
            
            /// <summary>
            /// Toolbar push button. The getter returns a PushButton proxy that is looked up again
            /// on every read. Callers that subscribe to its events should keep the object they got
            /// instead of reading the property repeatedly.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Top of File Button - Toolbar")]
            public Microsoft.Dexterity.Bridge.PushButton TopOfFileButtonToolbar {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Top of File Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Toolbar push button, fetched by name with the same per-read lookup and PushButton
            /// cast as the other buttons.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Previous Button - Toolbar")]
            public Microsoft.Dexterity.Bridge.PushButton PreviousButtonToolbar {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Previous Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Toolbar push button, fetched by name; the cast to PushButton has to match the
            /// field's runtime type or it throws.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Next Button - Toolbar")]
            public Microsoft.Dexterity.Bridge.PushButton NextButtonToolbar {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Next Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Toolbar push button, looked up and cast on each read like the other toolbar buttons.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("End of File Button - Toolbar")]
            public Microsoft.Dexterity.Bridge.PushButton EndOfFileButtonToolbar {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["End of File Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Text field exposed as FieldWithEvents&lt;string&gt;, so callers both read its value
            /// and attach to its events. Its text is the same kind of string the Open procedure and
            /// the fn_ functions take as their report name parameter.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Report Name")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> ReportName {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Report Name"]));
                }
            }
            
            /// <summary>
            /// Text field typed as FieldWithEvents&lt;string&gt;, looked up by name on every read.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Description")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> Description {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Description"]));
                }
            }
            
            /// <summary>
            /// Single-choice list typed SingleSelectList&lt;short&gt;. Its value is a short, not
            /// the text of the chosen item, so code that compares it has to use the numeric value.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Crystal Report Type")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<short> CrystalReportType {
                get {
                    return ((Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Crystal Report Type"]));
                }
            }
            
            /// <summary>
            /// Text field typed FieldWithEvents&lt;string&gt;. FnGetRptProperties returns a source
            /// file string for a report name, which callers can place here.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Crystal Source File")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> CrystalSourceFile {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Crystal Source File"]));
                }
            }
            
            /// <summary>
            /// Another single-choice list whose value is a short, fetched by name on each read.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Sort By")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<short> SortBy {
                get {
                    return ((Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Sort By"]));
                }
            }
            
            /// <summary>
            /// Push button proxy, found by name in the window on every read.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Save Button")]
            public Microsoft.Dexterity.Bridge.PushButton SaveButton {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Save Button"]));
                }
            }
            
            /// <summary>
            /// Push button proxy, found by name in the window on every read.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Clear Button")]
            public Microsoft.Dexterity.Bridge.PushButton ClearButton {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Clear Button"]));
                }
            }
            
            /// <summary>
            /// Push button proxy, found by name in the window on every read.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Delete Button")]
            public Microsoft.Dexterity.Bridge.PushButton DeleteButton {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Delete Button"]));
                }
            }
            
            /// <summary>
            /// Toolbar push button found by name on every read.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Note Present Button - Toolbar")]
            public Microsoft.Dexterity.Bridge.PushButton NotePresentButtonToolbar {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Note Present Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Text field typed FieldWithEvents&lt;string&gt;, fetched by name on each read.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Note Name")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> NoteName {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Note Name"]));
                }
            }
            
            /// <summary>
            /// Field typed FieldWithEvents&lt;short&gt;, so its value is read and written as a
            /// short.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Dummy Note Show Hide")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<short> DummyNoteShowHide {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Dummy Note Show Hide"]));
                }
            }
            
            /// <summary>
            /// The field name string ends in a space, and the OriginalNameAttribute repeats that
            /// exact text. An edit to the lookup key that drops the trailing space changes which
            /// name is looked up.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Note Absent Button - Toolbar ")]
            public Microsoft.Dexterity.Bridge.PushButton NoteAbsentButtonToolbar {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Note Absent Button - Toolbar "]));
                }
            }
            
            /// <summary>
            /// Field typed FieldWithEvents&lt;short&gt;, looked up by name on each read.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Dummy Record Note Show Hide")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<short> DummyRecordNoteShowHide {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Dummy Record Note Show Hide"]));
                }
            }
            
            /// <summary>
            /// Boolean field typed FieldWithEvents&lt;bool&gt;. It shares its name with the form
            /// procedure Display_Existing_Record but is a window field, not that procedure.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Display Existing Record")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<bool> DisplayExistingRecord {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<bool>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Display Existing Record"]));
                }
            }
            
            /// <summary>
            /// Field typed FieldWithEvents&lt;decimal&gt;, so its value comes back as a .NET
            /// decimal rather than a short or string.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Note Index")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<decimal> NoteIndex {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<decimal>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Note Index"]));
                }
            }
            
            /// <summary>
            /// Text field whose dictionary name starts with "(L)". The .NET name spells that prefix
            /// as Local.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) Temp Control Number")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> LocalTempControlNumber {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["(L) Temp Control Number"]));
                }
            }
            
            /// <summary>
            /// Short-valued field whose dictionary name starts with "(L)" and contains an
            /// underscore. The .NET name drops both and uses the Local prefix.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) Format_Indicator")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<short> LocalFormatIndicator {
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["(L) Format_Indicator"]));
                }
            }
            
            /// <summary>
            /// Push button for the first element of the array field "Lookup Buttons". The index is
            /// part of the lookup string, so the 1 in the property name must match "[1]" in the
            /// key.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Lookup Buttons[1]")]
            public Microsoft.Dexterity.Bridge.PushButton LookupButtons1 {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Lookup Buttons[1]"]));
                }
            }
            
            /// <summary>
            /// Push button looked up by the name WindowPrint on every read.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("WindowPrint")]
            public Microsoft.Dexterity.Bridge.PushButton WindowPrint {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["WindowPrint"]));
                }
            }
            
            /// <summary>
            /// Push button looked up by the name WindowHelp on every read.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("WindowHelp")]
            public Microsoft.Dexterity.Bridge.PushButton WindowHelp {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["WindowHelp"]));
                }
            }
            
            /// <summary>
            /// Push button for element 1 of the array field "Path Button"; the element index is
            /// carried in the lookup string.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Path Button[1]")]
            public Microsoft.Dexterity.Bridge.PushButton PathButton1 {
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Path Button[1]"]));
                }
            }
            
            /// <summary>
            /// Single-choice list valued as a short. FnGetDefaultOuputType and FnGetRptProperties
            /// both return a short output type for a report name, which is the kind of value this
            /// list holds.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Default Output Type")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<short> DefaultOutputType {
                get {
                    return ((Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Windows["TWO_Crystal_Reports_MSTR"].Fields["Default Output Type"]));
                }
            }
        }
        
        /// <summary>
        /// Wrapper for the form procedure Display_Existing_Record, which takes the form's table and
        /// hands back a boolean. The class is a singleton reached through _Instance or
        /// FormProcedures.DisplayExistingRecord. It lets callers both run the script and attach
        /// handlers before or after it.
        /// </summary>
        public class DisplayExistingRecordProcedure : Microsoft.Dexterity.Bridge.ProcedureBase {
            
            /// <summary>
            /// Singleton cache set by the first read of _Instance. Nothing in this class resets it,
            /// so the same object survives disposal of the form proxy.
            /// </summary>
            private static DisplayExistingRecordProcedure instance;
            
            /// <summary>
            /// Free-form string map created empty on first read of UserProperties. Entries stay for
            /// as long as the singleton lives.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Backing field for Documentation. It is assigned only inside that getter.
            /// </summary>
            private string documentation;
            /// <summary>
            /// Private, so the only way to get an instance is the _Instance property.
            /// </summary>
            private DisplayExistingRecordProcedure() {
            }
            
            /// <summary>
            /// Handlers added here are registered with AttachType.Before, so the Bridge calls them
            /// before the Display_Existing_Record script runs. Each call reaches the handler
            /// through FireInvokeEvent.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove {
                    // Removal passes only the handler, with no attach type, so the same
                    // RemoveEventHandler call serves both the Before and the After event.
                    this.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Handlers added here are registered with AttachType.After and run once the original
            /// script has finished. That is when outParam2 already holds the boolean the script
            /// produced.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Looked up by name on each read rather than cached. Both Invoke overloads and the
            /// base class reach the script through this property.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Procedures["Display_Existing_Record"];
                }
            }
            
            /// <summary>
            /// Marked CLSCompliant(false), because a public name starting with an underscore breaks
            /// CLS naming rules. The getter creates the singleton on first read and returns the
            /// same object afterwards.
            /// </summary>
            [System.CLSCompliant(false)]
            public static TwoCrystalReportsMstrForm.DisplayExistingRecordProcedure _Instance {
                get {
                    if ((DisplayExistingRecordProcedure.instance == null)) {
                        DisplayExistingRecordProcedure.instance = new DisplayExistingRecordProcedure();
                    }
                    return DisplayExistingRecordProcedure.instance;
                }
            }
            
            /// <summary>
            /// Returns the same dictionary on every read once it has been created. It is never
            /// null.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = _;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Replaces a null backing field with an empty string on first read. Since nothing else
            /// in the class assigns it, the result is always empty.
            /// </summary>
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Called with the live argument array and a subscribed delegate. The cast requires the
            /// handler to be this class's InvokeEventHandler type. The handler receives a fresh
            /// InvokeEventArgs built over the same array, so values set through it reach the
            /// script's arguments.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Delegate handler) {
                TwoCrystalReportsMstrForm.DisplayExistingRecordProcedure.InvokeEventHandler _ = (TwoCrystalReportsMstrForm.DisplayExistingRecordProcedure.InvokeEventHandler)(handler);
                _(this, new TwoCrystalReportsMstrForm.DisplayExistingRecordProcedure.InvokeEventArgs(args));
            }
            
            /// <summary>
            /// Core overload. The table goes in slot 0 and the boolean field in slot 1, matching
            /// the script's parameter order. Swapping them would pass the wrong kinds of value to
            /// the script.
            /// </summary>
            public void Invoke(TwoCrystalReportsMstrTable TwoCrystalReportsMstr, ref Microsoft.Dexterity.Bridge.Field<bool> OutExisting) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
                // Converts the table proxy into a Bridge argument with the static Table.ToArgument
                // helper, not PrimitiveToArgument as used for the boolean.
                arguments[0] = Microsoft.Dexterity.Bridge.Table.ToArgument(TwoCrystalReportsMstr);
                // Wraps the caller's field as an argument, so the script can write to it.
                arguments[1] = this.PrimitiveToArgument(OutExisting);
                // Runs the script with default invoke options. Any Before and After handlers
                // attached to this wrapper run around this call.
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
                // When the field is not anchored, the value the script left in arguments[1] is
                // unboxed to bool and stored in it. When IsAnchored is true this method writes
                // nothing back. The (bool) unbox throws if the argument holds anything other than
                // a boxed bool.
                if ((OutExisting.IsAnchored == false)) {
                    OutExisting.Value = ((bool)(arguments[1].Value));
                }
            }
            
            /// <summary>
            /// Convenience overload for plain .NET callers. It wraps false into a
            /// Field&lt;bool&gt;, runs the ref overload, then converts the field back. The script
            /// therefore always starts with false in slot 1, and the out value is whatever the
            /// script left there.
            /// </summary>
            public void Invoke(TwoCrystalReportsMstrTable TwoCrystalReportsMstr, out bool OutExisting) {
                TwoCrystalReportsMstrTable TwoCrystalReportsMstrCopy = TwoCrystalReportsMstr;
                // A freshly made field is not the caller's variable, so the copy-back inside the
                // ref overload decides the final value. For example, a script that sets its output
                // to true yields OutExisting == true.
                Microsoft.Dexterity.Bridge.Field<bool> OutExistingCopy = ((Microsoft.Dexterity.Bridge.Field<bool>)(false));
                this.Invoke(TwoCrystalReportsMstrCopy, ref OutExistingCopy);
                // Converts the Field<bool> back to a plain bool through the field type's explicit
                // conversion.
                OutExisting = ((bool)(OutExistingCopy));
            }
            
            /// <summary>
            /// Handler signature used by both events. FireInvokeEvent casts every stored handler to
            /// this delegate type.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            /// <summary>
            /// Typed view of the argument array for handlers. The table is exposed read-only as
            /// inoutParam1, and the boolean as the read/write outParam2.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs {
                
                private TwoCrystalReportsMstrTable _TwoCrystalReportsMstr;
                
                private bool _OutExisting;
                
                /// <summary>
                /// Internal, so handlers receive instances but do not build them. It reads both
                /// arguments once, at construction.
                /// </summary>
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args) {
                    // Builds a table proxy from the TableReferenceValue in slot 0 by cloning
                    // through the table class's shared _Instance. The handler therefore works on a
                    // separate proxy object rather than on the caller's.
                    this._TwoCrystalReportsMstr = TwoCrystalReportsMstrTable._Instance.Clone(((Microsoft.Dexterity.Bridge.TableReferenceValue)(args[0].Value)));
                    // Convert.ChangeType turns the slot 1 value into bool. A null value makes this
                    // conversion throw, because bool is a value type.
                    this._OutExisting = ((bool)(System.Convert.ChangeType(args[1].Value, typeof(bool))));
                }
                
                /// <summary>
                /// Returns the table proxy cloned at construction. There is no setter, so a handler
                /// cannot swap in a different table object.
                /// </summary>
                public virtual TwoCrystalReportsMstrTable inoutParam1 {
                    get {
                        return this._TwoCrystalReportsMstr;
                    }
                }
                
                /// <summary>
                /// Returns the cached copy. Before handlers see the value that went in, and After
                /// handlers see the one the script produced.
                /// </summary>
                public virtual bool outParam2 {
                    get {
                        return this._OutExisting;
                    }
                    // Updates both the cached copy and _arguments[1].Value. Without the second
                    // write, a handler's change would show only in this object and never reach the
                    // script or the copy-back in Invoke.
                    set {
                        this._OutExisting = value;
                        this._arguments[1].Value = value;
                    }
                }
            }
        }
        
        /// <summary>
        /// Wrapper for the form procedure Handle_Changes, with the same shape as
        /// DisplayExistingRecordProcedure: the table in slot 0 and an output boolean in slot 1. It
        /// is a singleton reached through _Instance or FormProcedures.HandleChanges.
        /// </summary>
        public class HandleChangesProcedure : Microsoft.Dexterity.Bridge.ProcedureBase {
            
            /// <summary>
            /// Singleton cache set on first read of _Instance and never cleared by this class.
            /// </summary>
            private static HandleChangesProcedure instance;
            
            /// <summary>
            /// Lazily created string map, unique to this singleton.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Backing field for Documentation; only its getter assigns it.
            /// </summary>
            private string documentation;
            /// <summary>
            /// Private constructor, so _Instance is the only way to get an object.
            /// </summary>
            private HandleChangesProcedure() {
            }
            
            /// <summary>
            /// Registers handlers to run before the Handle_Changes script, through
            /// AttachType.Before.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove {
                    // Removal does not distinguish Before from After; the Bridge receives only the
                    // delegate.
                    this.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Registers handlers to run after the script, when outParam2 holds the script's
            /// boolean result.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Resolves the Handle_Changes script by name on each read.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Procedures["Handle_Changes"];
                }
            }
            
            /// <summary>
            /// Lazy singleton accessor. The underscore name is why it is marked
            /// CLSCompliant(false).
            /// </summary>
            [System.CLSCompliant(false)]
            public static TwoCrystalReportsMstrForm.HandleChangesProcedure _Instance {
                get {
                    if ((HandleChangesProcedure.instance == null)) {
                        HandleChangesProcedure.instance = new HandleChangesProcedure();
                    }
                    return HandleChangesProcedure.instance;
                }
            }
            
            /// <summary>
            /// Returns one dictionary per singleton, created empty on first read.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = _;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Returns an empty string created on first read, as the field has no other writer.
            /// </summary>
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Casts the delegate to this class's handler type and passes it a new typed view over
            /// the live arguments.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Delegate handler) {
                TwoCrystalReportsMstrForm.HandleChangesProcedure.InvokeEventHandler _ = (TwoCrystalReportsMstrForm.HandleChangesProcedure.InvokeEventHandler)(handler);
                _(this, new TwoCrystalReportsMstrForm.HandleChangesProcedure.InvokeEventArgs(args));
            }
            
            /// <summary>
            /// Slot order is the table first, then OutHandled, matching the Handle_Changes
            /// parameter order.
            /// </summary>
            public void Invoke(TwoCrystalReportsMstrTable TwoCrystalReportsMstr, ref Microsoft.Dexterity.Bridge.Field<bool> OutHandled) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
                // The table is converted with Table.ToArgument, while the boolean goes through
                // PrimitiveToArgument below.
                arguments[0] = Microsoft.Dexterity.Bridge.Table.ToArgument(TwoCrystalReportsMstr);
                arguments[1] = this.PrimitiveToArgument(OutHandled);
                // Runs the script, with any attached Before and After handlers, using default
                // invoke options.
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
                // Writes the script's slot 1 value back into an unanchored field. An anchored
                // field is left to whatever the Bridge did with it.
                if ((OutHandled.IsAnchored == false)) {
                    OutHandled.Value = ((bool)(arguments[1].Value));
                }
            }
            
            /// <summary>
            /// Plain-bool overload. It always seeds the script with false and reports the value the
            /// script leaves.
            /// </summary>
            public void Invoke(TwoCrystalReportsMstrTable TwoCrystalReportsMstr, out bool OutHandled) {
                TwoCrystalReportsMstrTable TwoCrystalReportsMstrCopy = TwoCrystalReportsMstr;
                // Starting from false means a script that never sets its output gives OutHandled
                // == false.
                Microsoft.Dexterity.Bridge.Field<bool> OutHandledCopy = ((Microsoft.Dexterity.Bridge.Field<bool>)(false));
                this.Invoke(TwoCrystalReportsMstrCopy, ref OutHandledCopy);
                // Explicit conversion from Field<bool> to bool.
                OutHandled = ((bool)(OutHandledCopy));
            }
            
            /// <summary>
            /// Delegate type that every handler of this wrapper must match, or the cast in
            /// FireInvokeEvent throws.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            /// <summary>
            /// Typed arguments for Handle_Changes handlers: the table as inoutParam1 and the output
            /// boolean as outParam2.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs {
                
                private TwoCrystalReportsMstrTable _TwoCrystalReportsMstr;
                
                private bool _OutHandled;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args) {
                    // Clones a table proxy from the reference held in slot 0, so the handler gets
                    // its own proxy object.
                    this._TwoCrystalReportsMstr = TwoCrystalReportsMstrTable._Instance.Clone(((Microsoft.Dexterity.Bridge.TableReferenceValue)(args[0].Value)));
                    // Converts slot 1 to bool. A null there makes ChangeType throw.
                    this._OutHandled = ((bool)(System.Convert.ChangeType(args[1].Value, typeof(bool))));
                }
                
                /// <summary>
                /// Read-only view of the cloned table proxy.
                /// </summary>
                public virtual TwoCrystalReportsMstrTable inoutParam1 {
                    get {
                        return this._TwoCrystalReportsMstr;
                    }
                }
                
                /// <summary>
                /// Reads the cached boolean. The setter writes through to the argument array, so
                /// Before handlers change what the script sees and After handlers change what
                /// Invoke copies back.
                /// </summary>
                public virtual bool outParam2 {
                    get {
                        return this._OutHandled;
                    }
                    set {
                        // Both writes are needed: the cached field serves the getter, and
                        // _arguments[1] is what the script and Invoke read.
                        this._OutHandled = value;
                        this._arguments[1].Value = value;
                    }
                }
            }
        }
        
        /// <summary>
        /// Wrapper for the form procedure OPEN, which takes a single read-only string and returns
        /// nothing. It is a singleton reached through _Instance or FormProcedures.Open.
        /// </summary>
        public class OpenProcedure : Microsoft.Dexterity.Bridge.ProcedureBase {
            
            /// <summary>
            /// Singleton cache, filled on first read of _Instance.
            /// </summary>
            private static OpenProcedure instance;
            
            /// <summary>
            /// Lazily created map, private to this singleton.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Backing field for Documentation, written only by its getter.
            /// </summary>
            private string documentation;
            /// <summary>
            /// Private constructor; instances come only from _Instance.
            /// </summary>
            private OpenProcedure() {
            }
            
            /// <summary>
            /// Handlers added here run before the OPEN script and can read the report name through
            /// inParam1.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove {
                    // Removes a handler whichever of the two events it was added through.
                    this.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Handlers added here run after the OPEN script finishes.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Looks the OPEN procedure up by name on each read.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Procedures["OPEN"];
                }
            }
            
            /// <summary>
            /// Lazy singleton accessor, marked CLSCompliant(false) for its underscore name.
            /// </summary>
            [System.CLSCompliant(false)]
            public static TwoCrystalReportsMstrForm.OpenProcedure _Instance {
                get {
                    if ((OpenProcedure.instance == null)) {
                        OpenProcedure.instance = new OpenProcedure();
                    }
                    return OpenProcedure.instance;
                }
            }
            
            /// <summary>
            /// Returns the singleton's map, created empty on first read.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = _;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Empty string on first and every later read, since nothing else assigns the field.
            /// </summary>
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Casts the delegate to OpenProcedure.InvokeEventHandler and calls it with a new typed
            /// view of the arguments.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Delegate handler) {
                TwoCrystalReportsMstrForm.OpenProcedure.InvokeEventHandler _ = (TwoCrystalReportsMstrForm.OpenProcedure.InvokeEventHandler)(handler);
                _(this, new TwoCrystalReportsMstrForm.OpenProcedure.InvokeEventArgs(args));
            }
            
            /// <summary>
            /// The only overload; it takes a FieldReadOnly&lt;string&gt;. The parameter is
            /// read-only and nothing is copied back after the call, so the method has no observable
            /// result besides the script's own effects.
            /// </summary>
            public void Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReportName) {
                // A one-slot array, because OPEN has a single parameter.
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[1];
                arguments[0] = this.PrimitiveToArgument(NReportName);
                // Runs the script with default options, together with any attached handlers.
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
            }
            
            /// <summary>
            /// Handler signature for this wrapper's events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            /// <summary>
            /// Exposes the single string argument as inParam1. There is no setter, so handlers can
            /// read the name but not change it through this class.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs {
                
                private string _NReportName;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args) {
                    // Converts slot 0 to string. For a null value ChangeType returns null rather
                    // than throwing, because string is a reference type.
                    this._NReportName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                }
                
                /// <summary>
                /// Value captured when the event arguments were built; later changes to the
                /// argument array are not reflected here.
                /// </summary>
                public virtual string inParam1 {
                    get {
                        return this._NReportName;
                    }
                }
            }
        }
        
        /// <summary>
        /// Wrapper for the form procedure Save_Record: the table in slot 0 and an output boolean in
        /// slot 1, the same shape as Display_Existing_Record and Handle_Changes. It is a singleton
        /// reached through _Instance or FormProcedures.SaveRecord.
        /// </summary>
        public class SaveRecordProcedure : Microsoft.Dexterity.Bridge.ProcedureBase {
            
            /// <summary>
            /// Singleton cache set on first read of _Instance.
            /// </summary>
            private static SaveRecordProcedure instance;
            
            /// <summary>
            /// String map created on first read of UserProperties.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Backing field written only by the Documentation getter.
            /// </summary>
            private string documentation;
            /// <summary>
            /// Private constructor; use _Instance.
            /// </summary>
            private SaveRecordProcedure() {
            }
            
            /// <summary>
            /// Registers a handler to run before Save_Record. Setting outParam2 there changes the
            /// boolean the script starts with.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove {
                    // Removal ignores which event the handler was added through.
                    this.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Registers a handler to run after Save_Record. Setting outParam2 there changes what
            /// Invoke copies back to the caller.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Resolves Save_Record by name each time the script is needed.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Procedures["Save_Record"];
                }
            }
            
            /// <summary>
            /// Lazily creates and then reuses the single wrapper. The underscore name explains the
            /// CLSCompliant(false) mark.
            /// </summary>
            [System.CLSCompliant(false)]
            public static TwoCrystalReportsMstrForm.SaveRecordProcedure _Instance {
                get {
                    if ((SaveRecordProcedure.instance == null)) {
                        SaveRecordProcedure.instance = new SaveRecordProcedure();
                    }
                    return SaveRecordProcedure.instance;
                }
            }
            
            /// <summary>
            /// One map per singleton, created empty on first use.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = _;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Always an empty string, created on first read.
            /// </summary>
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Casts the delegate to this class's handler type and invokes it with typed arguments
            /// over the live array.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Delegate handler) {
                TwoCrystalReportsMstrForm.SaveRecordProcedure.InvokeEventHandler _ = (TwoCrystalReportsMstrForm.SaveRecordProcedure.InvokeEventHandler)(handler);
                _(this, new TwoCrystalReportsMstrForm.SaveRecordProcedure.InvokeEventArgs(args));
            }
            
            /// <summary>
            /// Table in slot 0 and OutSaved in slot 1. The order has to follow Save_Record's
            /// parameter list.
            /// </summary>
            public void Invoke(TwoCrystalReportsMstrTable TwoCrystalReportsMstr, ref Microsoft.Dexterity.Bridge.Field<bool> OutSaved) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
                // Table proxy converted through Table.ToArgument.
                arguments[0] = Microsoft.Dexterity.Bridge.Table.ToArgument(TwoCrystalReportsMstr);
                arguments[1] = this.PrimitiveToArgument(OutSaved);
                // Runs Save_Record, with any Before and After handlers, using default options.
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
                // Copies slot 1 back into the caller's field only when the field is not anchored.
                // The unbox to bool throws if the slot holds another type.
                if ((OutSaved.IsAnchored == false)) {
                    OutSaved.Value = ((bool)(arguments[1].Value));
                }
            }
            
            /// <summary>
            /// Plain-bool overload. The script starts with false and the out value is what it
            /// leaves, after any handler edits.
            /// </summary>
            public void Invoke(TwoCrystalReportsMstrTable TwoCrystalReportsMstr, out bool OutSaved) {
                TwoCrystalReportsMstrTable TwoCrystalReportsMstrCopy = TwoCrystalReportsMstr;
                // Seeding with false means a script that does not touch its output reports
                // OutSaved == false.
                Microsoft.Dexterity.Bridge.Field<bool> OutSavedCopy = ((Microsoft.Dexterity.Bridge.Field<bool>)(false));
                this.Invoke(TwoCrystalReportsMstrCopy, ref OutSavedCopy);
                // Explicit Field<bool> to bool conversion.
                OutSaved = ((bool)(OutSavedCopy));
            }
            
            /// <summary>
            /// Delegate type required of every handler on this wrapper.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            /// <summary>
            /// Typed arguments for Save_Record handlers, laid out like the other table-plus-boolean
            /// procedures.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs {
                
                private TwoCrystalReportsMstrTable _TwoCrystalReportsMstr;
                
                private bool _OutSaved;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args) {
                    // Clones a table proxy from the TableReferenceValue in slot 0, so the handler
                    // works on its own proxy object.
                    this._TwoCrystalReportsMstr = TwoCrystalReportsMstrTable._Instance.Clone(((Microsoft.Dexterity.Bridge.TableReferenceValue)(args[0].Value)));
                    // Converts slot 1 to bool, which throws if the value is null.
                    this._OutSaved = ((bool)(System.Convert.ChangeType(args[1].Value, typeof(bool))));
                }
                
                /// <summary>
                /// Cloned table proxy; read-only.
                /// </summary>
                public virtual TwoCrystalReportsMstrTable inoutParam1 {
                    get {
                        return this._TwoCrystalReportsMstr;
                    }
                }
                
                /// <summary>
                /// Cached boolean. The setter also updates the argument slot the script and Invoke
                /// read.
                /// </summary>
                public virtual bool outParam2 {
                    get {
                        return this._OutSaved;
                    }
                    set {
                        // Keeping both writes together keeps the getter and the script's view in
                        // step.
                        this._OutSaved = value;
                        this._arguments[1].Value = value;
                    }
                }
            }
        }
        
        /// <summary>
        /// Holder that maps each procedure of the form to its static singleton wrapper. Every form
        /// proxy gets its own holder, but all of them return the same four wrapper objects.
        /// </summary>
        public class FormProcedures {
            
            /// <summary>
            /// Protected internal, so the enclosing form builds it as a field initialiser.
            /// </summary>
            protected internal FormProcedures() {
            }
            
            /// <summary>
            /// Forwards to the static singleton, so handlers attached through any form proxy stay
            /// attached after that proxy is disposed.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Display_Existing_Record")]
            public TwoCrystalReportsMstrForm.DisplayExistingRecordProcedure DisplayExistingRecord {
                get {
                    return TwoCrystalReportsMstrForm.DisplayExistingRecordProcedure._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared HandleChangesProcedure singleton.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Handle_Changes")]
            public TwoCrystalReportsMstrForm.HandleChangesProcedure HandleChanges {
                get {
                    return TwoCrystalReportsMstrForm.HandleChangesProcedure._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared OpenProcedure singleton. The .NET name Open maps to the
            /// dictionary name OPEN.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("OPEN")]
            public TwoCrystalReportsMstrForm.OpenProcedure Open {
                get {
                    return TwoCrystalReportsMstrForm.OpenProcedure._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared SaveRecordProcedure singleton.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Save_Record")]
            public TwoCrystalReportsMstrForm.SaveRecordProcedure SaveRecord {
                get {
                    return TwoCrystalReportsMstrForm.SaveRecordProcedure._Instance;
                }
            }
        }
        
        /// <summary>
        /// Wrapper for the form function fn_exists, which takes a report name and returns a short.
        /// Unlike the procedure wrappers, its Invoke reserves argument slot 0 for the return value
        /// and passes the report name in slot 1.
        /// </summary>
        public class FnExistsFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            /// <summary>
            /// Singleton cache set on first read of _Instance.
            /// </summary>
            private static FnExistsFunction instance;
            
            /// <summary>
            /// String map created empty on first use.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Backing field that only the Documentation getter writes.
            /// </summary>
            private string documentation;
            /// <summary>
            /// Private; callers get the object through _Instance.
            /// </summary>
            private FnExistsFunction() {
            }
            
            /// <summary>
            /// Registers a handler to run before fn_exists, through AttachType.Before.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove {
                    // One removal path for both events.
                    this.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Registers a handler to run after fn_exists. Such a handler can change the returned
            /// short through the result setter.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Looked up in the form's Functions collection rather than Procedures, by name, on
            /// every read.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Functions["fn_exists"];
                }
            }
            
            /// <summary>
            /// Lazy singleton accessor, marked CLSCompliant(false) for its underscore name.
            /// </summary>
            [System.CLSCompliant(false)]
            public static TwoCrystalReportsMstrForm.FnExistsFunction _Instance {
                get {
                    if ((FnExistsFunction.instance == null)) {
                        FnExistsFunction.instance = new FnExistsFunction();
                    }
                    return FnExistsFunction.instance;
                }
            }
            
            /// <summary>
            /// Singleton's map, created on first read.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = _;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Always returns an empty string.
            /// </summary>
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// The function form of FireInvokeEvent receives the return value as a separate
            /// Argument. Both the array and the return value go to the typed event arguments, so
            /// handlers read the name from args[0] while the return value arrives on its own.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, Delegate handler) {
                TwoCrystalReportsMstrForm.FnExistsFunction.InvokeEventHandler _ = (TwoCrystalReportsMstrForm.FnExistsFunction.InvokeEventHandler)(handler);
                _(this, new TwoCrystalReportsMstrForm.FnExistsFunction.InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Builds a two-slot array: slot 0 holds a local short field for the return value, and
            /// slot 1 the report name.
            /// </summary>
            public short Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReportName) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
                // The return field starts at 0. If the script leaves that slot untouched, Invoke
                // returns 0.
                Microsoft.Dexterity.Bridge.Field<short> OErr = ((Microsoft.Dexterity.Bridge.Field<short>)(((short)(0))));
                // The return value goes in first. Putting the name first would shift every
                // parameter by one.
                arguments[0] = this.PrimitiveToArgument(OErr);
                arguments[1] = this.PrimitiveToArgument(NReportName);
                // Runs fn_exists with default options, together with any attached handlers.
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
                // The local field was just created here, so under normal use the script's short in
                // slot 0 is copied into it. The unbox throws if the slot holds a non-short.
                if ((OErr.IsAnchored == false)) {
                    OErr.Value = ((short)(arguments[0].Value));
                }
                // Returns the Field<short> through its conversion to short.
                return OErr;
            }
            
            /// <summary>
            /// Handler signature for both events of this wrapper.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            /// <summary>
            /// Typed arguments for fn_exists handlers: result for the return value and inParam1 for
            /// the report name.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NReportName;
                
                /// <summary>
                /// Reads the return value from the separate returnValue argument, and the name from
                /// args[0] of the array handed to the event. That array starts at the first
                /// parameter, not at the return slot used inside Invoke.
                /// </summary>
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    // Converts the return value to short; a null here makes ChangeType throw.
                    this._OErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    this._NReportName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                }
                
                /// <summary>
                /// Setting result updates both the cached short and _returnValue.Value, so the
                /// change reaches what the function returns.
                /// </summary>
                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Report name captured at construction; there is no setter.
                /// </summary>
                public virtual string inParam1 {
                    get {
                        return this._NReportName;
                    }
                }
            }
        }
        
        /// <summary>
        /// Wrapper for the form function fn_get_default_ouput_type: it takes a report name and
        /// returns a short, while also writing a short output type into a second parameter. It is a
        /// singleton reached through _Instance or FormFunctions.FnGetDefaultOuputType.
        /// </summary>
        public class FnGetDefaultOuputTypeFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            /// <summary>
            /// Singleton cache, set on first read of _Instance.
            /// </summary>
            private static FnGetDefaultOuputTypeFunction instance;
            
            /// <summary>
            /// Lazily created string map.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Backing field written only by the Documentation getter.
            /// </summary>
            private string documentation;
            /// <summary>
            /// Private; instances come from _Instance.
            /// </summary>
            private FnGetDefaultOuputTypeFunction() {
            }
            
            /// <summary>
            /// Handlers added here run before the script, where outParam2 can change the starting
            /// output type.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove {
                    // Removes a handler from either event.
                    this.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Handlers added here run after the script and can change both result and outParam2
            /// before Invoke copies them back.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Looks the function up by the exact name fn_get_default_ouput_type on each read.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Functions["fn_get_default_ouput_type"];
                }
            }
            
            /// <summary>
            /// Lazy singleton accessor, marked CLSCompliant(false) for its underscore name.
            /// </summary>
            [System.CLSCompliant(false)]
            public static TwoCrystalReportsMstrForm.FnGetDefaultOuputTypeFunction _Instance {
                get {
                    if ((FnGetDefaultOuputTypeFunction.instance == null)) {
                        FnGetDefaultOuputTypeFunction.instance = new FnGetDefaultOuputTypeFunction();
                    }
                    return FnGetDefaultOuputTypeFunction.instance;
                }
            }
            
            /// <summary>
            /// Map created once per singleton.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = _;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Empty string, created on first read.
            /// </summary>
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Passes the array and the separate return argument to a new typed view, then calls
            /// the handler.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, Delegate handler) {
                TwoCrystalReportsMstrForm.FnGetDefaultOuputTypeFunction.InvokeEventHandler _ = (TwoCrystalReportsMstrForm.FnGetDefaultOuputTypeFunction.InvokeEventHandler)(handler);
                _(this, new TwoCrystalReportsMstrForm.FnGetDefaultOuputTypeFunction.InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Slot 0 holds the return short, slot 1 the report name and slot 2 the output type
            /// field. The caller's field is passed by ref so its value can be replaced.
            /// </summary>
            public short Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReportName, ref Microsoft.Dexterity.Bridge.Field<short> ODefaultOutputType) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[3];
                // Local return field starting at 0.
                Microsoft.Dexterity.Bridge.Field<short> OErr = ((Microsoft.Dexterity.Bridge.Field<short>)(((short)(0))));
                arguments[0] = this.PrimitiveToArgument(OErr);
                arguments[1] = this.PrimitiveToArgument(NReportName);
                // The caller's field occupies slot 2, so anything it holds going in is what the
                // script sees.
                arguments[2] = this.PrimitiveToArgument(ODefaultOutputType);
                // Runs the function, with any Before and After handlers.
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
                // Copies the script's output type back first, and only into an unanchored field.
                // The short unbox throws if slot 2 holds another type.
                if ((ODefaultOutputType.IsAnchored == false)) {
                    ODefaultOutputType.Value = ((short)(arguments[2].Value));
                }
                // Then copies the return short from slot 0 into the local field.
                if ((OErr.IsAnchored == false)) {
                    OErr.Value = ((short)(arguments[0].Value));
                }
                // Converts the local Field<short> to short for the caller.
                return OErr;
            }
            
            /// <summary>
            /// Plain .NET overload. It wraps the name in a FieldReadOnly&lt;string&gt;, seeds the
            /// output type with 0, calls the ref overload, and unwraps both results.
            /// </summary>
            public short Invoke(string NReportName, out short ODefaultOutputType) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReportNameCopy = NReportName;
                // Starting at 0 means a script that does not write its output gives
                // ODefaultOutputType == 0.
                Microsoft.Dexterity.Bridge.Field<short> ODefaultOutputTypeCopy = ((Microsoft.Dexterity.Bridge.Field<short>)(((short)(0))));
                // Keeps the returned short so it can be returned after the out parameter is set.
                short _ = this.Invoke(NReportNameCopy, ref ODefaultOutputTypeCopy);
                ODefaultOutputType = ((short)(ODefaultOutputTypeCopy));
                return _;
            }
            
            /// <summary>
            /// Delegate type required of each handler.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            /// <summary>
            /// Typed arguments with result, inParam1 for the name, and outParam2 for the output
            /// type. The event array is indexed from the name, so the output type is at args[1]
            /// here, while Invoke puts it at arguments[2].
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NReportName;
                
                private short _ODefaultOutputType;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    // Return value taken from the separate returnValue argument and converted to
                    // short.
                    this._OErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // Report name from args[0] of the event array.
                    this._NReportName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    // Output type from args[1] of the event array, converted to short.
                    this._ODefaultOutputType = ((short)(System.Convert.ChangeType(args[1].Value, typeof(short))));
                }
                
                /// <summary>
                /// The setter updates the cached value and _returnValue, changing what the function
                /// hands back.
                /// </summary>
                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Name captured at construction; read-only.
                /// </summary>
                public virtual string inParam1 {
                    get {
                        return this._NReportName;
                    }
                }
                
                /// <summary>
                /// The setter writes the cached short and _arguments[1]. That is the event array's
                /// output type slot, which the script and Invoke then read.
                /// </summary>
                public virtual short outParam2 {
                    get {
                        return this._ODefaultOutputType;
                    }
                    set {
                        this._ODefaultOutputType = value;
                        this._arguments[1].Value = value;
                    }
                }
            }
        }
        
        /// <summary>
        /// Wrapper for the form function fn_get_description, which takes a report name and returns
        /// a string. The string result travels in argument slot 0 inside Invoke and is returned
        /// directly.
        /// </summary>
        public class FnGetDescriptionFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            /// <summary>
            /// Singleton cache filled on first read of _Instance.
            /// </summary>
            private static FnGetDescriptionFunction instance;
            
            /// <summary>
            /// String map created on first use.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Backing field written only by its getter.
            /// </summary>
            private string documentation;
            /// <summary>
            /// Private; reach it through _Instance.
            /// </summary>
            private FnGetDescriptionFunction() {
            }
            
            /// <summary>
            /// Handlers added here run before the script.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove {
                    // Removes a handler from either event.
                    this.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Handlers added here run after the script and can replace the returned string through
            /// result.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Looks up fn_get_description among the form's functions on each read.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Functions["fn_get_description"];
                }
            }
            
            /// <summary>
            /// Lazy singleton accessor, marked CLSCompliant(false) for its underscore name.
            /// </summary>
            [System.CLSCompliant(false)]
            public static TwoCrystalReportsMstrForm.FnGetDescriptionFunction _Instance {
                get {
                    if ((FnGetDescriptionFunction.instance == null)) {
                        FnGetDescriptionFunction.instance = new FnGetDescriptionFunction();
                    }
                    return FnGetDescriptionFunction.instance;
                }
            }
            
            /// <summary>
            /// One map per singleton.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = _;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Empty string on every read.
            /// </summary>
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Builds the typed view over the arguments and return value, then calls the handler.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, Delegate handler) {
                TwoCrystalReportsMstrForm.FnGetDescriptionFunction.InvokeEventHandler _ = (TwoCrystalReportsMstrForm.FnGetDescriptionFunction.InvokeEventHandler)(handler);
                _(this, new TwoCrystalReportsMstrForm.FnGetDescriptionFunction.InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Slot 0 is the string return field and slot 1 the report name, the same layout as
            /// FnExists but returning a string.
            /// </summary>
            public string Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReportName) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
                // The return field starts as null, not an empty string. A script that never sets
                // it leaves Invoke returning whatever the copy-back reads from slot 0.
                Microsoft.Dexterity.Bridge.Field<string> ODescription = ((Microsoft.Dexterity.Bridge.Field<string>)(((string)(null))));
                arguments[0] = this.PrimitiveToArgument(ODescription);
                arguments[1] = this.PrimitiveToArgument(NReportName);
                // Runs the function, with any attached handlers.
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
                // Casts slot 0 to string and stores it in the local field. A string cast on null
                // gives null without throwing.
                if ((ODescription.IsAnchored == false)) {
                    ODescription.Value = ((string)(arguments[0].Value));
                }
                // Converts the Field<string> to string on return.
                return ODescription;
            }
            
            /// <summary>
            /// Delegate type for this wrapper's handlers.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            /// <summary>
            /// Typed arguments with result for the description and inParam1 for the report name.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private string _ODescription;
                
                private string _NReportName;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    // Return string read from returnValue. ChangeType passes a null through as
                    // null for string.
                    this._ODescription = ((string)(System.Convert.ChangeType(returnValue.Value, typeof(string))));
                    // Report name from args[0] of the event array.
                    this._NReportName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                }
                
                /// <summary>
                /// The setter writes the cached string and _returnValue.Value, so a handler's
                /// replacement is what the function returns.
                /// </summary>
                public virtual string result {
                    get {
                        return this._ODescription;
                    }
                    set {
                        this._ODescription = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Name captured at construction; no setter.
                /// </summary>
                public virtual string inParam1 {
                    get {
                        return this._NReportName;
                    }
                }
            }
        }
        
        /// <summary>
        /// Wrapper for the form function fn_get_rpt_properties. It takes a report name and returns
        /// a short, and writes three outputs: the default output type, a source file string and a
        /// description string. It is a singleton reached through _Instance or
        /// FormFunctions.FnGetRptProperties.
        /// </summary>
        public class FnGetRptPropertiesFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            /// <summary>
            /// Singleton cache set on first read of _Instance.
            /// </summary>
            private static FnGetRptPropertiesFunction instance;
            
            /// <summary>
            /// String map created empty on first read.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Backing field assigned only by the Documentation getter.
            /// </summary>
            private string documentation;
            /// <summary>
            /// Private; instances come from _Instance.
            /// </summary>
            private FnGetRptPropertiesFunction() {
            }
            
            /// <summary>
            /// Handlers added here run before the script and can change the starting values of the
            /// three outputs.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove {
                    // One removal path for both events.
                    this.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Handlers added here run after the script and can change any output or the result
            /// before Invoke copies them back.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Resolves fn_get_rpt_properties by name among the form's functions on each read.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Reports_MSTR"].Functions["fn_get_rpt_properties"];
                }
            }
            
            /// <summary>
            /// Lazy singleton accessor, marked CLSCompliant(false) for its underscore name.
            /// </summary>
            [System.CLSCompliant(false)]
            public static TwoCrystalReportsMstrForm.FnGetRptPropertiesFunction _Instance {
                get {
                    if ((FnGetRptPropertiesFunction.instance == null)) {
                        FnGetRptPropertiesFunction.instance = new FnGetRptPropertiesFunction();
                    }
                    return FnGetRptPropertiesFunction.instance;
                }
            }
            
            /// <summary>
            /// One map per singleton.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = _;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Always an empty string.
            /// </summary>
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Casts the delegate and passes it a typed view holding the four-element parameter
            /// array and the separate return argument.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, Delegate handler) {
                TwoCrystalReportsMstrForm.FnGetRptPropertiesFunction.InvokeEventHandler _ = (TwoCrystalReportsMstrForm.FnGetRptPropertiesFunction.InvokeEventHandler)(handler);
                _(this, new TwoCrystalReportsMstrForm.FnGetRptPropertiesFunction.InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Five slots in script order: 0 return short, 1 report name, 2 output type, 3 source
            /// file, 4 description. Slots 2 to 4 wrap the caller's ref fields, so their incoming
            /// values are visible to the script.
            /// </summary>
            public short Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReportName, ref Microsoft.Dexterity.Bridge.Field<short> ODefaultOutputType, ref Microsoft.Dexterity.Bridge.Field<string> OSourceFile, ref Microsoft.Dexterity.Bridge.Field<string> ODescription) {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[5];
                // Return field starting at 0.
                Microsoft.Dexterity.Bridge.Field<short> OErr = ((Microsoft.Dexterity.Bridge.Field<short>)(((short)(0))));
                arguments[0] = this.PrimitiveToArgument(OErr);
                arguments[1] = this.PrimitiveToArgument(NReportName);
                arguments[2] = this.PrimitiveToArgument(ODefaultOutputType);
                arguments[3] = this.PrimitiveToArgument(OSourceFile);
                arguments[4] = this.PrimitiveToArgument(ODescription);
                // Runs the function, with any Before and After handlers.
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
                // Copy-back runs from the last slot to the first: description, then source file,
                // then output type, and the return value last. Each is stored only into a field
                // that is not anchored.
                if ((ODescription.IsAnchored == false)) {
                    ODescription.Value = ((string)(arguments[4].Value));
                }
                if ((OSourceFile.IsAnchored == false)) {
                    // Slot 3 is cast to string; a null stays null.
                    OSourceFile.Value = ((string)(arguments[3].Value));
                }
                if ((ODefaultOutputType.IsAnchored == false)) {
                    // Slot 2 is unboxed to short, which throws if it holds another type.
                    ODefaultOutputType.Value = ((short)(arguments[2].Value));
                }
                if ((OErr.IsAnchored == false)) {
                    // The return short comes back last, from slot 0.
                    OErr.Value = ((short)(arguments[0].Value));
                }
                // Converts the local Field<short> to short.
                return OErr;
            }
            
            /// <summary>
            /// Plain .NET overload. For example, Invoke("Report A", out t, out s, out d) sends 0,
            /// an empty string and an empty string as starting outputs. After the script it sets t
            /// from slot 2, s from slot 3 and d from slot 4, and returns slot 0.
            /// </summary>
            public short Invoke(string NReportName, out short ODefaultOutputType, out string OSourceFile, out string ODescription) {
                Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReportNameCopy = NReportName;
                // Output type seeded with 0.
                Microsoft.Dexterity.Bridge.Field<short> ODefaultOutputTypeCopy = ((Microsoft.Dexterity.Bridge.Field<short>)(((short)(0))));
                // Source file seeded with string.Empty, unlike FnGetDescription's return field,
                // which starts as null.
                Microsoft.Dexterity.Bridge.Field<string> OSourceFileCopy = ((Microsoft.Dexterity.Bridge.Field<string>)(string.Empty));
                // Description seeded with string.Empty as well.
                Microsoft.Dexterity.Bridge.Field<string> ODescriptionCopy = ((Microsoft.Dexterity.Bridge.Field<string>)(string.Empty));
                // Saves the return value so it is returned after the three out parameters are set.
                short _ = this.Invoke(NReportNameCopy, ref ODefaultOutputTypeCopy, ref OSourceFileCopy, ref ODescriptionCopy);
                ODefaultOutputType = ((short)(ODefaultOutputTypeCopy));
                OSourceFile = ((string)(OSourceFileCopy));
                ODescription = ((string)(ODescriptionCopy));
                return _;
            }
            
            /// <summary>
            /// Delegate type required of every handler on this wrapper.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            /// <summary>
            /// Typed arguments with result plus inParam1 and outParam2 to outParam4. The event
            /// array starts at the name, so every out index here is one less than in Invoke: output
            /// type at 1, source file at 2, description at 3.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                private short _OErr;
                
                private string _NReportName;
                
                private short _ODefaultOutputType;
                
                private string _OSourceFile;
                
                private string _ODescription;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    // Return short from the separate returnValue argument.
                    this._OErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // Report name from args[0].
                    this._NReportName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    // Output type from args[1], converted to short; a null makes ChangeType throw.
                    this._ODefaultOutputType = ((short)(System.Convert.ChangeType(args[1].Value, typeof(short))));
                    // Source file from args[2]; null passes through as null.
                    this._OSourceFile = ((string)(System.Convert.ChangeType(args[2].Value, typeof(string))));
                    // Description from args[3].
                    this._ODescription = ((string)(System.Convert.ChangeType(args[3].Value, typeof(string))));
                }
                
                /// <summary>
                /// The setter writes the cached short and _returnValue, changing the function's
                /// return.
                /// </summary>
                public virtual short result {
                    get {
                        return this._OErr;
                    }
                    set {
                        this._OErr = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Name captured at construction; read-only.
                /// </summary>
                public virtual string inParam1 {
                    get {
                        return this._NReportName;
                    }
                }
                
                /// <summary>
                /// The setter writes _arguments[1], the output type slot of the event array.
                /// </summary>
                public virtual short outParam2 {
                    get {
                        return this._ODefaultOutputType;
                    }
                    set {
                        this._ODefaultOutputType = value;
                        this._arguments[1].Value = value;
                    }
                }
                
                /// <summary>
                /// The setter writes _arguments[2], the source file slot.
                /// </summary>
                public virtual string outParam3 {
                    get {
                        return this._OSourceFile;
                    }
                    set {
                        this._OSourceFile = value;
                        this._arguments[2].Value = value;
                    }
                }
                
                /// <summary>
                /// The setter writes _arguments[3], the description slot. Each setter keeps its
                /// cached field and its argument slot equal.
                /// </summary>
                public virtual string outParam4 {
                    get {
                        return this._ODescription;
                    }
                    set {
                        this._ODescription = value;
                        this._arguments[3].Value = value;
                    }
                }
            }
        }
        
        /// <summary>
        /// Holder mapping each form function to its static singleton wrapper. Every form proxy has
        /// its own holder, but all holders return the same four objects.
        /// </summary>
        public class FormFunctions {
            
            /// <summary>
            /// Protected internal; the enclosing form creates it as a field initialiser.
            /// </summary>
            protected internal FormFunctions() {
            }
            
            /// <summary>
            /// Returns the shared FnExistsFunction singleton.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_exists")]
            public TwoCrystalReportsMstrForm.FnExistsFunction FnExists {
                get {
                    return TwoCrystalReportsMstrForm.FnExistsFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared singleton. The property keeps the function's dictionary spelling,
            /// ouput.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_get_default_ouput_type")]
            public TwoCrystalReportsMstrForm.FnGetDefaultOuputTypeFunction FnGetDefaultOuputType {
                get {
                    return TwoCrystalReportsMstrForm.FnGetDefaultOuputTypeFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared FnGetDescriptionFunction singleton.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_get_description")]
            public TwoCrystalReportsMstrForm.FnGetDescriptionFunction FnGetDescription {
                get {
                    return TwoCrystalReportsMstrForm.FnGetDescriptionFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared FnGetRptPropertiesFunction singleton.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_get_rpt_properties")]
            public TwoCrystalReportsMstrForm.FnGetRptPropertiesFunction FnGetRptProperties {
                get {
                    return TwoCrystalReportsMstrForm.FnGetRptPropertiesFunction._Instance;
                }
            }
        }
        
        /// <summary>
        /// Holder for the form's table proxy. It builds the proxy lazily and keeps it for as long
        /// as the holder lives.
        /// </summary>
        public class FormTables {
            
            /// <summary>
            /// Cache for the table proxy, null until first read.
            /// </summary>
            private TwoCrystalReportsMstrTable _TwoCrystalReportsMstr;
            
            /// <summary>
            /// Protected internal; built by the enclosing form.
            /// </summary>
            protected internal FormTables() {
            }
            
            /// <summary>
            /// Creates the table proxy on first read, passing the table's dictionary name, and
            /// reuses it afterwards. A new form proxy has a new FormTables and so a new table
            /// object.
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Crystal_Reports_MSTR")]
            public TwoCrystalReportsMstrTable TwoCrystalReportsMstr {
                get {
                    if ((this._TwoCrystalReportsMstr == null)) {
                        this._TwoCrystalReportsMstr = new TwoCrystalReportsMstrTable("TWO_Crystal_Reports_MSTR");
                    }
                    return this._TwoCrystalReportsMstr;
                }
            }
        }
        
        /// <summary>
        /// Holder for the form's commands. It declares none, so it only exists to be returned by
        /// the form's Commands property.
        /// </summary>
        public class FormCommands {
            
            /// <summary>
            /// Protected internal, so only the enclosing form and subclasses construct it.
            /// </summary>
            protected internal FormCommands() {
            }
        }
    }
}

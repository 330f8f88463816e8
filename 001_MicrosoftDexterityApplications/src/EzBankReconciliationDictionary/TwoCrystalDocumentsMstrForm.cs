/*
 * Gives .NET code typed access to the Dexterity form stored under the key
 * "TWO_Crystal_Documents_MSTR": its window and fields, its procedures and functions, and the
 * tables it uses. Callers get the single form proxy from Instance and reach its members through
 * Procedures, Functions, Tables and the window property. Each procedure or function wrapper packs
 * its parameters into an Argument array in the script's parameter order, runs the script through
 * WrappedScript, and copies output slots back into the caller's fields. Handlers attached to a
 * wrapper's before and after events receive an InvokeEventArgs that unpacks the same slots.
 * Dispose removes the form from the dictionary and clears the shared instance, so the next
 * Instance read builds a fresh proxy.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    using System;
    using System.Runtime.InteropServices;
    using Microsoft.Dexterity.Bridge;
    
    
    /// <summary>
    /// Proxy for the dictionary form keyed "TWO_Crystal_Documents_MSTR". The same key string is
    /// written out in every lookup in this class and its nested classes, so each copy has to change
    /// if the form is renamed. One object is shared through the static Instance property. Its four
    /// member containers are created once per form object by the field initializers below, before
    /// the base constructor body runs.
    /// </summary>
    [OriginalNameAttribute("TWO_Crystal_Documents_MSTR")]
    public class TwoCrystalDocumentsMstrForm : FormProxy, IDisposable {
        
        /// <summary>
        /// Created along with the form object, so every read of Procedures on one form object
        /// returns this same container. The container stores nothing itself and hands out the
        /// process-wide procedure singletons.
        /// </summary>
        private FormProcedures procedures = new FormProcedures();
        
        /// <summary>
        /// Same lifetime as the procedure container. Each property on it returns a function
        /// singleton that is shared by every form object.
        /// </summary>
        private FormFunctions functions = new FormFunctions();
        
        /// <summary>
        /// Unlike the procedure and function containers, this one caches its table wrappers in its
        /// own fields. A form object created after Dispose therefore gets new table wrappers, not
        /// the ones built before.
        /// </summary>
        private FormTables tables = new FormTables();
        
        /// <summary>
        /// FormCommands declares only a constructor, so this container exposes no commands.
        /// </summary>
        private FormCommands commands = new FormCommands();
        
        /// <summary>
        /// Protected, so code outside derived types gets the form only through Instance. The base
        /// receives the form looked up by key in root.Dictionary.Forms. That lookup runs when an
        /// instance is built, not when the class is loaded.
        /// </summary>
        protected TwoCrystalDocumentsMstrForm() : 
                base(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"]) {
        }
        
        /// <summary>
        /// Shared by every caller of Instance. Dispose sets it back to null, which is the only
        /// place in this class that resets it.
        /// </summary>
        private static TwoCrystalDocumentsMstrForm instance;
        
        /// <summary>
        /// Lazy accessor. The first read constructs the proxy, and later reads return that same
        /// object until Dispose clears the field. Two reads with no Dispose between them return the
        /// same reference. A read after Dispose returns a new one, while any reference kept from
        /// before still points at the disposed object.
        /// </summary>
        internal static TwoCrystalDocumentsMstrForm Instance {
            get {
                if ((instance == null)) {
                    instance = new TwoCrystalDocumentsMstrForm();
                }
                return instance;
            }
        }
        
        /// <summary>
        /// Guards Dispose so that one form object removes the dictionary form at most once.
        /// </summary>
        private bool disposed;
        
        /// <summary>
        /// Private wrapper over disposed. Dispose reads and writes the flag only through this
        /// property.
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
        /// Backing field for the window proxy. It stays null until the window property is first
        /// read, and it is never reset, even by Dispose.
        /// </summary>
        private TwoCrystalDocumentsMstrWindow _TwoCrystalDocumentsMstr;
        
        /// <summary>
        /// Builds the window proxy on first read and reuses it for the life of this form object.
        /// Only the window wrapper is cached here: each field property on that window repeats its
        /// dictionary lookup on every read.
        /// </summary>
        [OriginalNameAttribute("TWO_Crystal_Documents_MSTR")]
        public TwoCrystalDocumentsMstrWindow TwoCrystalDocumentsMstr {
            get {
                if ((this._TwoCrystalDocumentsMstr == null)) {
                    this._TwoCrystalDocumentsMstr = new TwoCrystalDocumentsMstrWindow();
                }
                return this._TwoCrystalDocumentsMstr;
            }
        }
        
        /// <summary>
        /// Public entry point that forwards to Dispose(true), where all the work happens. A second
        /// call finds Disposed_ already true and leaves the dictionary untouched.
        /// </summary>
        public void Dispose() {
            this.Dispose(true);
        }
        
        /// <summary>
        /// Does nothing unless managedResources is true. On the first true call it removes this
        /// form from root.Dictionary.Forms, marks the object disposed and clears the static
        /// instance. Example: calling Dispose() twice removes the form once; the second call sees
        /// Disposed_ == true and skips the block. A call with false returns immediately, even on an
        /// object that is not yet disposed.
        /// </summary>
        protected virtual void Dispose(bool managedResources) {
            // A false argument leaves the form registered, the flag unchanged and the static
            // instance in place.
            if ((managedResources == false)) {
                return;
            }
            if ((this.Disposed_ == false)) {
                // The form passed to Remove is fetched again by key, not taken from the base
                // proxy. The key therefore has to resolve at this point for the removal to reach
                // the right form.
                root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"]);
                // Set only after Remove returns. If Remove throws, the flag stays false and a
                // later Dispose call tries the removal again.
                this.Disposed_ = true;
                // Clearing the static field means the next Instance read constructs a new proxy
                // instead of handing out this disposed one.
                instance = null;
            }
        }
        
        /// <summary>
        /// Returns the container created by the field initializer. It is the same object for the
        /// whole life of this form object.
        /// </summary>
        public FormProcedures Procedures {
            get {
                return this.procedures;
            }
        }
        
        /// <summary>
        /// Returns this form object's function container. Every property on it resolves to a static
        /// singleton, so the container adds no per-form state.
        /// </summary>
        public FormFunctions Functions {
            get {
                return this.functions;
            }
        }
        
        /// <summary>
        /// Reading this property creates no table wrapper by itself. Each wrapper is built when its
        /// own property on the container is first read.
        /// </summary>
        public FormTables Tables {
            get {
                return this.tables;
            }
        }
        
        /// <summary>
        /// Returns the command container, which has no members to call.
        /// </summary>
        public FormCommands Commands {
            get {
                return this.commands;
            }
        }

        /// <summary>
        /// Proxy for the window that has the same key as the form. On every read, each field
        /// property walks root.Dictionary.Forms[...].Windows[...].Fields[...] and casts the result
        /// to a typed field. Nothing is cached, and a field that has been renamed, or that holds an
        /// object of another type, fails only when its property is read. An explicit cast to the
        /// wrong field type throws InvalidCastException.
        /// </summary>
        [OriginalNameAttribute("TWO_Crystal_Documents_MSTR")]
        public class TwoCrystalDocumentsMstrWindow : WindowProxy {
            
            /// <summary>
            /// Reached through the form's window property, which creates this object once. The base
            /// receives the window looked up under the form's key, so the form and window keys must
            /// stay in step.
            /// </summary>
            protected internal TwoCrystalDocumentsMstrWindow() : 
                    base(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"]) {
            }
            
            /// <summary>
            /// A single-select list typed as short. The generic argument fixes the value type that
            /// callers read and write, so a dictionary field of another type makes the cast fail.
            /// </summary>
            [OriginalNameAttribute("Crystal Report Type")]
            public SingleSelectList<short> CrystalReportType {
                get {
                    return ((SingleSelectList<short>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Crystal Report Type"]));
                }
            }
            
            /// <summary>
            /// A text field exposed as FieldWithEvents&lt;string&gt;. Each read does a fresh
            /// dictionary lookup and returns whatever object the dictionary currently holds under
            /// that key.
            /// </summary>
            [OriginalNameAttribute("Email Card ID")]
            public FieldWithEvents<string> EmailCardId {
                get {
                    return ((FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Email Card ID"]));
                }
            }
            
            /// <summary>
            /// The bracketed index is part of the key string, so this reads element 1 of "Lookup
            /// Buttons". LookupButtons2 further down uses the same key with [2].
            /// </summary>
            [OriginalNameAttribute("Lookup Buttons[1]")]
            public PushButton LookupButtons1 {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Lookup Buttons[1]"]));
                }
            }
            
            /// <summary>
            /// A string field. It is one of the two text values, with EmailCardId, that the
            /// procedure Invoke methods also accept as NReportName and NEmailCardId parameters.
            /// </summary>
            [OriginalNameAttribute("Report Name")]
            public FieldWithEvents<string> ReportName {
                get {
                    return ((FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Report Name"]));
                }
            }
            
            /// <summary>
            /// The key has no brackets, so this is a separate field from the "Lookup Buttons"
            /// elements, even though the property names differ only by one letter.
            /// </summary>
            [OriginalNameAttribute("Lookup Button 1")]
            public PushButton LookupButton1 {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Lookup Button 1"]));
                }
            }
            
            /// <summary>
            /// Boolean check field read through FieldWithEvents&lt;bool&gt;. The cast requires the
            /// dictionary field to be of that generic type.
            /// </summary>
            [OriginalNameAttribute("Default Report")]
            public FieldWithEvents<bool> DefaultReport {
                get {
                    return ((FieldWithEvents<bool>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Default Report"]));
                }
            }
            
            /// <summary>
            /// String field looked up under "Description"; the property name is the key unchanged.
            /// </summary>
            [OriginalNameAttribute("Description")]
            public FieldWithEvents<string> Description {
                get {
                    return ((FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Description"]));
                }
            }
            
            /// <summary>
            /// A second single-select list of short, looked up under its own key. Its values are
            /// independent of CrystalReportType.
            /// </summary>
            [OriginalNameAttribute("Email Document Format")]
            public SingleSelectList<short> EmailDocumentFormat {
                get {
                    return ((SingleSelectList<short>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Email Document Format"]));
                }
            }
            
            /// <summary>
            /// String field paired on the window with PathButton1. The property only returns the
            /// field, and nothing here links the button to the text.
            /// </summary>
            [OriginalNameAttribute("Crystal Source File")]
            public FieldWithEvents<string> CrystalSourceFile {
                get {
                    return ((FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Crystal Source File"]));
                }
            }
            
            /// <summary>
            /// Element 1 of "Path Button". The bracketed index is kept in the key exactly as
            /// written.
            /// </summary>
            [OriginalNameAttribute("Path Button[1]")]
            public PushButton PathButton1 {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Path Button[1]"]));
                }
            }
            
            /// <summary>
            /// String field. Its lookup uses the same window path as CrystalSourceFile, with a
            /// different key.
            /// </summary>
            [OriginalNameAttribute("Crystal Destination File")]
            public FieldWithEvents<string> CrystalDestinationFile {
                get {
                    return ((FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Crystal Destination File"]));
                }
            }
            
            /// <summary>
            /// Element 2 of "Path Button". It is a separate object from PathButton1 even though
            /// both come from one bracketed name.
            /// </summary>
            [OriginalNameAttribute("Path Button[2]")]
            public PushButton PathButton2 {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Path Button[2]"]));
                }
            }
            
            /// <summary>
            /// String field. The trailing "ID" of the key becomes "Id" in the property name, while
            /// the lookup string keeps "ID".
            /// </summary>
            [OriginalNameAttribute("Email Message ID")]
            public FieldWithEvents<string> EmailMessageId {
                get {
                    return ((FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Email Message ID"]));
                }
            }
            
            /// <summary>
            /// Element 2 of "Lookup Buttons", the counterpart of LookupButtons1.
            /// </summary>
            [OriginalNameAttribute("Lookup Buttons[2]")]
            public PushButton LookupButtons2 {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Lookup Buttons[2]"]));
                }
            }
            
            /// <summary>
            /// Boolean field. Its key differs from EmailDocumentFormat only by the final word, so
            /// lookups must use the full string.
            /// </summary>
            [OriginalNameAttribute("Email Document")]
            public FieldWithEvents<bool> EmailDocument {
                get {
                    return ((FieldWithEvents<bool>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Email Document"]));
                }
            }
            
            /// <summary>
            /// Boolean field read through the same window path as the other check fields.
            /// </summary>
            [OriginalNameAttribute("Auto Send Email")]
            public FieldWithEvents<bool> AutoSendEmail {
                get {
                    return ((FieldWithEvents<bool>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Auto Send Email"]));
                }
            }
            
            /// <summary>
            /// Single-select list typed as short, in the same way as the two report and format
            /// lists above.
            /// </summary>
            [OriginalNameAttribute("Sort By")]
            public SingleSelectList<short> SortBy {
                get {
                    return ((SingleSelectList<short>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Sort By"]));
                }
            }
            
            /// <summary>
            /// Push button proxy. The cast is to PushButton, so the dictionary field must be a
            /// button for this read to succeed.
            /// </summary>
            [OriginalNameAttribute("Save Button")]
            public PushButton SaveButton {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Save Button"]));
                }
            }
            
            /// <summary>
            /// Push button under "Clear Button". It is looked up afresh on every read, like every
            /// field on this window.
            /// </summary>
            [OriginalNameAttribute("Clear Button")]
            public PushButton ClearButton {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Clear Button"]));
                }
            }
            
            /// <summary>
            /// Push button under "Delete Button". It is a separate dictionary field from SaveButton
            /// and ClearButton.
            /// </summary>
            [OriginalNameAttribute("Delete Button")]
            public PushButton DeleteButton {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Delete Button"]));
                }
            }
            
            /// <summary>
            /// The key "WindowPrint" has no spaces, unlike most keys on this window, and the
            /// property name matches it exactly.
            /// </summary>
            [OriginalNameAttribute("WindowPrint")]
            public PushButton WindowPrint {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["WindowPrint"]));
                }
            }
            
            /// <summary>
            /// Toolbar button. The key contains " - Toolbar", which the property name folds into
            /// "Toolbar".
            /// </summary>
            [OriginalNameAttribute("Note Present Button - Toolbar")]
            public PushButton NotePresentButtonToolbar {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Note Present Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Push button whose key "WindowHelp" is used as the property name unchanged.
            /// </summary>
            [OriginalNameAttribute("WindowHelp")]
            public PushButton WindowHelp {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["WindowHelp"]));
                }
            }
            
            /// <summary>
            /// Toolbar button. The key spells "Top of File" with a lowercase "of", which the lookup
            /// string must keep.
            /// </summary>
            [OriginalNameAttribute("Top of File Button - Toolbar")]
            public PushButton TopOfFileButtonToolbar {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Top of File Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Toolbar button whose key ends in " - Toolbar", in the same way as the other
            /// navigation buttons.
            /// </summary>
            [OriginalNameAttribute("Previous Button - Toolbar")]
            public PushButton PreviousButtonToolbar {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Previous Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Toolbar button. Its key differs from PreviousButtonToolbar only in its first word.
            /// </summary>
            [OriginalNameAttribute("Next Button - Toolbar")]
            public PushButton NextButtonToolbar {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Next Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Toolbar button. The key keeps "End of File" with a lowercase "of".
            /// </summary>
            [OriginalNameAttribute("End of File Button - Toolbar")]
            public PushButton EndOfFileButtonToolbar {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["End of File Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// String field under "Note Name". It is a separate field from the short-typed
            /// show/hide fields further down.
            /// </summary>
            [OriginalNameAttribute("Note Name")]
            public FieldWithEvents<string> NoteName {
                get {
                    return ((FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Note Name"]));
                }
            }
            
            /// <summary>
            /// Typed as short, not bool, so reading .Value yields a number even though the key
            /// mentions show and hide.
            /// </summary>
            [OriginalNameAttribute("Dummy Note Show Hide")]
            public FieldWithEvents<short> DummyNoteShowHide {
                get {
                    return ((FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Dummy Note Show Hide"]));
                }
            }
            
            /// <summary>
            /// The key ends with a space after "Toolbar", and the property's name attribute carries
            /// the same trailing space. Removing it from either string makes the two disagree.
            /// </summary>
            [OriginalNameAttribute("Note Absent Button - Toolbar ")]
            public PushButton NoteAbsentButtonToolbar {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Note Absent Button - Toolbar "]));
                }
            }
            
            /// <summary>
            /// Short-typed field, a counterpart of DummyNoteShowHide with "Record" in its key.
            /// </summary>
            [OriginalNameAttribute("Dummy Record Note Show Hide")]
            public FieldWithEvents<short> DummyRecordNoteShowHide {
                get {
                    return ((FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Dummy Record Note Show Hide"]));
                }
            }
            
            /// <summary>
            /// Shares its name with the DisplayExistingRecord procedure wrapper below, but this
            /// property returns a boolean window field, not the procedure.
            /// </summary>
            [OriginalNameAttribute("Display Existing Record")]
            public FieldWithEvents<bool> DisplayExistingRecord {
                get {
                    return ((FieldWithEvents<bool>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Display Existing Record"]));
                }
            }
            
            /// <summary>
            /// The only decimal-typed field on this window, so its cast is to
            /// FieldWithEvents&lt;decimal&gt;.
            /// </summary>
            [OriginalNameAttribute("Note Index")]
            public FieldWithEvents<decimal> NoteIndex {
                get {
                    return ((FieldWithEvents<decimal>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Note Index"]));
                }
            }
            
            /// <summary>
            /// The key begins with "(L) ", which the property name renders as the prefix Local. The
            /// lookup string must keep that prefix and its space.
            /// </summary>
            [OriginalNameAttribute("(L) Temp Control Number")]
            public FieldWithEvents<string> LocalTempControlNumber {
                get {
                    return ((FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["(L) Temp Control Number"]));
                }
            }
            
            /// <summary>
            /// Key "(L) Format_Indicator". The property name drops both the prefix punctuation and
            /// the underscore, while the lookup keeps them.
            /// </summary>
            [OriginalNameAttribute("(L) Format_Indicator")]
            public FieldWithEvents<short> LocalFormatIndicator {
                get {
                    return ((FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["(L) Format_Indicator"]));
                }
            }
            
            /// <summary>
            /// A short-typed field. Its name suggests the same value type as the NDictId parameters
            /// the procedures take, but nothing here connects the two.
            /// </summary>
            [OriginalNameAttribute("Email Dictionary ID")]
            public FieldWithEvents<short> EmailDictionaryId {
                get {
                    return ((FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Email Dictionary ID"]));
                }
            }
            
            /// <summary>
            /// Another "(L)"-prefixed string field, looked up with the full key including the
            /// prefix.
            /// </summary>
            [OriginalNameAttribute("(L) Temp Control Email Card ID")]
            public FieldWithEvents<string> LocalTempControlEmailCardId {
                get {
                    return ((FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["(L) Temp Control Email Card ID"]));
                }
            }
            
            /// <summary>
            /// "(L)"-prefixed field typed as short. It matches the type of the report-type
            /// parameters that the procedures and functions take.
            /// </summary>
            [OriginalNameAttribute("(L) Temp Control Report Type")]
            public FieldWithEvents<short> LocalTempControlReportType {
                get {
                    return ((FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["(L) Temp Control Report Type"]));
                }
            }
            
            /// <summary>
            /// The key "(L) bool_FillReportProperties" becomes LocalBoolFillReportProperties, with
            /// the underscore removed and "bool" capitalized.
            /// </summary>
            [OriginalNameAttribute("(L) bool_FillReportProperties")]
            public FieldWithEvents<bool> LocalBoolFillReportProperties {
                get {
                    return ((FieldWithEvents<bool>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["(L) bool_FillReportProperties"]));
                }
            }
            
            /// <summary>
            /// Element 1 of "Zoom Buttons". The bracketed index is part of the key, as with the
            /// lookup and path buttons.
            /// </summary>
            [OriginalNameAttribute("Zoom Buttons[1]")]
            public PushButton ZoomButtons1 {
                get {
                    return ((PushButton)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Zoom Buttons[1]"]));
                }
            }
            
            /// <summary>
            /// Boolean field, the last of the window's typed fields. Like the others, it is
            /// resolved on every read.
            /// </summary>
            [OriginalNameAttribute("Auto Export")]
            public FieldWithEvents<bool> AutoExport {
                get {
                    return ((FieldWithEvents<bool>)(root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Windows["TWO_Crystal_Documents_MSTR"].Fields["Auto Export"]));
                }
            }
        }
        
        /// <summary>
        /// Wraps the form procedure Display_Existing_Record. Invoke packs six arguments in the
        /// script's order (table, four inputs, one bool output), runs the script and copies the
        /// output back. Handlers on the two events receive an InvokeEventArgs that reads the same
        /// six slots.
        /// </summary>
        public class DisplayExistingRecordProcedure : ProcedureBase {
            
            /// <summary>
            /// Handlers added here are registered with AttachType.Before, so they are tied to the
            /// point before the script body. Removal goes through RemoveEventHandler with no attach
            /// type.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Handlers added here are registered with AttachType.After. Their InvokeEventArgs
            /// reads the argument slots as they stand when the handler is fired.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private, so the only object of this class is the one _Instance creates.
            /// </summary>
            private DisplayExistingRecordProcedure() {
            }
            
            /// <summary>
            /// Static holder for the singleton. Nothing in this class resets it, so it outlives
            /// Dispose of the form.
            /// </summary>
            private static DisplayExistingRecordProcedure instance;
            
            /// <summary>
            /// Creates the wrapper on first read and then returns the same object.
            /// FormProcedures.DisplayExistingRecord hands out this object, so every form object
            /// shares one wrapper.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static DisplayExistingRecordProcedure _Instance {
                get {
                    if ((instance == null)) {
                        instance = new DisplayExistingRecordProcedure();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Resolved from the dictionary on every read, so the base class invokes whatever
            /// script is currently registered under "Display_Existing_Record" on the form.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Procedures["Display_Existing_Record"];
                }
            }
            
            /// <summary>
            /// Backing store for UserProperties. It stays null until the property is first read.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Creates an empty string-to-string dictionary on first read and returns the same
            /// dictionary afterwards. Entries live on the singleton, so every form object sees the
            /// same entries.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Backing field for Documentation. The only assignment to it in this class is the
            /// empty string in the getter.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Replaces a null backing field with an empty string on first read, so callers get ""
            /// instead of null.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Called by the base class with the argument array and a stored handler. It casts the
            /// handler to this class's delegate type, which is the type the two events accept, and
            /// calls it with this wrapper as sender.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args));
            }
            
            /// <summary>
            /// Slot layout follows the script's parameters: 0 table, 1 NDictId, 2 NCryReportType, 3
            /// NEmailCardId, 4 NReportName, 5 OutExisting. After the script runs, only slot 5 is
            /// read back, and only into an OutExisting field that is not anchored.
            /// </summary>
            public void Invoke(TwoCrystalDocumentsMstrTable TwoCrystalDocumentsMstr, FieldReadOnly<short> NDictId, FieldReadOnly<short> NCryReportType, FieldReadOnly<string> NEmailCardId, FieldReadOnly<string> NReportName, ref Field<bool> OutExisting) {
                Argument[] invokeArgs = new Argument[6];
                // The table goes through Table.ToArgument, while the primitive parameters and the
                // output use PrimitiveToArgument.
                invokeArgs[0] = Table.ToArgument(TwoCrystalDocumentsMstr);
                invokeArgs[1] = this.PrimitiveToArgument(NDictId);
                invokeArgs[2] = this.PrimitiveToArgument(NCryReportType);
                invokeArgs[3] = this.PrimitiveToArgument(NEmailCardId);
                invokeArgs[4] = this.PrimitiveToArgument(NReportName);
                // The output field is wrapped like an input. Its value after the call is taken
                // from invokeArgs[5], not from the field itself.
                invokeArgs[5] = this.PrimitiveToArgument(OutExisting);
                this.WrappedScript.Invoke(invokeArgs);
                // For an anchored field this copy is skipped, and OutExisting is not assigned from
                // slot 5.
                if ((OutExisting.IsAnchored == false)) {
                    OutExisting.Value = ((bool)(invokeArgs[5].Value));
                }
            }
            
            /// <summary>
            /// Overload for plain values. Example: Invoke(table, 1, 2, "C", "R", out exists) wraps
            /// each value in a field, starts the output field at false, calls the ref overload, and
            /// sets exists from that field afterwards.
            /// </summary>
            public void Invoke(TwoCrystalDocumentsMstrTable TwoCrystalDocumentsMstr, short NDictId, short NCryReportType, string NEmailCardId, string NReportName, out bool OutExisting) {
                TwoCrystalDocumentsMstrTable argTwoCrystalDocumentsMstr = TwoCrystalDocumentsMstr;
                FieldReadOnly<short> argNDictId = NDictId;
                FieldReadOnly<short> argNCryReportType = NCryReportType;
                FieldReadOnly<string> argNEmailCardId = NEmailCardId;
                FieldReadOnly<string> argNReportName = NReportName;
                // A fresh field holding false, so the ref overload receives an output field that
                // is not tied to any caller field.
                Field<bool> argOutExisting = false;
                this.Invoke(argTwoCrystalDocumentsMstr, argNDictId, argNCryReportType, argNEmailCardId, argNReportName, ref argOutExisting);
                // The Field<bool> converts implicitly to bool for the out parameter.
                OutExisting = argOutExisting;
            }

            /// <summary>
            /// Read by before and after handlers. The constructor converts each slot once, so the
            /// getters return those values even if the argument array changes afterwards, except
            /// where a setter writes a new value.
            /// </summary>
            public class InvokeEventArgs : ProcedureEventArgs {
                
                private TwoCrystalDocumentsMstrTable _TwoCrystalDocumentsMstr;
                
                private short _NDictId;
                
                private short _NCryReportType;
                
                private string _NEmailCardId;
                
                private string _NReportName;
                
                private bool _OutExisting;
                
                /// <summary>
                /// Uses the same slot order as Invoke. Every primitive goes through
                /// Convert.ChangeType, which throws if a slot value cannot be converted. For
                /// example, 40000 does not fit in a short and raises OverflowException.
                /// </summary>
                internal InvokeEventArgs(Argument[] args) : 
                        base(args) {
                    // Slot 0 holds a TableReferenceValue. Clone on the shared
                    // TwoCrystalDocumentsMstrTable._Instance builds the table object that handlers
                    // see.
                    this._TwoCrystalDocumentsMstr = TwoCrystalDocumentsMstrTable._Instance.Clone(((TableReferenceValue)(args[0].Value)));
                    this._NDictId = ((short)(Convert.ChangeType(args[1].Value, typeof(short))));
                    this._NCryReportType = ((short)(Convert.ChangeType(args[2].Value, typeof(short))));
                    this._NEmailCardId = ((string)(Convert.ChangeType(args[3].Value, typeof(string))));
                    this._NReportName = ((string)(Convert.ChangeType(args[4].Value, typeof(string))));
                    // Stores the output as it stands when the handler fires.
                    this._OutExisting = ((bool)(Convert.ChangeType(args[5].Value, typeof(bool))));
                }
                
                /// <summary>
                /// Getter only, so a handler can work with the table object but cannot replace it.
                /// </summary>
                public virtual TwoCrystalDocumentsMstrTable inoutParam1 {
                    get {
                        return this._TwoCrystalDocumentsMstr;
                    }
                }
                
                public virtual short inParam2 {
                    get {
                        return this._NDictId;
                    }
                }
                
                public virtual short inParam3 {
                    get {
                        return this._NCryReportType;
                    }
                }
                
                public virtual string inParam4 {
                    get {
                        return this._NEmailCardId;
                    }
                }
                
                public virtual string inParam5 {
                    get {
                        return this._NReportName;
                    }
                }
                
                /// <summary>
                /// The setter updates both the cached value and _arguments[5], so a handler's new
                /// value also reaches the argument array the base class holds. The four inputs have
                /// no setters.
                /// </summary>
                public virtual bool outParam6 {
                    get {
                        return this._OutExisting;
                    }
                    set {
                        this._OutExisting = value;
                        this._arguments[5].Value = value;
                    }
                }
            }
            
            /// <summary>
            /// Handler signature for both events. The sender is the wrapper singleton and e carries
            /// the unpacked slots.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form procedure Handle_Changes: a table in slot 0 and a bool output in slot 1.
        /// It follows the same Invoke, event and singleton pattern as the Display_Existing_Record
        /// wrapper, with two slots instead of six.
        /// </summary>
        public class HandleChangesProcedure : ProcedureBase {
            
            /// <summary>
            /// Attaches with AttachType.Before, so handlers get the two-slot InvokeEventArgs
            /// defined below.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Attaches with AttachType.After. OutHandled in e reflects slot 1 as it stands when
            /// the handler fires.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor; _Instance is the only creator.
            /// </summary>
            private HandleChangesProcedure() {
            }
            
            /// <summary>
            /// Process-wide singleton field. It is not cleared when the form is disposed.
            /// </summary>
            private static HandleChangesProcedure instance;
            
            /// <summary>
            /// Lazy singleton returned by FormProcedures.HandleChanges for every form object.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static HandleChangesProcedure _Instance {
                get {
                    if ((instance == null)) {
                        instance = new HandleChangesProcedure();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Looks up "Handle_Changes" on the form on every read instead of caching the script.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Procedures["Handle_Changes"];
                }
            }
            
            /// <summary>
            /// Backing store for UserProperties, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Returns one lazily created dictionary per singleton. Any entries added stay for the
            /// life of the process.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Backing field that only the getter below assigns.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Turns a null backing value into "" on first read.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Casts the stored handler to this class's InvokeEventHandler and calls it with this
            /// wrapper as sender and fresh event args built from the slots.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args));
            }
            
            /// <summary>
            /// Slot 0 is the table and slot 1 is OutHandled. After the script, slot 1 is copied
            /// into OutHandled unless that field is anchored.
            /// </summary>
            public void Invoke(TwoCrystalDocumentsMstrTable TwoCrystalDocumentsMstr, ref Field<bool> OutHandled) {
                Argument[] invokeArgs = new Argument[2];
                invokeArgs[0] = Table.ToArgument(TwoCrystalDocumentsMstr);
                // The output is passed in as an argument like any other, and the script writes to
                // that slot.
                invokeArgs[1] = this.PrimitiveToArgument(OutHandled);
                this.WrappedScript.Invoke(invokeArgs);
                // Anchored fields are skipped, so their Value is not overwritten from slot 1.
                if ((OutHandled.IsAnchored == false)) {
                    OutHandled.Value = ((bool)(invokeArgs[1].Value));
                }
            }
            
            /// <summary>
            /// Plain-value overload. argOutHandled starts at false, the ref overload fills it from
            /// slot 1, and the out parameter receives its bool value.
            /// </summary>
            public void Invoke(TwoCrystalDocumentsMstrTable TwoCrystalDocumentsMstr, out bool OutHandled) {
                TwoCrystalDocumentsMstrTable argTwoCrystalDocumentsMstr = TwoCrystalDocumentsMstr;
                Field<bool> argOutHandled = false;
                this.Invoke(argTwoCrystalDocumentsMstr, ref argOutHandled);
                OutHandled = argOutHandled;
            }

            /// <summary>
            /// Event data for the two-slot signature. The values are converted once in the
            /// constructor.
            /// </summary>
            public class InvokeEventArgs : ProcedureEventArgs {
                
                private TwoCrystalDocumentsMstrTable _TwoCrystalDocumentsMstr;
                
                private bool _OutHandled;
                
                /// <summary>
                /// Slot 0 is turned into a table object through Clone on the shared table instance.
                /// Slot 1 is converted to bool with Convert.ChangeType.
                /// </summary>
                internal InvokeEventArgs(Argument[] args) : 
                        base(args) {
                    this._TwoCrystalDocumentsMstr = TwoCrystalDocumentsMstrTable._Instance.Clone(((TableReferenceValue)(args[0].Value)));
                    this._OutHandled = ((bool)(Convert.ChangeType(args[1].Value, typeof(bool))));
                }
                
                /// <summary>
                /// Read-only table accessor for handlers.
                /// </summary>
                public virtual TwoCrystalDocumentsMstrTable inoutParam1 {
                    get {
                        return this._TwoCrystalDocumentsMstr;
                    }
                }
                
                /// <summary>
                /// Setting it writes both the cached value and _arguments[1], the slot the bool was
                /// read from.
                /// </summary>
                public virtual bool outParam2 {
                    get {
                        return this._OutHandled;
                    }
                    set {
                        this._OutHandled = value;
                        this._arguments[1].Value = value;
                    }
                }
            }
            
            /// <summary>
            /// Delegate used by both events of this wrapper.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form procedure OPEN. It takes four inputs and has no output, so Invoke copies
        /// nothing back. Only the field-typed Invoke exists, but plain short and string values
        /// convert implicitly to the FieldReadOnly parameters, as the other wrappers' overloads
        /// show.
        /// </summary>
        public class OpenProcedure : ProcedureBase {
            
            /// <summary>
            /// Before-attached handlers receive the four inputs through InvokeEventArgs.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers see the same four inputs. Because there is no output slot,
            /// they have nothing to change.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private; the singleton accessor below is the only way to get an instance.
            /// </summary>
            private OpenProcedure() {
            }
            
            /// <summary>
            /// Shared by every form object and never reset here.
            /// </summary>
            private static OpenProcedure instance;
            
            /// <summary>
            /// Creates the OPEN wrapper on first read and returns it afterwards.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static OpenProcedure _Instance {
                get {
                    if ((instance == null)) {
                        instance = new OpenProcedure();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Resolves the script named "OPEN" on the form each time the base class asks for it.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Procedures["OPEN"];
                }
            }
            
            /// <summary>
            /// Backing dictionary, null until first requested.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Created on first read and shared by all users of this singleton.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Only the getter below ever assigns this field.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Returns "" where the backing field is null, and does so on every later read too.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Forwards the stored handler call with InvokeEventArgs built from the four input
            /// slots.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args));
            }
            
            /// <summary>
            /// Slots 0 to 3 hold NDictId, NCrystalReportType, NEmailCardId and NReportName in that
            /// order. There is no table slot and no output, so the method returns as soon as the
            /// script does.
            /// </summary>
            public void Invoke(FieldReadOnly<short> NDictId, FieldReadOnly<short> NCrystalReportType, FieldReadOnly<string> NEmailCardId, FieldReadOnly<string> NReportName) {
                Argument[] invokeArgs = new Argument[4];
                invokeArgs[0] = this.PrimitiveToArgument(NDictId);
                invokeArgs[1] = this.PrimitiveToArgument(NCrystalReportType);
                invokeArgs[2] = this.PrimitiveToArgument(NEmailCardId);
                invokeArgs[3] = this.PrimitiveToArgument(NReportName);
                this.WrappedScript.Invoke(invokeArgs);
            }

            /// <summary>
            /// Four read-only inputs. Because no property has a setter, a handler on this procedure
            /// cannot change any argument through this object.
            /// </summary>
            public class InvokeEventArgs : ProcedureEventArgs {
                
                private short _NDictId;
                
                private short _NCrystalReportType;
                
                private string _NEmailCardId;
                
                private string _NReportName;
                
                /// <summary>
                /// Converts slots 0 to 3 in the same order Invoke filled them. Slots 0 and 1 are
                /// converted to short and slots 2 and 3 to string.
                /// </summary>
                internal InvokeEventArgs(Argument[] args) : 
                        base(args) {
                    this._NDictId = ((short)(Convert.ChangeType(args[0].Value, typeof(short))));
                    this._NCrystalReportType = ((short)(Convert.ChangeType(args[1].Value, typeof(short))));
                    this._NEmailCardId = ((string)(Convert.ChangeType(args[2].Value, typeof(string))));
                    this._NReportName = ((string)(Convert.ChangeType(args[3].Value, typeof(string))));
                }
                
                public virtual short inParam1 {
                    get {
                        return this._NDictId;
                    }
                }
                
                public virtual short inParam2 {
                    get {
                        return this._NCrystalReportType;
                    }
                }
                
                public virtual string inParam3 {
                    get {
                        return this._NEmailCardId;
                    }
                }
                
                public virtual string inParam4 {
                    get {
                        return this._NReportName;
                    }
                }
            }
            
            /// <summary>
            /// Handler signature shared by the before and after events of OPEN.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form procedure Save_Record. Its signature matches Handle_Changes: a table in
        /// slot 0 and a bool output in slot 1 that is copied back after the script.
        /// </summary>
        public class SaveRecordProcedure : ProcedureBase {
            
            /// <summary>
            /// Before-attached handlers can read the table and the current output value.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers can read OutSaved and, through outParam2, write a new value
            /// into slot 1.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor for the singleton.
            /// </summary>
            private SaveRecordProcedure() {
            }
            
            /// <summary>
            /// Static singleton field that survives form disposal.
            /// </summary>
            private static SaveRecordProcedure instance;
            
            /// <summary>
            /// Returned by FormProcedures.SaveRecord. It is built on first read.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static SaveRecordProcedure _Instance {
                get {
                    if ((instance == null)) {
                        instance = new SaveRecordProcedure();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Looks up "Save_Record" on the form each time.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Procedures["Save_Record"];
                }
            }
            
            /// <summary>
            /// Backing store, null until UserProperties is read.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// One dictionary per singleton, created on first access.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Assigned only inside the Documentation getter.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Returns "" instead of null on the first and every later read.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Wraps the slots in InvokeEventArgs and calls the handler, which must be this class's
            /// delegate type.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args));
            }
            
            /// <summary>
            /// Runs Save_Record with the table in slot 0 and OutSaved in slot 1, then copies slot 1
            /// into OutSaved when that field is not anchored.
            /// </summary>
            public void Invoke(TwoCrystalDocumentsMstrTable TwoCrystalDocumentsMstr, ref Field<bool> OutSaved) {
                Argument[] invokeArgs = new Argument[2];
                invokeArgs[0] = Table.ToArgument(TwoCrystalDocumentsMstr);
                invokeArgs[1] = this.PrimitiveToArgument(OutSaved);
                this.WrappedScript.Invoke(invokeArgs);
                // The copy is skipped for an anchored field, whose value is left as it is.
                if ((OutSaved.IsAnchored == false)) {
                    OutSaved.Value = ((bool)(invokeArgs[1].Value));
                }
            }
            
            /// <summary>
            /// Plain-value overload. It starts the output field at false, runs the ref overload and
            /// returns the resulting bool through out.
            /// </summary>
            public void Invoke(TwoCrystalDocumentsMstrTable TwoCrystalDocumentsMstr, out bool OutSaved) {
                TwoCrystalDocumentsMstrTable argTwoCrystalDocumentsMstr = TwoCrystalDocumentsMstr;
                Field<bool> argOutSaved = false;
                this.Invoke(argTwoCrystalDocumentsMstr, ref argOutSaved);
                OutSaved = argOutSaved;
            }

            /// <summary>
            /// Event data with the table and the saved flag, both converted from the slots once at
            /// construction.
            /// </summary>
            public class InvokeEventArgs : ProcedureEventArgs {
                
                private TwoCrystalDocumentsMstrTable _TwoCrystalDocumentsMstr;
                
                private bool _OutSaved;
                
                /// <summary>
                /// Clones slot 0 into a table object through the shared table _Instance and
                /// converts slot 1 to bool.
                /// </summary>
                internal InvokeEventArgs(Argument[] args) : 
                        base(args) {
                    this._TwoCrystalDocumentsMstr = TwoCrystalDocumentsMstrTable._Instance.Clone(((TableReferenceValue)(args[0].Value)));
                    this._OutSaved = ((bool)(Convert.ChangeType(args[1].Value, typeof(bool))));
                }
                
                public virtual TwoCrystalDocumentsMstrTable inoutParam1 {
                    get {
                        return this._TwoCrystalDocumentsMstr;
                    }
                }
                
                /// <summary>
                /// Writes the new value to the cached field and to _arguments[1].
                /// </summary>
                public virtual bool outParam2 {
                    get {
                        return this._OutSaved;
                    }
                    set {
                        this._OutSaved = value;
                        this._arguments[1].Value = value;
                    }
                }
            }
            
            /// <summary>
            /// Delegate for this wrapper's two events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Groups the four procedure wrappers. Each property returns a static singleton, so every
        /// form object and every container hands out the same four wrapper objects.
        /// </summary>
        public class FormProcedures {
            
            /// <summary>
            /// protected internal, so only the form class in this assembly and derived types create
            /// the container.
            /// </summary>
            protected internal FormProcedures() {
            }
            
            /// <summary>
            /// Returns the shared Display_Existing_Record wrapper. It is the same object on every
            /// read, from any form object.
            /// </summary>
            [OriginalNameAttribute("Display_Existing_Record")]
            public DisplayExistingRecordProcedure DisplayExistingRecord {
                get {
                    return DisplayExistingRecordProcedure._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared Handle_Changes wrapper.
            /// </summary>
            [OriginalNameAttribute("Handle_Changes")]
            public HandleChangesProcedure HandleChanges {
                get {
                    return HandleChangesProcedure._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared OPEN wrapper. The property name Open differs in case from the
            /// script key "OPEN".
            /// </summary>
            [OriginalNameAttribute("OPEN")]
            public OpenProcedure Open {
                get {
                    return OpenProcedure._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared Save_Record wrapper.
            /// </summary>
            [OriginalNameAttribute("Save_Record")]
            public SaveRecordProcedure SaveRecord {
                get {
                    return SaveRecordProcedure._Instance;
                }
            }
        }

        /// <summary>
        /// Wraps the form function fn_DestBoolToInt, which takes one bool and returns a short.
        /// Unlike the procedure wrappers, slot 0 of the Invoke array holds the return value and the
        /// inputs start at slot 1. FireInvokeEvent receives the return value as a separate
        /// Argument.
        /// </summary>
        public class FnDestBoolToIntFunction : FunctionBase {
            
            /// <summary>
            /// Before-attached handlers receive the input and the current return value.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers can set result, which writes into the return-value argument.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor; the only instance comes from _Instance.
            /// </summary>
            private FnDestBoolToIntFunction() {
            }
            
            /// <summary>
            /// Static singleton field, not reset by the form's Dispose.
            /// </summary>
            private static FnDestBoolToIntFunction instance;
            
            /// <summary>
            /// Created on first read and returned by FormFunctions.FnDestBoolToInt.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static FnDestBoolToIntFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnDestBoolToIntFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Looks up "fn_DestBoolToInt" among the form's functions on every read.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Functions["fn_DestBoolToInt"];
                }
            }
            
            /// <summary>
            /// Null until UserProperties is first read.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Lazily created dictionary shared by every user of this singleton.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Assigned only by the getter below.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Returns "" where the backing field is still null.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// This overload receives the return value as its own Argument and passes both it and
            /// the parameter array to InvokeEventArgs.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Example: Invoke(true) builds [Result=0, NBool=true], runs the script, copies slot 0
            /// back into Result when Result is not anchored, and returns that short. Because Result
            /// is created right here, the anchored branch depends only on how a new
            /// Field&lt;short&gt; is built.
            /// </summary>
            public short Invoke(FieldReadOnly<bool> NBool) {
                Argument[] invokeArgs = new Argument[2];
                // The result field starts at 0 before the script runs.
                Field<short> Result = ((short)(0));
                invokeArgs[0] = this.PrimitiveToArgument(Result);
                invokeArgs[1] = this.PrimitiveToArgument(NBool);
                this.WrappedScript.Invoke(invokeArgs);
                if ((Result.IsAnchored == false)) {
                    Result.Value = ((short)(invokeArgs[0].Value));
                }
                // Field<short> converts implicitly to short on return.
                return Result;
            }
            
            /// <summary>
            /// Event data for one bool input and the short result.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                
                private short _OInt;
                
                private bool _NBool;
                
                /// <summary>
                /// Here args[0] is the first parameter and the result comes from returnValue.
                /// Parameter indices are therefore one lower than in Invoke's array, where slot 0
                /// is the result.
                /// </summary>
                internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
                        base(args, returnValue) {
                    this._OInt = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
                    this._NBool = ((bool)(Convert.ChangeType(args[0].Value, typeof(bool))));
                }
                
                /// <summary>
                /// The setter stores the value and writes it to _returnValue, the Argument that the
                /// constructor read the result from.
                /// </summary>
                public virtual short result {
                    get {
                        return this._OInt;
                    }
                    set {
                        this._OInt = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Read-only input: the bool converted from args[0].
                /// </summary>
                public virtual bool inParam1 {
                    get {
                        return this._NBool;
                    }
                }
            }
            
            /// <summary>
            /// Handler signature for both fn_DestBoolToInt events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form function fn_DocOuputType_ToStr, which takes a short and returns a string.
        /// It has the same slot layout as the other functions: the result in slot 0 and the input
        /// in slot 1.
        /// </summary>
        public class FnDocOuputTypeToStrFunction : FunctionBase {
            
            /// <summary>
            /// Before-attached handlers see the short input and the string result as it stands.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers can replace the string result through result.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor for the singleton.
            /// </summary>
            private FnDocOuputTypeToStrFunction() {
            }
            
            /// <summary>
            /// Process-wide singleton field.
            /// </summary>
            private static FnDocOuputTypeToStrFunction instance;
            
            /// <summary>
            /// Lazily created and returned by FormFunctions.FnDocOuputTypeToStr.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static FnDocOuputTypeToStrFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnDocOuputTypeToStrFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// The script key spells "Ouput" and "ToStr" with an underscore before ToStr, so
            /// lookups must use "fn_DocOuputType_ToStr" exactly as written.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Functions["fn_DocOuputType_ToStr"];
                }
            }
            
            /// <summary>
            /// Backing dictionary, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Returns the same dictionary on every read after the first.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Assigned only in the getter.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Substitutes "" for null on first read.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Builds the event data from the parameters and the separate return-value argument,
            /// then calls the handler.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Example: Invoke(2) builds [result=null, NOutputInt=2], runs the script and returns
            /// the string read back from slot 0. The field converts implicitly to string on return.
            /// </summary>
            public string Invoke(FieldReadOnly<short> NOutputInt) {
                Argument[] invokeArgs = new Argument[2];
                // The result starts as null, not as an empty string.
                Field<string> OOuputStr = ((string)(null));
                invokeArgs[0] = this.PrimitiveToArgument(OOuputStr);
                invokeArgs[1] = this.PrimitiveToArgument(NOutputInt);
                this.WrappedScript.Invoke(invokeArgs);
                if ((OOuputStr.IsAnchored == false)) {
                    OOuputStr.Value = ((string)(invokeArgs[0].Value));
                }
                return OOuputStr;
            }
            
            public class InvokeEventArgs : FunctionEventArgs {
                
                private string _OOuputStr;
                
                private short _NOutputInt;
                
                internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
                        base(args, returnValue) {
                    // Convert.ChangeType(null, typeof(string)) returns null, so a result slot that
                    // still holds null converts without error.
                    this._OOuputStr = ((string)(Convert.ChangeType(returnValue.Value, typeof(string))));
                    this._NOutputInt = ((short)(Convert.ChangeType(args[0].Value, typeof(short))));
                }
                
                /// <summary>
                /// Writes a handler's value to the cached field and to _returnValue.
                /// </summary>
                public virtual string result {
                    get {
                        return this._OOuputStr;
                    }
                    set {
                        this._OOuputStr = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// The short input, read from args[0].
                /// </summary>
                public virtual short inParam1 {
                    get {
                        return this._NOutputInt;
                    }
                }
            }
            
            /// <summary>
            /// Delegate for this function's events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form function fn_DocOutputType_ToInt, which takes a string and returns a
        /// short. It has the same slot layout as fn_DocOuputType_ToStr with the two types swapped.
        /// </summary>
        public class FnDocOutputTypeToIntFunction : FunctionBase {
            
            /// <summary>
            /// Before-attached handlers get the string input and the short result.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers may overwrite the short result through result.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor; use _Instance.
            /// </summary>
            private FnDocOutputTypeToIntFunction() {
            }
            
            /// <summary>
            /// Singleton field shared across form objects.
            /// </summary>
            private static FnDocOutputTypeToIntFunction instance;
            
            /// <summary>
            /// Lazy singleton behind FormFunctions.FnDocOutputTypeToInt.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static FnDocOutputTypeToIntFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnDocOutputTypeToIntFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Unlike the ToStr key, this key spells "Output" correctly. The two keys are not
            /// mirror images of each other.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Functions["fn_DocOutputType_ToInt"];
                }
            }
            
            /// <summary>
            /// Null until first read.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Lazily created dictionary, one per singleton.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Only the getter assigns it.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Returns "" in place of null.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Passes parameters and return value separately into InvokeEventArgs and calls the
            /// handler.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Slot 0 holds OOuputInt, starting at 0, and slot 1 holds the string. Unless the
            /// result field is anchored, it takes the value of slot 0 after the script and is
            /// returned as a short.
            /// </summary>
            public short Invoke(FieldReadOnly<string> NOutputStr) {
                Argument[] invokeArgs = new Argument[2];
                Field<short> OOuputInt = ((short)(0));
                invokeArgs[0] = this.PrimitiveToArgument(OOuputInt);
                invokeArgs[1] = this.PrimitiveToArgument(NOutputStr);
                this.WrappedScript.Invoke(invokeArgs);
                if ((OOuputInt.IsAnchored == false)) {
                    OOuputInt.Value = ((short)(invokeArgs[0].Value));
                }
                return OOuputInt;
            }
            
            public class InvokeEventArgs : FunctionEventArgs {
                
                private short _OOuputInt;
                
                private string _NOutputStr;
                
                internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
                        base(args, returnValue) {
                    // Convert.ChangeType throws if the result cannot be converted to short, for
                    // example a value outside -32768..32767.
                    this._OOuputInt = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
                    this._NOutputStr = ((string)(Convert.ChangeType(args[0].Value, typeof(string))));
                }
                
                /// <summary>
                /// The setter keeps the cached copy and _returnValue in step.
                /// </summary>
                public virtual short result {
                    get {
                        return this._OOuputInt;
                    }
                    set {
                        this._OOuputInt = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// The string input from args[0].
                /// </summary>
                public virtual string inParam1 {
                    get {
                        return this._NOutputStr;
                    }
                }
            }
            
            /// <summary>
            /// Handler delegate for this function.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form function fn_exists, which takes a short and two strings and returns a
        /// short named Err. Its shape is identical to fn_getRptSource below.
        /// </summary>
        public class FnExistsFunction : FunctionBase {
            
            /// <summary>
            /// Before-attached handlers see the three inputs and the current result.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers can change the returned short through result.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor for the singleton.
            /// </summary>
            private FnExistsFunction() {
            }
            
            /// <summary>
            /// Static field holding the shared wrapper.
            /// </summary>
            private static FnExistsFunction instance;
            
            /// <summary>
            /// Built on first read; FormFunctions.FnExists returns it.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static FnExistsFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnExistsFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Looks up "fn_exists" on the form each time.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Functions["fn_exists"];
                }
            }
            
            /// <summary>
            /// Backing dictionary, null at first.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Created on first read and kept for the singleton's lifetime.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Only the getter writes it.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Returns "" if nothing has been stored.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Forwards the stored handler with InvokeEventArgs built from the parameters and the
            /// return value.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Slots: 0 Err (starting at 0), 1 NDictId, 2 NControlId, 3 NReportName. Only slot 0 is
            /// copied back; the string inputs are never read after the call. There is no
            /// plain-value overload, but plain values convert implicitly to the FieldReadOnly
            /// parameters.
            /// </summary>
            public short Invoke(FieldReadOnly<short> NDictId, FieldReadOnly<string> NControlId, FieldReadOnly<string> NReportName) {
                Argument[] invokeArgs = new Argument[4];
                Field<short> Err = ((short)(0));
                invokeArgs[0] = this.PrimitiveToArgument(Err);
                invokeArgs[1] = this.PrimitiveToArgument(NDictId);
                invokeArgs[2] = this.PrimitiveToArgument(NControlId);
                invokeArgs[3] = this.PrimitiveToArgument(NReportName);
                this.WrappedScript.Invoke(invokeArgs);
                if ((Err.IsAnchored == false)) {
                    Err.Value = ((short)(invokeArgs[0].Value));
                }
                return Err;
            }

            /// <summary>
            /// Event data for the three inputs and the short result.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                
                private short _Err;
                
                private short _NDictId;
                
                private string _NControlId;
                
                private string _NReportName;
                
                /// <summary>
                /// Inputs are read from args[0] to args[2], one lower than their Invoke slots, and
                /// the result comes from returnValue.
                /// </summary>
                internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
                        base(args, returnValue) {
                    this._Err = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
                    this._NDictId = ((short)(Convert.ChangeType(args[0].Value, typeof(short))));
                    this._NControlId = ((string)(Convert.ChangeType(args[1].Value, typeof(string))));
                    this._NReportName = ((string)(Convert.ChangeType(args[2].Value, typeof(string))));
                }
                
                /// <summary>
                /// Writes through to _returnValue as well as the cached field.
                /// </summary>
                public virtual short result {
                    get {
                        return this._Err;
                    }
                    set {
                        this._Err = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// The short input from args[0].
                /// </summary>
                public virtual short inParam1 {
                    get {
                        return this._NDictId;
                    }
                }
                
                /// <summary>
                /// The first string input, converted from args[1].
                /// </summary>
                public virtual string inParam2 {
                    get {
                        return this._NControlId;
                    }
                }
                
                /// <summary>
                /// The second string input, converted from args[2].
                /// </summary>
                public virtual string inParam3 {
                    get {
                        return this._NReportName;
                    }
                }
            }
            
            /// <summary>
            /// Delegate for fn_exists events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form function fn_getListOfDefaultReports. It takes one ListOf by reference and
        /// returns a short, so after the script both slot 0 and slot 1 are copied back.
        /// </summary>
        public class FnGetListOfDefaultReportsFunction : FunctionBase {
            
            /// <summary>
            /// Before-attached handlers can read the list and replace it through inoutParam1.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers see the list and the short result and may change either.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor; _Instance is the only source.
            /// </summary>
            private FnGetListOfDefaultReportsFunction() {
            }
            
            /// <summary>
            /// Shared singleton field.
            /// </summary>
            private static FnGetListOfDefaultReportsFunction instance;
            
            /// <summary>
            /// Created lazily and returned by FormFunctions.FnGetListOfDefaultReports.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static FnGetListOfDefaultReportsFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnGetListOfDefaultReportsFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Looks up "fn_getListOfDefaultReports" on each read.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Functions["fn_getListOfDefaultReports"];
                }
            }
            
            /// <summary>
            /// Null until first read.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// One dictionary per singleton, created on demand.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// The only assignment is in the getter.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Returns "" where the field is null.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Calls the handler with the parameters and the separate return value wrapped in
            /// InvokeEventArgs.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Slot 0 is OErr and slot 1 is the list. After the script the list is copied back
            /// first and then the result, each only if its field is not anchored. The two copies
            /// touch different fields, so their order does not change the outcome.
            /// </summary>
            public short Invoke(ref Field<EvtaNex.Common.BAL.ListOf> OListOfReports) {
                Argument[] invokeArgs = new Argument[2];
                Field<short> OErr = ((short)(0));
                invokeArgs[0] = this.PrimitiveToArgument(OErr);
                // The caller's list field is passed in, so the script receives its current value
                // as well as writing the slot.
                invokeArgs[1] = this.PrimitiveToArgument(OListOfReports);
                this.WrappedScript.Invoke(invokeArgs);
                if ((OListOfReports.IsAnchored == false)) {
                    OListOfReports.Value = ((EvtaNex.Common.BAL.ListOf)(invokeArgs[1].Value));
                }
                if ((OErr.IsAnchored == false)) {
                    OErr.Value = ((short)(invokeArgs[0].Value));
                }
                return OErr;
            }
            
            /// <summary>
            /// Plain-value overload. It wraps the ref ListOf in a new field, calls the field
            /// overload, and then writes the field's value back to the caller's variable. Example:
            /// a caller passing list L gets back whatever list slot 1 held after the script, which
            /// may or may not be L.
            /// </summary>
            public short Invoke(ref EvtaNex.Common.BAL.ListOf OListOfReports) {
                Field<EvtaNex.Common.BAL.ListOf> argOListOfReports = OListOfReports;
                short _ = this.Invoke(ref argOListOfReports);
                OListOfReports = argOListOfReports;
                // Returns the short result of the field overload unchanged.
                return _;
            }

            /// <summary>
            /// Event data for one in/out list and the short result.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                
                private short _OErr;
                
                private EvtaNex.Common.BAL.ListOf _OListOfReports;
                
                /// <summary>
                /// The list is read from args[0] here, while Invoke placed it in slot 1.
                /// Convert.ChangeType returns a non-convertible object unchanged only when it is
                /// already the target type, and otherwise throws.
                /// </summary>
                internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
                        base(args, returnValue) {
                    this._OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
                    this._OListOfReports = ((EvtaNex.Common.BAL.ListOf)(Convert.ChangeType(args[0].Value, typeof(EvtaNex.Common.BAL.ListOf))));
                }
                
                /// <summary>
                /// Writes to both the cached result and _returnValue.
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
                /// Unlike plain inputs, the list has a setter that writes _arguments[0], so a
                /// handler can replace the list the caller receives.
                /// </summary>
                public virtual EvtaNex.Common.BAL.ListOf inoutParam1 {
                    get {
                        return this._OListOfReports;
                    }
                    set {
                        this._OListOfReports = value;
                        this._arguments[0].Value = value;
                    }
                }
            }
            
            /// <summary>
            /// Delegate for both events of this function.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form function fn_getListOfGenericReports: a short report type, a ListOf passed
        /// by reference, and an optional bool, returning a short. The plain-value overload maps a
        /// missing bool to a null field before calling the field overload.
        /// </summary>
        public class FnGetListOfGenericReportsFunction : FunctionBase {
            
            /// <summary>
            /// Before-attached handlers receive all three parameters and may replace the list.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers can change the list through inoutParam2 and the result
            /// through result.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor for the singleton.
            /// </summary>
            private FnGetListOfGenericReportsFunction() {
            }
            
            /// <summary>
            /// Static singleton field, independent of the form's Dispose.
            /// </summary>
            private static FnGetListOfGenericReportsFunction instance;
            
            /// <summary>
            /// Lazily built and returned by FormFunctions.FnGetListOfGenericReports.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static FnGetListOfGenericReportsFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnGetListOfGenericReportsFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Looks up "fn_getListOfGenericReports" on the form each time.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Functions["fn_getListOfGenericReports"];
                }
            }
            
            /// <summary>
            /// Backing dictionary, null until requested.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Created on first read and then reused.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Assigned only by the getter.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Returns "" when the backing field is null.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Wraps the parameters and return value in InvokeEventArgs and calls the handler.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Slots: 0 OErr, 1 NReportType, 2 the list, 3 NUseDefault. Because of [Optional], a
            /// caller may omit NUseDefault, and the null reference is then passed to
            /// PrimitiveToArgument as it is. Afterwards the list is copied from slot 2 and the
            /// result from slot 0, each unless its field is anchored.
            /// </summary>
            public short Invoke(FieldReadOnly<short> NReportType, ref Field<EvtaNex.Common.BAL.ListOf> OListOfReports, [Optional] FieldReadOnly<bool> NUseDefault) {
                Argument[] invokeArgs = new Argument[4];
                Field<short> OErr = ((short)(0));
                invokeArgs[0] = this.PrimitiveToArgument(OErr);
                invokeArgs[1] = this.PrimitiveToArgument(NReportType);
                invokeArgs[2] = this.PrimitiveToArgument(OListOfReports);
                invokeArgs[3] = this.PrimitiveToArgument(NUseDefault);
                this.WrappedScript.Invoke(invokeArgs);
                if ((OListOfReports.IsAnchored == false)) {
                    OListOfReports.Value = ((EvtaNex.Common.BAL.ListOf)(invokeArgs[2].Value));
                }
                if ((OErr.IsAnchored == false)) {
                    OErr.Value = ((short)(invokeArgs[0].Value));
                }
                return OErr;
            }
            
            /// <summary>
            /// Plain-value overload. The nullable bool lets callers tell "not given" (null) apart
            /// from false.
            /// </summary>
            public short Invoke(short NReportType, ref EvtaNex.Common.BAL.ListOf OListOfReports, [Optional] bool? NUseDefault) {
                FieldReadOnly<short> argNReportType = NReportType;
                Field<EvtaNex.Common.BAL.ListOf> argOListOfReports = OListOfReports;
                FieldReadOnly<bool> argNUseDefault;
                short _;
                bool? temp_NUseDefault = NUseDefault;
                // Example: NUseDefault == null gives argNUseDefault == null; NUseDefault == true
                // gives a FieldReadOnly<bool> holding true; NUseDefault == false gives one holding
                // false.
                argNUseDefault = ((temp_NUseDefault.HasValue ? ((FieldReadOnly<bool>)(temp_NUseDefault.GetValueOrDefault())) : null));
                _ = this.Invoke(argNReportType, ref argOListOfReports, argNUseDefault);
                // Writes the possibly replaced list back to the caller's ref variable.
                OListOfReports = argOListOfReports;
                return _;
            }

            /// <summary>
            /// Event data for the report type, the in/out list, the optional flag and the short
            /// result.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                
                private short _OErr;
                
                private short _NReportType;
                
                private EvtaNex.Common.BAL.ListOf _OListOfReports;
                
                private bool _NUseDefault;
                
                /// <summary>
                /// Reads the three parameters from args[0] to args[2], one index lower than in
                /// Invoke's array, and the result from returnValue.
                /// </summary>
                internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
                        base(args, returnValue) {
                    this._OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
                    this._NReportType = ((short)(Convert.ChangeType(args[0].Value, typeof(short))));
                    this._OListOfReports = ((EvtaNex.Common.BAL.ListOf)(Convert.ChangeType(args[1].Value, typeof(EvtaNex.Common.BAL.ListOf))));
                    // The optional flag is converted to bool like a required input.
                    this._NUseDefault = ((bool)(Convert.ChangeType(args[2].Value, typeof(bool))));
                }
                
                /// <summary>
                /// Keeps _returnValue in step with the cached result.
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
                
                public virtual short inParam1 {
                    get {
                        return this._NReportType;
                    }
                }
                
                /// <summary>
                /// Writes a replacement list to _arguments[1], the slot the constructor read it
                /// from.
                /// </summary>
                public virtual EvtaNex.Common.BAL.ListOf inoutParam2 {
                    get {
                        return this._OListOfReports;
                    }
                    set {
                        this._OListOfReports = value;
                        this._arguments[1].Value = value;
                    }
                }
                
                /// <summary>
                /// Read-only view of the optional flag as converted in the constructor.
                /// </summary>
                public virtual bool inOptionalParam3 {
                    get {
                        return this._NUseDefault;
                    }
                }
            }
            
            /// <summary>
            /// Delegate shared by this function's two events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form function fn_getRptSource. Its parameters, slot layout and event data
        /// match fn_exists exactly, and only the script key differs.
        /// </summary>
        public class FnGetRptSourceFunction : FunctionBase {
            
            /// <summary>
            /// Before-attached handlers see the short and two string inputs.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers may override the returned short via result.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor for the singleton.
            /// </summary>
            private FnGetRptSourceFunction() {
            }
            
            /// <summary>
            /// Singleton field shared by every form object.
            /// </summary>
            private static FnGetRptSourceFunction instance;
            
            /// <summary>
            /// Created on first read and returned by FormFunctions.FnGetRptSource.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static FnGetRptSourceFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnGetRptSourceFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Looks up "fn_getRptSource" on each read.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Functions["fn_getRptSource"];
                }
            }
            
            /// <summary>
            /// Null until UserProperties is read.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Lazily created, then the same dictionary on later reads.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Only the getter assigns it.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Gives "" instead of null.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Builds InvokeEventArgs from the parameters and the return value and calls the
            /// handler.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Err starts at 0 in slot 0, with the inputs in slots 1 to 3. After the script, only
            /// Err is copied back, and only when it is not anchored.
            /// </summary>
            public short Invoke(FieldReadOnly<short> NDictId, FieldReadOnly<string> NControlId, FieldReadOnly<string> NReportName) {
                Argument[] invokeArgs = new Argument[4];
                Field<short> Err = ((short)(0));
                invokeArgs[0] = this.PrimitiveToArgument(Err);
                invokeArgs[1] = this.PrimitiveToArgument(NDictId);
                invokeArgs[2] = this.PrimitiveToArgument(NControlId);
                invokeArgs[3] = this.PrimitiveToArgument(NReportName);
                this.WrappedScript.Invoke(invokeArgs);
                if ((Err.IsAnchored == false)) {
                    Err.Value = ((short)(invokeArgs[0].Value));
                }
                return Err;
            }

            /// <summary>
            /// Event data with the same four values as fn_exists.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                
                private short _Err;
                
                private short _NDictId;
                
                private string _NControlId;
                
                private string _NReportName;
                
                /// <summary>
                /// The parameter indices are shifted down by one relative to Invoke, and the result
                /// is taken from returnValue.
                /// </summary>
                internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
                        base(args, returnValue) {
                    this._Err = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
                    this._NDictId = ((short)(Convert.ChangeType(args[0].Value, typeof(short))));
                    this._NControlId = ((string)(Convert.ChangeType(args[1].Value, typeof(string))));
                    this._NReportName = ((string)(Convert.ChangeType(args[2].Value, typeof(string))));
                }
                
                /// <summary>
                /// Updates both the cached result and _returnValue.
                /// </summary>
                public virtual short result {
                    get {
                        return this._Err;
                    }
                    set {
                        this._Err = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// The short input from args[0].
                /// </summary>
                public virtual short inParam1 {
                    get {
                        return this._NDictId;
                    }
                }
                
                /// <summary>
                /// The string from args[1].
                /// </summary>
                public virtual string inParam2 {
                    get {
                        return this._NControlId;
                    }
                }
                
                /// <summary>
                /// The string from args[2].
                /// </summary>
                public virtual string inParam3 {
                    get {
                        return this._NReportName;
                    }
                }
            }
            
            /// <summary>
            /// Delegate for this function's events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form function fn_get_default_report. It takes two shorts and a string and
        /// returns a short, and it also fills a string output (OReportName) that is copied back
        /// after the script.
        /// </summary>
        public class FnGetDefaultReportFunction : FunctionBase {
            
            /// <summary>
            /// Before-attached handlers see the inputs and can preset the output name through
            /// outParam4.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers can change both the output name and the returned short.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor; use _Instance.
            /// </summary>
            private FnGetDefaultReportFunction() {
            }
            
            /// <summary>
            /// Static singleton field.
            /// </summary>
            private static FnGetDefaultReportFunction instance;
            
            /// <summary>
            /// Lazily built and returned by FormFunctions.FnGetDefaultReport.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static FnGetDefaultReportFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnGetDefaultReportFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Looks up "fn_get_default_report" on the form every time.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Functions["fn_get_default_report"];
                }
            }
            
            /// <summary>
            /// Null until first read.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Created once per singleton on first access.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// The getter is the only writer.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Returns "" if unset.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Passes the parameter array and the return value into InvokeEventArgs and calls the
            /// handler.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Slots: 0 Err, 1 NDicId, 2 NReportType, 3 NControlId, 4 OReportName. After the
            /// script, slot 4 is copied into OReportName and slot 0 into Err, each unless its field
            /// is anchored.
            /// </summary>
            public short Invoke(FieldReadOnly<short> NDicId, FieldReadOnly<short> NReportType, FieldReadOnly<string> NControlId, ref Field<string> OReportName) {
                Argument[] invokeArgs = new Argument[5];
                Field<short> Err = ((short)(0));
                invokeArgs[0] = this.PrimitiveToArgument(Err);
                invokeArgs[1] = this.PrimitiveToArgument(NDicId);
                invokeArgs[2] = this.PrimitiveToArgument(NReportType);
                invokeArgs[3] = this.PrimitiveToArgument(NControlId);
                // The output string is passed in as an argument, so the script sees the field's
                // current value in slot 4.
                invokeArgs[4] = this.PrimitiveToArgument(OReportName);
                this.WrappedScript.Invoke(invokeArgs);
                if ((OReportName.IsAnchored == false)) {
                    OReportName.Value = ((string)(invokeArgs[4].Value));
                }
                if ((Err.IsAnchored == false)) {
                    Err.Value = ((short)(invokeArgs[0].Value));
                }
                return Err;
            }
            
            /// <summary>
            /// Plain-value overload. It starts the name field at string.Empty (the ToStr function
            /// starts its result at null), calls the field overload, and returns the name through
            /// out.
            /// </summary>
            public short Invoke(short NDicId, short NReportType, string NControlId, out string OReportName) {
                FieldReadOnly<short> argNDicId = NDicId;
                FieldReadOnly<short> argNReportType = NReportType;
                FieldReadOnly<string> argNControlId = NControlId;
                // string.Empty, so the field holds "" and not null before the script runs.
                Field<string> argOReportName = string.Empty;
                short _ = this.Invoke(argNDicId, argNReportType, argNControlId, ref argOReportName);
                OReportName = argOReportName;
                return _;
            }

            /// <summary>
            /// Event data for three inputs, one string output and the short result.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                
                private short _OErr;
                
                private short _NDicId;
                
                private short _NReportType;
                
                private string _NControlId;
                
                private string _OReportName;
                
                /// <summary>
                /// The output name is read from args[3], one lower than its Invoke slot 4, matching
                /// the index that outParam4's setter writes.
                /// </summary>
                internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
                        base(args, returnValue) {
                    this._OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
                    this._NDicId = ((short)(Convert.ChangeType(args[0].Value, typeof(short))));
                    this._NReportType = ((short)(Convert.ChangeType(args[1].Value, typeof(short))));
                    this._NControlId = ((string)(Convert.ChangeType(args[2].Value, typeof(string))));
                    this._OReportName = ((string)(Convert.ChangeType(args[3].Value, typeof(string))));
                }
                
                /// <summary>
                /// Writes the new result to _returnValue as well as the cached field.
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
                
                public virtual short inParam1 {
                    get {
                        return this._NDicId;
                    }
                }
                
                public virtual short inParam2 {
                    get {
                        return this._NReportType;
                    }
                }
                
                public virtual string inParam3 {
                    get {
                        return this._NControlId;
                    }
                }
                
                /// <summary>
                /// Setting it writes _arguments[3], the same slot the constructor read. Example: a
                /// handler that sets outParam4 = "X" changes slot 3 of the event's argument array.
                /// </summary>
                public virtual string outParam4 {
                    get {
                        return this._OReportName;
                    }
                    set {
                        this._OReportName = value;
                        this._arguments[3].Value = value;
                    }
                }
            }
            
            /// <summary>
            /// Delegate for fn_get_default_report events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form function fn_init, which takes no parameters and returns a short. Its
        /// Invoke array therefore has a single slot holding the result.
        /// </summary>
        public class FnInitFunction : FunctionBase {
            
            /// <summary>
            /// Before-attached handlers get only the current result value.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers can replace the result through result.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor for the singleton.
            /// </summary>
            private FnInitFunction() {
            }
            
            /// <summary>
            /// Static field for the shared wrapper.
            /// </summary>
            private static FnInitFunction instance;
            
            /// <summary>
            /// Created on first read and returned by FormFunctions.FnInit.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static FnInitFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnInitFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Looks up "fn_init" on the form each time.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Functions["fn_init"];
                }
            }
            
            /// <summary>
            /// Null until requested.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Lazily created, then reused for the singleton's lifetime.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Assigned only in the getter.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Returns "" where no value has been stored.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Forwards the call with event data built from the return value alone.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// One-slot array: Err starts at 0, the script runs, and slot 0 is copied back unless
            /// Err is anchored. The short is then returned.
            /// </summary>
            public short Invoke() {
                Argument[] invokeArgs = new Argument[1];
                Field<short> Err = ((short)(0));
                invokeArgs[0] = this.PrimitiveToArgument(Err);
                this.WrappedScript.Invoke(invokeArgs);
                if ((Err.IsAnchored == false)) {
                    Err.Value = ((short)(invokeArgs[0].Value));
                }
                return Err;
            }
            
            /// <summary>
            /// Event data holding only the short result.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                
                private short _Err;
                
                /// <summary>
                /// The argument array is passed to the base class but not read here, because the
                /// function has no parameters.
                /// </summary>
                internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
                        base(args, returnValue) {
                    this._Err = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
                }
                
                /// <summary>
                /// Keeps _returnValue and the cached result in step.
                /// </summary>
                public virtual short result {
                    get {
                        return this._Err;
                    }
                    set {
                        this._Err = value;
                        this._returnValue.Value = value;
                    }
                }
            }
            
            /// <summary>
            /// Delegate for fn_init events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form function fn_unmark_default_report. It takes two shorts and a string in
        /// the same order as fn_get_default_report's inputs, but has no output name, and it returns
        /// a short.
        /// </summary>
        public class FnUnmarkDefaultReportFunction : FunctionBase {
            
            /// <summary>
            /// Before-attached handlers see the three inputs and the current result.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// After-attached handlers can change the returned short.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Private constructor for the singleton.
            /// </summary>
            private FnUnmarkDefaultReportFunction() {
            }
            
            /// <summary>
            /// Shared singleton field.
            /// </summary>
            private static FnUnmarkDefaultReportFunction instance;
            
            /// <summary>
            /// Built on first read and returned by FormFunctions.FnUnmarkDefaultReport.
            /// </summary>
            [CLSCompliantAttribute(false)]
            public static FnUnmarkDefaultReportFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnUnmarkDefaultReportFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Looks up "fn_unmark_default_report" on each read.
            /// </summary>
            protected override Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_Crystal_Documents_MSTR"].Functions["fn_unmark_default_report"];
                }
            }
            
            /// <summary>
            /// Null until first read.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Created once per singleton.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> _ = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = _;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Only the getter assigns it.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Returns "" when unset.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
            
            /// <summary>
            /// Calls the handler with InvokeEventArgs made from the parameters and return value.
            /// </summary>
            protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                InvokeEventHandler converted = ((InvokeEventHandler)(handler));
                converted(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Slots: 0 Err, 1 NDicId, 2 NReportType, 3 NControlId. Only slot 0 is copied back
            /// after the script, when Err is not anchored.
            /// </summary>
            public short Invoke(FieldReadOnly<short> NDicId, FieldReadOnly<short> NReportType, FieldReadOnly<string> NControlId) {
                Argument[] invokeArgs = new Argument[4];
                Field<short> Err = ((short)(0));
                invokeArgs[0] = this.PrimitiveToArgument(Err);
                invokeArgs[1] = this.PrimitiveToArgument(NDicId);
                invokeArgs[2] = this.PrimitiveToArgument(NReportType);
                invokeArgs[3] = this.PrimitiveToArgument(NControlId);
                this.WrappedScript.Invoke(invokeArgs);
                if ((Err.IsAnchored == false)) {
                    Err.Value = ((short)(invokeArgs[0].Value));
                }
                return Err;
            }

            /// <summary>
            /// Event data for the three inputs and the short result.
            /// </summary>
            public class InvokeEventArgs : FunctionEventArgs {
                
                private short _Err;
                
                private short _NDicId;
                
                private short _NReportType;
                
                private string _NControlId;
                
                /// <summary>
                /// Reads the inputs from args[0] to args[2] and the result from returnValue.
                /// </summary>
                internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
                        base(args, returnValue) {
                    this._Err = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
                    this._NDicId = ((short)(Convert.ChangeType(args[0].Value, typeof(short))));
                    this._NReportType = ((short)(Convert.ChangeType(args[1].Value, typeof(short))));
                    this._NControlId = ((string)(Convert.ChangeType(args[2].Value, typeof(string))));
                }
                
                /// <summary>
                /// Writes through to _returnValue.
                /// </summary>
                public virtual short result {
                    get {
                        return this._Err;
                    }
                    set {
                        this._Err = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// The short from args[0].
                /// </summary>
                public virtual short inParam1 {
                    get {
                        return this._NDicId;
                    }
                }
                
                /// <summary>
                /// The short from args[1].
                /// </summary>
                public virtual short inParam2 {
                    get {
                        return this._NReportType;
                    }
                }
                
                /// <summary>
                /// The string from args[2].
                /// </summary>
                public virtual string inParam3 {
                    get {
                        return this._NControlId;
                    }
                }
            }
            
            /// <summary>
            /// Delegate for this function's events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Groups the ten function wrappers. Each property returns the static singleton of its
        /// wrapper, so every form object shares the same function objects.
        /// </summary>
        public class FormFunctions {
            
            /// <summary>
            /// protected internal constructor; the form class creates the one container per form
            /// object.
            /// </summary>
            protected internal FormFunctions() {
            }
            
            /// <summary>
            /// Returns the shared fn_DestBoolToInt wrapper.
            /// </summary>
            [OriginalNameAttribute("fn_DestBoolToInt")]
            public FnDestBoolToIntFunction FnDestBoolToInt {
                get {
                    return FnDestBoolToIntFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared fn_DocOuputType_ToStr wrapper. The property keeps the "Ouput"
            /// spelling of the script key.
            /// </summary>
            [OriginalNameAttribute("fn_DocOuputType_ToStr")]
            public FnDocOuputTypeToStrFunction FnDocOuputTypeToStr {
                get {
                    return FnDocOuputTypeToStrFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared fn_DocOutputType_ToInt wrapper.
            /// </summary>
            [OriginalNameAttribute("fn_DocOutputType_ToInt")]
            public FnDocOutputTypeToIntFunction FnDocOutputTypeToInt {
                get {
                    return FnDocOutputTypeToIntFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared fn_exists wrapper.
            /// </summary>
            [OriginalNameAttribute("fn_exists")]
            public FnExistsFunction FnExists {
                get {
                    return FnExistsFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared fn_getListOfDefaultReports wrapper.
            /// </summary>
            [OriginalNameAttribute("fn_getListOfDefaultReports")]
            public FnGetListOfDefaultReportsFunction FnGetListOfDefaultReports {
                get {
                    return FnGetListOfDefaultReportsFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared fn_getListOfGenericReports wrapper.
            /// </summary>
            [OriginalNameAttribute("fn_getListOfGenericReports")]
            public FnGetListOfGenericReportsFunction FnGetListOfGenericReports {
                get {
                    return FnGetListOfGenericReportsFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared fn_getRptSource wrapper.
            /// </summary>
            [OriginalNameAttribute("fn_getRptSource")]
            public FnGetRptSourceFunction FnGetRptSource {
                get {
                    return FnGetRptSourceFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared fn_get_default_report wrapper.
            /// </summary>
            [OriginalNameAttribute("fn_get_default_report")]
            public FnGetDefaultReportFunction FnGetDefaultReport {
                get {
                    return FnGetDefaultReportFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared fn_init wrapper.
            /// </summary>
            [OriginalNameAttribute("fn_init")]
            public FnInitFunction FnInit {
                get {
                    return FnInitFunction._Instance;
                }
            }
            
            /// <summary>
            /// Returns the shared fn_unmark_default_report wrapper.
            /// </summary>
            [OriginalNameAttribute("fn_unmark_default_report")]
            public FnUnmarkDefaultReportFunction FnUnmarkDefaultReport {
                get {
                    return FnUnmarkDefaultReportFunction._Instance;
                }
            }
        }
        
        /// <summary>
        /// Holds one wrapper for each of the eight tables the form uses. Each one is constructed on
        /// first read with the form key and then cached in this container. The
        /// TwoCrystalDocumentsMstr wrapper kept here is a different object from the static
        /// TwoCrystalDocumentsMstrTable._Instance that the event args use for Clone.
        /// </summary>
        public class FormTables {
            
            /// <summary>
            /// Cached table wrapper, null until SopHdrHist is first read.
            /// </summary>
            private SopHdrHistTable _SopHdrHist;
            
            /// <summary>
            /// Null until SopLineHist is first read.
            /// </summary>
            private SopLineHistTable _SopLineHist;
            
            /// <summary>
            /// Null until SyEmailMessages is first read.
            /// </summary>
            private SyEmailMessagesTable _SyEmailMessages;
            
            /// <summary>
            /// Null until SyEmailFields is first read.
            /// </summary>
            private SyEmailFieldsTable _SyEmailFields;
            
            /// <summary>
            /// Null until SopHdrWork is first read.
            /// </summary>
            private SopHdrWorkTable _SopHdrWork;
            
            /// <summary>
            /// Null until SopLineWork is first read.
            /// </summary>
            private SopLineWorkTable _SopLineWork;
            
            /// <summary>
            /// Null until TwoCrystalDocumentsMstr is first read. This is the object callers usually
            /// pass as the table argument of the procedure Invoke methods.
            /// </summary>
            private TwoCrystalDocumentsMstrTable _TwoCrystalDocumentsMstr;
            
            /// <summary>
            /// Null until TwoCrystalReportsMstr is first read.
            /// </summary>
            private TwoCrystalReportsMstrTable _TwoCrystalReportsMstr;
            
            /// <summary>
            /// protected internal, so the form's field initializer is what creates it.
            /// </summary>
            protected internal FormTables() {
            }
            
            /// <summary>
            /// Creates the wrapper with the form key on first read and returns that same object
            /// afterwards.
            /// </summary>
            [OriginalNameAttribute("SOP_HDR_HIST")]
            public SopHdrHistTable SopHdrHist {
                get {
                    if ((this._SopHdrHist == null)) {
                        this._SopHdrHist = new SopHdrHistTable("TWO_Crystal_Documents_MSTR");
                    }
                    return this._SopHdrHist;
                }
            }
            
            /// <summary>
            /// Lazily created with the form key, then reused for this container.
            /// </summary>
            [OriginalNameAttribute("SOP_LINE_HIST")]
            public SopLineHistTable SopLineHist {
                get {
                    if ((this._SopLineHist == null)) {
                        this._SopLineHist = new SopLineHistTable("TWO_Crystal_Documents_MSTR");
                    }
                    return this._SopLineHist;
                }
            }
            
            /// <summary>
            /// Created on first read; the key "syEmailMessages" starts with a lowercase letter,
            /// unlike the property name.
            /// </summary>
            [OriginalNameAttribute("syEmailMessages")]
            public SyEmailMessagesTable SyEmailMessages {
                get {
                    if ((this._SyEmailMessages == null)) {
                        this._SyEmailMessages = new SyEmailMessagesTable("TWO_Crystal_Documents_MSTR");
                    }
                    return this._SyEmailMessages;
                }
            }
            
            /// <summary>
            /// Created on first read with the form key, then cached.
            /// </summary>
            [OriginalNameAttribute("syEmailFields")]
            public SyEmailFieldsTable SyEmailFields {
                get {
                    if ((this._SyEmailFields == null)) {
                        this._SyEmailFields = new SyEmailFieldsTable("TWO_Crystal_Documents_MSTR");
                    }
                    return this._SyEmailFields;
                }
            }
            
            /// <summary>
            /// Lazily created and cached for this container's lifetime.
            /// </summary>
            [OriginalNameAttribute("SOP_HDR_WORK")]
            public SopHdrWorkTable SopHdrWork {
                get {
                    if ((this._SopHdrWork == null)) {
                        this._SopHdrWork = new SopHdrWorkTable("TWO_Crystal_Documents_MSTR");
                    }
                    return this._SopHdrWork;
                }
            }
            
            /// <summary>
            /// Lazily created and cached in the same way as the other tables.
            /// </summary>
            [OriginalNameAttribute("SOP_LINE_WORK")]
            public SopLineWorkTable SopLineWork {
                get {
                    if ((this._SopLineWork == null)) {
                        this._SopLineWork = new SopLineWorkTable("TWO_Crystal_Documents_MSTR");
                    }
                    return this._SopLineWork;
                }
            }
            
            /// <summary>
            /// Built with the form key on first read. Passing this object to Save_Record or
            /// Handle_Changes hands the script this container's table, not the static _Instance.
            /// </summary>
            [OriginalNameAttribute("TWO_Crystal_Documents_MSTR")]
            public TwoCrystalDocumentsMstrTable TwoCrystalDocumentsMstr {
                get {
                    if ((this._TwoCrystalDocumentsMstr == null)) {
                        this._TwoCrystalDocumentsMstr = new TwoCrystalDocumentsMstrTable("TWO_Crystal_Documents_MSTR");
                    }
                    return this._TwoCrystalDocumentsMstr;
                }
            }
            
            /// <summary>
            /// Also constructed with the documents form key, not a key of its own, like every table
            /// in this container.
            /// </summary>
            [OriginalNameAttribute("TWO_Crystal_Reports_MSTR")]
            public TwoCrystalReportsMstrTable TwoCrystalReportsMstr {
                get {
                    if ((this._TwoCrystalReportsMstr == null)) {
                        this._TwoCrystalReportsMstr = new TwoCrystalReportsMstrTable("TWO_Crystal_Documents_MSTR");
                    }
                    return this._TwoCrystalReportsMstr;
                }
            }
        }
        
        /// <summary>
        /// Declares only a constructor, so the Commands property exposes no commands.
        /// </summary>
        public class FormCommands {
            
            /// <summary>
            /// protected internal, matching the other containers, which only the form creates.
            /// </summary>
            protected internal FormCommands() {
            }
        }
    }
}

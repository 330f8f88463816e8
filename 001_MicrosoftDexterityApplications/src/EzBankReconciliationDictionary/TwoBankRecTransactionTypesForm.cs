/*
 * Gives .NET code typed access to the dictionary form TWO_BankRec_Transaction_Types: its window
 * fields, four form procedures, three form functions and one table. The form object is a lazily
 * created singleton reached through Instance. Its Procedures, Functions, Tables and Commands
 * properties return helper objects. The procedure and function wrappers behind those helpers are
 * static singletons of their own. Each wrapper packs its parameters into a Bridge Argument array,
 * runs the named script found through WrappedScript, and copies out values back into the caller's
 * Field objects. Handlers attached through InvokeBeforeOriginal or InvokeAfterOriginal receive an
 * InvokeEventArgs that can read the parameters and replace out values or results.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    using System;
    using Microsoft.Dexterity.Bridge;
    
    
    /// <summary>
    /// The attribute keeps the dictionary form name, which is the same string every lookup in this
    /// class passes to root.Dictionary.Forms. Renaming the class is harmless, but changing the
    /// string breaks every lookup.
    /// </summary>
    [OriginalNameAttribute("TWO_BankRec_Transaction_Types")]
    public class TwoBankRecTransactionTypesForm : Microsoft.Dexterity.Bridge.FormProxy, System.IDisposable {
        
        /// <summary>
        /// Holds the object that Instance returns. Dispose sets it back to null, so the next
        /// Instance read builds a new form object instead of handing out the disposed one.
        /// </summary>
        private static TwoBankRecTransactionTypesForm instance;
        
        /// <summary>
        /// Makes the removal in Dispose(bool) happen at most once per form object, however many
        /// times Dispose is called on it.
        /// </summary>
        private bool disposed;
        
        /// <summary>
        /// Window wrapper created on the first read of TwoBankRecTransactionTypes and kept for the
        /// life of this form object. A form object built after Dispose starts with this field empty
        /// and creates its own window wrapper.
        /// </summary>
        private TwoBankRecTransactionTypesWindow _TwoBankRecTransactionTypes;

        #region Constructors, Destructors, and Finalizers
        /// <summary>
        /// Public disposal entry point. It always passes true, so the first call on a form object
        /// removes the form and clears the singleton.
        /// </summary>
        public void Dispose() {
			Dispose(true);
		}
        #endregion Constructors, Destructors, and Finalizers

		#region Protected methods
        /// <summary>
        /// Does nothing when managedResources is false: the form stays in the collection, the flag
        /// stays unset and the singleton is kept. On the first true call it removes the form from
        /// root.Dictionary.Forms, marks this object disposed and drops the static singleton. Any
        /// later call sees Disposed_ already true and returns without touching the collection.
        /// </summary>
        protected virtual void Dispose(bool managedResources) {
            if (false == managedResources) {
                return;
            }
            if (false == Disposed_) {
                // The form is fetched from the collection by name and then removed from that same
                // collection. The key must match the one the constructor and every field lookup
                // use.
                root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"]);
                // The flag is set before the singleton is cleared. Any code still holding this
                // object therefore skips the removal if it calls Dispose again.
                Disposed_ = true;
                instance = null;
            }
        }
		#endregion Protected methods

		#region Properties
		// Windows, unattached procedures, file tables

        public FormProcedures Procedures {
            // Returns the FormProcedures helper built when this form object was created. The same
            // helper comes back on every read.
            get {
                return procedures;
            }
        }
        
        public FormFunctions Functions {
            // Returns this form object's FormFunctions helper. Its properties hand back static
            // function wrappers shared by every form object.
            get {
                return functions;
            }
        }
        
        /// <summary>
        /// Initialised inline, so each form object gets its own helper. The procedure wrappers that
        /// helper returns are static and outlive the form object.
        /// </summary>
        private FormProcedures procedures = new FormProcedures();
        
        private FormFunctions functions = new FormFunctions();
        
        /// <summary>
        /// Each form object has its own FormTables. Its table wrapper is therefore built once per
        /// form object, not once per process.
        /// </summary>
        private FormTables tables = new FormTables();

        /// <summary>
        /// FormCommands declares no members, so Commands gives nothing to call.
        /// </summary>
        private FormCommands commands = new FormCommands();
        
        /// <summary>
        /// Protected, so outside code gets the form through Instance. The base class receives the
        /// form found by name in root.Dictionary.Forms at the moment of construction.
        /// </summary>
        protected TwoBankRecTransactionTypesForm() : 
                base(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"]) {
        }
        
        /// <summary>
        /// Lazy singleton. The first read constructs the wrapper, and later reads return that same
        /// object until Dispose resets the field to null.
        /// </summary>
        internal static TwoBankRecTransactionTypesForm Instance {
            get {
                if ((instance == null)) {
                    instance = new TwoBankRecTransactionTypesForm();
                }
                return instance;
            }
        }
        
        public FormTables Tables {
            // Returns the FormTables helper created with this form object. The table wrapper
            // inside it is built only when first asked for.
            get {
                return tables;
            }
        }

        /// <summary>
        /// Builds the window wrapper on the first read and returns the cached one afterwards. It
        /// does not check whether the form has been disposed.
        /// </summary>
        [OriginalNameAttribute("TWO_BankRec_Transaction_Types")]
        public TwoBankRecTransactionTypesWindow TwoBankRecTransactionTypes {
            get {
                if ((_TwoBankRecTransactionTypes == null)) {
                    _TwoBankRecTransactionTypes = new TwoBankRecTransactionTypesWindow();
                }
                return _TwoBankRecTransactionTypes;
            }
        }

        #region Form Commands
	    /// <summary>
	    /// Returns the member-less FormCommands helper created with this form object.
	    /// </summary>
	    public FormCommands Commands {
		    get {
			    return commands;
		    }
	    }

		#endregion Form Commands

        /// <summary>
        /// Private accessor over the disposed field. Only Dispose(bool) reads and writes it.
        /// </summary>
        private bool Disposed_ {
            get {
                return disposed;
            }
            set {
                disposed = value;
            }
        }
		#endregion Properties
 
        /// <summary>
        /// Wraps the window of the same name inside the form. None of its field properties cache a
        /// field: each read walks form, window and field by name again, so a value read twice may
        /// come from two separate lookups.
        /// </summary>
        [OriginalNameAttribute("TWO_BankRec_Transaction_Types")]
        public class TwoBankRecTransactionTypesWindow : Microsoft.Dexterity.Bridge.WindowProxy {

            #region Constructors, Destructors, and Finalizers
            /// <summary>
            /// The constructor is protected internal, so code outside this assembly cannot create
            /// the wrapper except through a derived type. The form's TwoBankRecTransactionTypes
            /// property creates it once per form object.
            /// </summary>
            protected internal TwoBankRecTransactionTypesWindow() : 
                    base(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"]) {
            }
            #endregion Constructors, Destructors, and Finalizers

			#region Properties
			/// <summary>
			/// Every field getter follows this pattern: look up the form, then the window, then the
			/// field by exact name, and cast the result to a Bridge field type. A name that does
			/// not match the dictionary, or a field of a different kind, makes the lookup or the
			/// cast fail on that read.
			/// </summary>
			[OriginalNameAttribute("Top of File Button - Toolbar")]
            public Microsoft.Dexterity.Bridge.PushButton TopOfFileButtonToolbar{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Top of File Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Looked up and cast again on every read. Holding the returned PushButton avoids
            /// repeating the three name lookups.
            /// </summary>
            [OriginalNameAttribute("Previous Button - Toolbar")]
            public Microsoft.Dexterity.Bridge.PushButton PreviousButtonToolbar{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Previous Button - Toolbar"]));
                }
            }
            
            [OriginalNameAttribute("Next Button - Toolbar")]
            public Microsoft.Dexterity.Bridge.PushButton NextButtonToolbar{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Next Button - Toolbar"]));
                }
            }
            
            [OriginalNameAttribute("End of File Button - Toolbar")]
            public Microsoft.Dexterity.Bridge.PushButton EndOfFileButtonToolbar{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["End of File Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// Typed FieldWithEvents&lt;string&gt;, so its value is read and written as a .NET
            /// string and its field events can be subscribed to.
            /// </summary>
            [OriginalNameAttribute("Transaction Type String")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> TransactionTypeString{
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Transaction Type String"]));
                }
            }
            
            /// <summary>
            /// String field fetched by the plain key Description from this window's field
            /// collection.
            /// </summary>
            [OriginalNameAttribute("Description")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> Description{
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Description"]));
                }
            }
            
            /// <summary>
            /// Single select list whose values are typed short. Code selecting an item works with
            /// short values, not item text.
            /// </summary>
            [OriginalNameAttribute("CM Trx Type")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<short> CmTrxType{
                get {
                    return ((Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["CM Trx Type"]));
                }
            }
            
            /// <summary>
            /// Also a short-valued single select list. It is fetched separately from CM Trx Type,
            /// so the two are not linked in this class.
            /// </summary>
            [OriginalNameAttribute("Sort By")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<short> SortBy{
                get {
                    return ((Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Sort By"]));
                }
            }
            
            /// <summary>
            /// The save, clear and delete buttons use the same by-name lookup. This class attaches
            /// no behaviour to them.
            /// </summary>
            [OriginalNameAttribute("Save Button")]
            public Microsoft.Dexterity.Bridge.PushButton SaveButton{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Save Button"]));
                }
            }
            
            [OriginalNameAttribute("Clear Button")]
            public Microsoft.Dexterity.Bridge.PushButton ClearButton{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Clear Button"]));
                }
            }
            
            [OriginalNameAttribute("Delete Button")]
            public Microsoft.Dexterity.Bridge.PushButton DeleteButton{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Delete Button"]));
                }
            }
            
            /// <summary>
            /// Toolbar button fetched by its full dictionary name, including the " - Toolbar"
            /// suffix.
            /// </summary>
            [OriginalNameAttribute("Note Present Button - Toolbar")]
            public Microsoft.Dexterity.Bridge.PushButton NotePresentButtonToolbar{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Note Present Button - Toolbar"]));
                }
            }
            
            /// <summary>
            /// String field for the note name, typed FieldWithEvents&lt;string&gt;.
            /// </summary>
            [OriginalNameAttribute("Note Name")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> NoteName{
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Note Name"]));
                }
            }
            
            /// <summary>
            /// Short-typed field. Its value is exposed as short, not bool, even though the name
            /// mentions show and hide.
            /// </summary>
            [OriginalNameAttribute("Dummy Note Show Hide")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<short> DummyNoteShowHide{
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<short>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Dummy Note Show Hide"]));
                }
            }
            
            /// <summary>
            /// The dictionary key ends with a trailing space, in both the attribute and the lookup
            /// string. Trimming it would make Fields look up a different name.
            /// </summary>
            [OriginalNameAttribute("Note Absent Button - Toolbar ")]
            public Microsoft.Dexterity.Bridge.PushButton NoteAbsentButtonToolbar{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Note Absent Button - Toolbar "]));
                }
            }
            
            /// <summary>
            /// Short-typed field looked up like the others. It is separate from Dummy Note Show
            /// Hide even though the names are alike.
            /// </summary>
            [OriginalNameAttribute("Dummy Record Note Show Hide")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<short> DummyRecordNoteShowHide{
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<short>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Dummy Record Note Show Hide"]));
                }
            }
            
            /// <summary>
            /// Bool-typed window field. It shares a name with the Display_Existing_Record
            /// procedure, but this getter returns only the field, not the procedure wrapper.
            /// </summary>
            [OriginalNameAttribute("Display Existing Record")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<bool> DisplayExistingRecord{
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<bool>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Display Existing Record"]));
                }
            }
            
            /// <summary>
            /// Decimal-typed field. Its value reaches .NET code as decimal.
            /// </summary>
            [OriginalNameAttribute("Note Index")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<decimal> NoteIndex{
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<decimal>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Note Index"]));
                }
            }
            
            /// <summary>
            /// The "(L) " prefix is part of the field key and must stay in the lookup string. The
            /// .NET property name does not carry it.
            /// </summary>
            [OriginalNameAttribute("(L) Temp Control Number")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> LocalTempControlNumber{
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["(L) Temp Control Number"]));
                }
            }

            /// <summary>
            /// The key keeps both the "(L) " prefix and the underscore; the property name drops
            /// them.
            /// </summary>
            [OriginalNameAttribute("(L) Format_Indicator")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<short> LocalFormatIndicator{
                get {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<short>)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["(L) Format_Indicator"]));
                }
            }

            /// <summary>
            /// The bracketed index is part of the name passed to Fields. This property reaches
            /// element 1 only, and other elements would need their own lookups.
            /// </summary>
            [OriginalNameAttribute("Lookup Buttons[1]")]
            public Microsoft.Dexterity.Bridge.PushButton LookupButtons1{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["Lookup Buttons[1]"]));
                }
            }

            /// <summary>
            /// Push button fetched by the key WindowPrint, with no separate display name.
            /// </summary>
            [OriginalNameAttribute("WindowPrint")]
            public Microsoft.Dexterity.Bridge.PushButton WindowPrint{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["WindowPrint"]));
                }
            }
            
            /// <summary>
            /// Push button fetched by the key WindowHelp, using the same lookup pattern as
            /// WindowPrint.
            /// </summary>
            [OriginalNameAttribute("WindowHelp")]
            public Microsoft.Dexterity.Bridge.PushButton WindowHelp{
                get {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Windows["TWO_BankRec_Transaction_Types"].Fields["WindowHelp"]));
                }
            }

            #endregion Properties
        }
        
        
        /// <summary>
        /// Wraps the Display_Existing_Record form procedure, which takes the form's table and a
        /// bool it sets through its second argument. The private constructor and static _Instance
        /// give one shared wrapper, which FormProcedures.DisplayExistingRecord returns. Event
        /// handlers attached to it therefore stay attached regardless of which form object was used
        /// to reach it.
        /// </summary>
        public class DisplayExistingRecordProcedure : Microsoft.Dexterity.Bridge.ProcedureBase {
            
            
            /// <summary>
            /// Static and never cleared in this class, so form disposal does not reset it.
            /// </summary>
            private static DisplayExistingRecordProcedure instance;
            
            /// <summary>
            /// Created lazily by UserProperties. Nothing in this class reads it.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            /// <summary>
            /// Stays null until Documentation first replaces it with an empty string. Nothing here
            /// assigns any other value.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// Handlers added here are registered with AttachType.Before, and those on
            /// InvokeAfterOriginal with AttachType.After. Removal passes only the delegate, so the
            /// attach type is not part of what identifies the handler to remove.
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
            /// Registers after-handlers on the same wrapper. They receive an InvokeEventArgs built
            /// by FireInvokeEvent from the argument array of that run.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }

            #region Constructors, Destructors, and Finalizers
            /// <summary>
            /// Private constructor, so _Instance is the only way to get this wrapper.
            /// </summary>
            private DisplayExistingRecordProcedure() {
            }
            #endregion Constructors, Destructors, and Finalizers

			#region Properties
			/// <summary>
			/// Resolved by name on every read. Each Invoke therefore looks the procedure up again
			/// in root.Dictionary rather than holding a Script object.
			/// </summary>
			protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Procedures["Display_Existing_Record"];
                }
            }
            
            /// <summary>
            /// The leading underscore is not CLS-compliant, hence CLSCompliant(false). The new
            /// modifier hides the inherited member of the same name. The first read creates the
            /// wrapper and later reads return it.
            /// </summary>
            [System.CLSCompliant(false)]
            public new static DisplayExistingRecordProcedure _Instance {
                get {
                    if ((instance == null)) {
                        instance = new DisplayExistingRecordProcedure();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Allocates an empty dictionary on the first read and returns that same dictionary
            /// afterwards. Anything callers store stays for the life of the singleton.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> localUserProperties = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = localUserProperties;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Because the backing field is only ever set to an empty string, this property always
            /// returns an empty string.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
			#endregion Properties

			#region Public methods
			/// <summary>
			/// Casts the registered delegate to this class's InvokeEventHandler and calls it with
			/// this wrapper as sender. The argument array is wrapped in a new InvokeEventArgs for
			/// each handler call.
			/// </summary>
			protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler) {
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                eventHandler(this, new InvokeEventArgs(args));
            }
            
            /// <summary>
            /// Places the table in args[0] and the bool in args[1], then runs the script with the
            /// zero InvokeOptions value. Afterwards it copies args[1] back into OutExisting only
            /// when that field is not anchored; an anchored field is not written here.
            /// </summary>
            public void Invoke(TwoBankRecTransactionTypesTable TwoBankRecTransactionTypes, ref Microsoft.Dexterity.Bridge.Field<bool> OutExisting) {
                Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[2];
                args[0] = Microsoft.Dexterity.Bridge.Table.ToArgument(TwoBankRecTransactionTypes);
                args[1] = this.PrimitiveToArgument<System.Boolean>(OutExisting);
                this.WrappedScript.Invoke(args, ((Microsoft.Dexterity.Bridge.InvokeOptions)(0)));
                if (OutExisting.IsAnchored == false) {
                    OutExisting.Value = ((Boolean)(args[1].Value));
                }
            }
            
            /// <summary>
            /// Convenience overload for a plain bool. It wraps the result in a temporary
            /// Field&lt;bool&gt; starting at false, calls the ref overload, and converts the field
            /// back into OutExisting.
            /// </summary>
            public void Invoke(TwoBankRecTransactionTypesTable TwoBankRecTransactionTypes, out bool OutExisting) {
                TwoBankRecTransactionTypesTable localTwoBankRecTransactionTypes = TwoBankRecTransactionTypes;
                Microsoft.Dexterity.Bridge.Field<bool> localOutExisting = false;
                this.Invoke(localTwoBankRecTransactionTypes, ref localOutExisting);
                OutExisting = localOutExisting;
            }

            #endregion Public methods

			#region Nested types
			/// <summary>
			/// Handler view of one run. The constructor snapshots the table reference and the bool
			/// from the argument array at the moment the handler fires.
			/// </summary>
			public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs {
                
                
                private TwoBankRecTransactionTypesTable _TwoBankRecTransactionTypes;

                private bool _OutExisting;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args) {
                    // Builds a TwoBankRecTransactionTypesTable from the TableReferenceValue in
                    // args[0] by cloning through the table's static _Instance. Handlers thus get a
                    // typed table object for the script's table argument.
                    _TwoBankRecTransactionTypes = ((TwoBankRecTransactionTypesTable)(TwoBankRecTransactionTypesTable._Instance.Clone(((Microsoft.Dexterity.Bridge.TableReferenceValue)(args[0].Value)))));
                    // Convert.ChangeType turns whatever object args[1] holds into bool before the
                    // cast.
                    _OutExisting = ((Boolean)(System.Convert.ChangeType(args[1].Value, typeof(bool))));
                }
                
                /// <summary>
                /// Getter only. Handlers work with the table object itself and cannot swap it for
                /// another through these args.
                /// </summary>
                public virtual TwoBankRecTransactionTypesTable inoutParam1 {
                    get {
                        return _TwoBankRecTransactionTypes;
                    }
                }
                
                /// <summary>
                /// The setter writes both the cached value and _arguments[1].Value, so a handler's
                /// new value reaches the argument list handed to the base class, not just this
                /// object.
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
			#endregion Nested types

            /// <summary>
            /// Signature shared by both events on this wrapper. The sender is the wrapper
            /// singleton.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the Handle_Changes form procedure. Its signature and flow match the
        /// Display_Existing_Record wrapper: the table goes in args[0], and a bool out flag named
        /// OutHandled goes in args[1].
        /// </summary>
        public class HandleChangesProcedure : Microsoft.Dexterity.Bridge.ProcedureBase {
            
            
            /// <summary>
            /// One wrapper per process, created by _Instance. Form Dispose does not reset it.
            /// </summary>
            private static HandleChangesProcedure instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            /// <summary>
            /// Before-handlers for Handle_Changes. Handlers registered on other wrappers are
            /// separate from these.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }

            #region Constructors, Destructors, and Finalizers
            private HandleChangesProcedure() {
            }
            #endregion Constructors, Destructors, and Finalizers

			#region Properties
			/// <summary>
			/// Looks up Handle_Changes by name on the form each time the script is needed.
			/// </summary>
			protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Procedures["Handle_Changes"];
                }
            }
            
            /// <summary>
            /// Lazily created shared wrapper, returned by FormProcedures.HandleChanges.
            /// </summary>
            [System.CLSCompliant(false)]
            public new static HandleChangesProcedure _Instance {
                get {
                    if ((instance == null)) {
                        instance = new HandleChangesProcedure();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Empty dictionary on first read; the same instance after that.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> localUserProperties = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = localUserProperties;
                    }
                    return userProperties;
                }
            }
            
            /// <summary>
            /// Always yields an empty string, because nothing stores any other value.
            /// </summary>
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
			#endregion Properties

			#region Public methods
			/// <summary>
			/// Passes this wrapper and a fresh InvokeEventArgs over the run's arguments to the
			/// registered handler.
			/// </summary>
			protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler) {
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                eventHandler(this, new InvokeEventArgs(args));
            }
            
            /// <summary>
            /// The table goes in args[0] and OutHandled in args[1]. After the script runs, args[1]
            /// is copied back only if OutHandled is unanchored.
            /// </summary>
            public void Invoke(TwoBankRecTransactionTypesTable TwoBankRecTransactionTypes, ref Microsoft.Dexterity.Bridge.Field<bool> OutHandled) {
                Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[2];
                args[0] = Microsoft.Dexterity.Bridge.Table.ToArgument(TwoBankRecTransactionTypes);
                args[1] = this.PrimitiveToArgument<System.Boolean>(OutHandled);
                this.WrappedScript.Invoke(args, ((Microsoft.Dexterity.Bridge.InvokeOptions)(0)));
                if (OutHandled.IsAnchored == false) {
                    OutHandled.Value = ((Boolean)(args[1].Value));
                }
            }
            
            /// <summary>
            /// The temporary field starts at false. The caller's out bool receives whatever the ref
            /// overload leaves in it.
            /// </summary>
            public void Invoke(TwoBankRecTransactionTypesTable TwoBankRecTransactionTypes, out bool OutHandled) {
                TwoBankRecTransactionTypesTable localTwoBankRecTransactionTypes = TwoBankRecTransactionTypes;
                Microsoft.Dexterity.Bridge.Field<bool> localOutHandled = false;
                this.Invoke(localTwoBankRecTransactionTypes, ref localOutHandled);
                OutHandled = localOutHandled;
            }

            #endregion Public methods

			#region Nested types
			public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs {
                
                
                private TwoBankRecTransactionTypesTable _TwoBankRecTransactionTypes;

                private bool _OutHandled;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args) {
                    // Builds the handler's table object from the reference in args[0], the same
                    // way the Display_Existing_Record args do.
                    _TwoBankRecTransactionTypes = ((TwoBankRecTransactionTypesTable)(TwoBankRecTransactionTypesTable._Instance.Clone(((Microsoft.Dexterity.Bridge.TableReferenceValue)(args[0].Value)))));
                    _OutHandled = ((Boolean)(System.Convert.ChangeType(args[1].Value, typeof(bool))));
                }
                
                public virtual TwoBankRecTransactionTypesTable inoutParam1 {
                    get {
                        return _TwoBankRecTransactionTypes;
                    }
                }
                
                /// <summary>
                /// Setting the value updates both the cached bool and the second argument, so a
                /// handler can change the flag the run reports.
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
			#endregion Nested types

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the OPEN form procedure, which takes one read-only string named NReportName and
        /// returns nothing. Unlike the other procedure wrappers, it has no out value to copy back.
        /// </summary>
        public class OpenProcedure : Microsoft.Dexterity.Bridge.ProcedureBase {
            
            
            /// <summary>
            /// Shared wrapper returned by FormProcedures.Open. It is created on the first _Instance
            /// read.
            /// </summary>
            private static OpenProcedure instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }

            #region Constructors, Destructors, and Finalizers
            private OpenProcedure() {
            }
            #endregion Constructors, Destructors, and Finalizers

			#region Properties
			/// <summary>
			/// Resolves the procedure registered under the key OPEN on this form.
			/// </summary>
			protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Procedures["OPEN"];
                }
            }
            
            [System.CLSCompliant(false)]
            public new static OpenProcedure _Instance {
                get {
                    if ((instance == null)) {
                        instance = new OpenProcedure();
                    }
                    return instance;
                }
            }
            
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> localUserProperties = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = localUserProperties;
                    }
                    return userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
			#endregion Properties

			#region Public methods
			protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler) {
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                eventHandler(this, new InvokeEventArgs(args));
            }
            
            /// <summary>
            /// Builds a one-element array holding NReportName and runs the script. The parameter is
            /// FieldReadOnly and nothing is read back, so no value flows back to the caller.
            /// </summary>
            public void Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReportName) {
                Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[1];
                args[0] = this.PrimitiveToArgument<System.String>(NReportName);
                this.WrappedScript.Invoke(args, ((Microsoft.Dexterity.Bridge.InvokeOptions)(0)));
            }

            #endregion Public methods

			#region Nested types
			public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs {
                
                
                private string _NReportName;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args) {
                    // Convert.ChangeType to string returns null when the argument holds null, so
                    // inParam1 can be null.
                    _NReportName = ((String)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                }
                
                /// <summary>
                /// Getter only. Handlers can read the report name but cannot replace it through
                /// these args.
                /// </summary>
                public virtual string inParam1 {
                    get {
                        return _NReportName;
                    }
                }
            }
			#endregion Nested types

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }

        /// <summary>
        /// Wraps the Save_Record form procedure. It takes the form's table and reports through a
        /// bool out parameter named OutSaved, using the same two-argument layout as the other table
        /// procedures.
        /// </summary>
        public class SaveRecordProcedure : Microsoft.Dexterity.Bridge.ProcedureBase {
            
            
            private static SaveRecordProcedure instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }

            #region Constructors, Destructors, and Finalizers
            private SaveRecordProcedure() {
            }
            #endregion Constructors, Destructors, and Finalizers

			#region Properties
			protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    // Looks up Save_Record by name on each use.
                    return root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Procedures["Save_Record"];
                }
            }
            
            /// <summary>
            /// Single shared wrapper, lazily created. FormProcedures.SaveRecord returns it.
            /// </summary>
            [System.CLSCompliant(false)]
            public new static SaveRecordProcedure _Instance {
                get {
                    if ((instance == null)) {
                        instance = new SaveRecordProcedure();
                    }
                    return instance;
                }
            }
            
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> localUserProperties = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = localUserProperties;
                    }
                    return userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
			#endregion Properties

			#region Public methods
			protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler) {
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                eventHandler(this, new InvokeEventArgs(args));
            }
            
            /// <summary>
            /// The table goes in args[0] and OutSaved in args[1], and the script runs with the zero
            /// InvokeOptions value. The saved flag is copied back from args[1] unless OutSaved is
            /// anchored.
            /// </summary>
            public void Invoke(TwoBankRecTransactionTypesTable TwoBankRecTransactionTypes, ref Microsoft.Dexterity.Bridge.Field<bool> OutSaved) {
                Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[2];
                args[0] = Microsoft.Dexterity.Bridge.Table.ToArgument(TwoBankRecTransactionTypes);
                args[1] = this.PrimitiveToArgument<System.Boolean>(OutSaved);
                this.WrappedScript.Invoke(args, ((Microsoft.Dexterity.Bridge.InvokeOptions)(0)));
                if (OutSaved.IsAnchored == false) {
                    OutSaved.Value = ((Boolean)(args[1].Value));
                }
            }
            
            /// <summary>
            /// Lets callers use a plain out bool. The temporary Field&lt;bool&gt; starts at false
            /// before the ref overload runs.
            /// </summary>
            public void Invoke(TwoBankRecTransactionTypesTable TwoBankRecTransactionTypes, out bool OutSaved) {
                TwoBankRecTransactionTypesTable localTwoBankRecTransactionTypes = TwoBankRecTransactionTypes;
                Microsoft.Dexterity.Bridge.Field<bool> localOutSaved = false;
                this.Invoke(localTwoBankRecTransactionTypes, ref localOutSaved);
                OutSaved = localOutSaved;
            }

            #endregion Public methods

			#region Nested types
			public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs {
                
                
                private TwoBankRecTransactionTypesTable _TwoBankRecTransactionTypes;

                private bool _OutSaved;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args) {
                    // Gives save handlers a typed table object built from the reference in the
                    // first argument.
                    _TwoBankRecTransactionTypes = ((TwoBankRecTransactionTypesTable)(TwoBankRecTransactionTypesTable._Instance.Clone(((Microsoft.Dexterity.Bridge.TableReferenceValue)(args[0].Value)))));
                    _OutSaved = ((Boolean)(System.Convert.ChangeType(args[1].Value, typeof(bool))));
                }
                
                public virtual TwoBankRecTransactionTypesTable inoutParam1 {
                    get {
                        return _TwoBankRecTransactionTypes;
                    }
                }
                
                /// <summary>
                /// A handler that sets this also rewrites the second argument, so it can change the
                /// saved flag reported for the run.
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
			#endregion Nested types

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
		#region Nested types
		/// <summary>
		/// Every property returns the static singleton of its wrapper. Every FormProcedures object,
		/// whichever form object owns it, therefore hands out the same four wrappers with the same
		/// attached handlers, and disposing the form leaves them in place.
		/// </summary>
		public class FormProcedures {
            
            
            protected internal FormProcedures() {
            }
            
            [OriginalNameAttribute("Display_Existing_Record")]
            public DisplayExistingRecordProcedure DisplayExistingRecord {
                get {
                    return DisplayExistingRecordProcedure._Instance;
                }
            }
            
            [OriginalNameAttribute("Handle_Changes")]
            public HandleChangesProcedure HandleChanges {
                get {
                    return HandleChangesProcedure._Instance;
                }
            }
            
            [OriginalNameAttribute("OPEN")]
            public OpenProcedure Open {
                get {
                    return OpenProcedure._Instance;
                }
            }
            
            [OriginalNameAttribute("Save_Record")]
            public SaveRecordProcedure SaveRecord {
                get {
                    return SaveRecordProcedure._Instance;
                }
            }
        }
        
        /// <summary>
        /// Wraps the fn_exists form function, which takes one string and returns a short. Unlike
        /// the procedure wrappers, it derives from FunctionBase, whose event hook receives the
        /// return value as its own Argument.
        /// </summary>
        public class FnExistsFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            
            private static FnExistsFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }

            #region Constructors, Destructors, and Finalizers
            private FnExistsFunction() {
            }
            #endregion Constructors, Destructors, and Finalizers

			#region Properties
			/// <summary>
			/// Looks up fn_exists in the form's Functions collection, not in Procedures.
			/// </summary>
			protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Functions["fn_exists"];
                }
            }
            
            [System.CLSCompliant(false)]
            public new static FnExistsFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnExistsFunction();
                    }
                    return instance;
                }
            }
            
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> localUserProperties = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = localUserProperties;
                    }
                    return userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
			#endregion Properties

			#region Public methods
			/// <summary>
			/// Passes args and returnValue to the handler separately. The result is therefore
			/// changed through returnValue, not through the argument array.
			/// </summary>
			protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// Reserves args[0] for the short result, seeded with 0, and puts NTrxTypeStr in
            /// args[1]. After the run, args[0] is copied into local unless local is anchored, and
            /// local is converted to short on return. For example, a script that leaves args[0] at
            /// 0 makes Invoke return 0.
            /// </summary>
            public short Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NTrxTypeStr) {
                Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[2];
                Microsoft.Dexterity.Bridge.Field<System.Int16> local = ((short)(0));
                args[0] = this.PrimitiveToArgument<System.Int16>(local);
                args[1] = this.PrimitiveToArgument<System.String>(NTrxTypeStr);
                this.WrappedScript.Invoke(args, ((Microsoft.Dexterity.Bridge.InvokeOptions)(0)));
                if (local.IsAnchored == false) {
                    local.Value = ((System.Int16)(args[0].Value));
                }
                return local;
            }

            #endregion Public methods

			#region Nested types
			public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                
                private System.Int16 _OErr;
                
                private string _NTrxTypeStr;
                
                /// <summary>
                /// Reads the result from returnValue and the string parameter from the first
                /// element of the array given to the event. Convert.ChangeType turns both into the
                /// expected types.
                /// </summary>
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    _OErr = ((System.Int16)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    _NTrxTypeStr = ((String)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                }
                
                public virtual short result {
                    get {
                        return _OErr;
                    }
                    // Writes the cached result and _returnValue.Value together, so a handler's
                    // replacement result reaches the return Argument.
                    set {
                        _OErr = value;
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Getter only. Handlers see the transaction type string but cannot change it here.
                /// </summary>
                public virtual string inParam1 {
                    get {
                        return _NTrxTypeStr;
                    }
                }
            }
			#endregion Nested types

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the fn_get_description form function, which takes one string and returns a string.
        /// The layout matches fn_exists, with a string result instead of a short.
        /// </summary>
        public class FnGetDescriptionFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            
            private static FnGetDescriptionFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }

            #region Constructors, Destructors, and Finalizers
            private FnGetDescriptionFunction() {
            }
            #endregion Constructors, Destructors, and Finalizers

			#region Properties
			protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    // Resolves fn_get_description from the form's Functions collection by name on
                    // each use.
                    return root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Functions["fn_get_description"];
                }
            }
            
            [System.CLSCompliant(false)]
            public new static FnGetDescriptionFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new FnGetDescriptionFunction();
                    }
                    return instance;
                }
            }
            
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> localUserProperties = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = localUserProperties;
                    }
                    return userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
			#endregion Properties

			#region Public methods
			protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// The result slot in args[0] is seeded with a null string, and NTrxTypeStr goes in
            /// args[1]. An unanchored local takes args[0] after the run and is converted to string
            /// on return.
            /// </summary>
            public string Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NTrxTypeStr) {
                Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[2];
                Microsoft.Dexterity.Bridge.Field<System.String> local = ((string)(null));
                args[0] = this.PrimitiveToArgument<System.String>(local);
                args[1] = this.PrimitiveToArgument<System.String>(NTrxTypeStr);
                this.WrappedScript.Invoke(args, ((Microsoft.Dexterity.Bridge.InvokeOptions)(0)));
                if (local.IsAnchored == false) {
                    local.Value = ((System.String)(args[0].Value));
                }
                return local;
            }

            #endregion Public methods

			#region Nested types
			public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                
                private string _ODescription;
                
                private string _NTrxTypeStr;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    // Both values go through Convert.ChangeType to string. A null result or
                    // parameter stays null rather than becoming an empty string.
                    _ODescription = ((String)(System.Convert.ChangeType(returnValue.Value, typeof(string))));
                    _NTrxTypeStr = ((String)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                }
                
                public virtual string result {
                    get {
                        return _ODescription;
                    }
                    // Setting result rewrites the return Argument, so a handler can supply a
                    // different description.
                    set {
                        _ODescription = value;
                        _returnValue.Value = value;
                    }
                }
                
                public virtual string inParam1 {
                    get {
                        return _NTrxTypeStr;
                    }
                }
            }
			#endregion Nested types

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Wraps the form function init. It takes no parameters and returns a short, so its
        /// argument array holds only the result slot.
        /// </summary>
        public class InitFunction : Microsoft.Dexterity.Bridge.FunctionBase {
            
            
            private static InitFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }

            #region Constructors, Destructors, and Finalizers
            private InitFunction() {
            }
            #endregion Constructors, Destructors, and Finalizers

			#region Properties
			protected override Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    // Looks up the function under the key init in the form's Functions collection.
                    return root.Dictionary.Forms["TWO_BankRec_Transaction_Types"].Functions["init"];
                }
            }
            
            [System.CLSCompliant(false)]
            public new static InitFunction _Instance {
                get {
                    if ((instance == null)) {
                        instance = new InitFunction();
                    }
                    return instance;
                }
            }
            
            public System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((userProperties == null)) {
                        System.Collections.Generic.Dictionary<string, string> localUserProperties = new System.Collections.Generic.Dictionary<string, string>();
                        userProperties = localUserProperties;
                    }
                    return userProperties;
                }
            }
            
            public string Documentation {
                get {
                    if ((documentation == null)) {
                        documentation = "";
                    }
                    return documentation;
                }
            }
			#endregion Properties

			#region Public methods
			protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }
            
            /// <summary>
            /// A one-element array whose only slot holds the short result, seeded with 0. The value
            /// is copied back from args[0] unless local is anchored, then converted to short on
            /// return.
            /// </summary>
            public short Invoke() {
                Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[1];
                Microsoft.Dexterity.Bridge.Field<System.Int16> local = ((short)(0));
                args[0] = this.PrimitiveToArgument<System.Int16>(local);
                this.WrappedScript.Invoke(args, ((Microsoft.Dexterity.Bridge.InvokeOptions)(0)));
                if (local.IsAnchored == false) {
                    local.Value = ((System.Int16)(args[0].Value));
                }
                return local;
            }

            #endregion Public methods

			#region Nested types
			public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs {
                
                
                private System.Int16 _OErr;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue) {
                    // Only the result is captured, since init has no parameters to expose.
                    _OErr = ((System.Int16)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                }
                
                public virtual short result {
                    get {
                        return _OErr;
                    }
                    // Writes through to the return Argument, so a handler can change the value
                    // init returns.
                    set {
                        _OErr = value;
                        _returnValue.Value = value;
                    }
                }
            }
			#endregion Nested types

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Each property returns the static singleton of its function wrapper. All form objects
        /// share these three wrappers and their event handlers.
        /// </summary>
        public class FormFunctions {
            
            
            protected internal FormFunctions() {
            }
            
            [OriginalNameAttribute("fn_exists")]
            public FnExistsFunction FnExists {
                get {
                    return FnExistsFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("fn_get_description")]
            public FnGetDescriptionFunction FnGetDescription {
                get {
                    return FnGetDescriptionFunction._Instance;
                }
            }
            
            [OriginalNameAttribute("init")]
            public InitFunction Init {
                get {
                    return InitFunction._Instance;
                }
            }
        }

        /// <summary>
        /// Holds the form's table wrapper. One FormTables exists per form object, so each form
        /// object gets its own table wrapper.
        /// </summary>
        public class FormTables {
            
            
            /// <summary>
            /// Stays null until TwoBankRecTransactionTypes is first read.
            /// </summary>
            private TwoBankRecTransactionTypesTable _TwoBankRecTransactionTypes;
            
            protected internal FormTables() {
            }
            
            [OriginalNameAttribute("TWO_BankRec_Transaction_Types")]
            public TwoBankRecTransactionTypesTable TwoBankRecTransactionTypes {
                // Builds the table wrapper from the table name on the first read and returns the
                // same object on later reads by this FormTables.
                get {
                    if ((_TwoBankRecTransactionTypes == null)) {
                        _TwoBankRecTransactionTypes = new TwoBankRecTransactionTypesTable("TWO_BankRec_Transaction_Types");
                    }
                    return _TwoBankRecTransactionTypes;
                }
            }
        }
        
        /// <summary>
        /// Declares no command properties; Commands returns this empty helper.
        /// </summary>
        public class FormCommands {
	        protected internal FormCommands() {
	        }
        }	    
        
		#endregion Nested types
    }
}

/*
 * Wraps the TWO_Registration form of a Dexterity dictionary so .NET code can reach the form's
 * window fields, its OpenForm procedure, its fn_prolong_preview_period function and the tables it
 * uses, each found by name through root.Dictionary.Forms. Callers start at
 * TwoRegistrationForm.Instance, which builds one shared proxy on first use, then go through
 * TwoRegistration for window fields or through Procedures, Functions, Tables and Commands for
 * scripts and tables. The script wrappers keep their own static single instances, so they outlive
 * a Dispose of the form, while the window proxy and the table wrappers belong to one form
 * instance. Invoke runs the wrapped script, and handlers added to InvokeBeforeOriginal or
 * InvokeAfterOriginal are registered with AttachType.Before or AttachType.After and receive typed
 * arguments built by FireInvokeEvent.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    /// <summary>
    /// Form proxy over the dictionary's TWO_Registration form. Its constructor is protected, so
    /// outside code reaches it through Instance. Dispose removes that form entry from
    /// root.Dictionary.Forms and clears the shared instance.
    /// </summary>
    [OriginalNameAttribute("TWO_Registration")]
    public class TwoRegistrationForm : Microsoft.Dexterity.Bridge.FormProxy, IDisposable
    {
        /// <summary>
        /// Shared proxy returned by Instance. It stays null until the first access, and Dispose
        /// sets it back to null so that the next access builds a fresh proxy.
        /// </summary>
        static private TwoRegistrationForm instance;
        /// <summary>
        /// Guards the removal in Dispose, so only the first successful call removes the form entry.
        /// </summary>
        private bool disposed = false;
        /// <summary>
        /// Window proxy cached per form instance. A form rebuilt after Dispose starts with this
        /// field null and builds its own window proxy.
        /// </summary>
        TwoRegistrationWindow _TwoRegistration;
        
        /// <summary>
        /// Public entry point; it always passes true, so the removal branch runs unless the object
        /// is already disposed.
        /// </summary>
        public void Dispose()
        {
            this.Dispose(true);
        }
        
        /// <summary>
        /// With managedResources false nothing happens at all. A second call with true also does
        /// nothing, because Disposed_ is already set.
        /// </summary>
        protected virtual void Dispose(bool managedResources)
        {
            if ((managedResources == false))
            {
                return;
            }
            if ((Disposed_ == false))
            {
                // The form object is fetched by name and then handed to Remove. If this throws,
                // Disposed_ and instance stay unchanged, so a later Dispose tries the removal
                // again.
                root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_Registration"]);
                Disposed_ = true;
                // Clearing the static field lets Instance create a new proxy instead of returning
                // the disposed one.
                instance = null;
            }
        }
        
        /// <summary>
        /// Returns the holder made by the field initializer below; it is never null for a
        /// constructed form.
        /// </summary>
        public TwoRegistrationForm.FormProcedures Procedures
        {
            get
            {
                return procedures;
            }
        }
        
        public TwoRegistrationForm.FormFunctions Functions
        {
            get
            {
                return functions;
            }
        }
        
        public TwoRegistrationForm.FormTables Tables
        {
            get
            {
                return tables;
            }
        }
        
        public TwoRegistrationForm.FormCommands Commands
        {
            get
            {
                return commands;
            }
        }
        
        /// <summary>
        /// Each form instance gets its own holder objects. These initializers run before the base
        /// constructor, so the holders exist even while the base constructor is still running.
        /// </summary>
        private TwoRegistrationForm.FormProcedures procedures = new TwoRegistrationForm.FormProcedures();
        
        private TwoRegistrationForm.FormFunctions functions = new TwoRegistrationForm.FormFunctions();
        
        private TwoRegistrationForm.FormTables tables = new TwoRegistrationForm.FormTables();
        
        private TwoRegistrationForm.FormCommands commands = new TwoRegistrationForm.FormCommands();
        
        /// <summary>
        /// The form is looked up by name at construction time, so TWO_Registration must be present
        /// in root.Dictionary.Forms when Instance is first read.
        /// </summary>
        protected TwoRegistrationForm() : 
                base(root.Dictionary.Forms["TWO_Registration"])
        {
        }
        
        /// <summary>
        /// Creates the proxy lazily on the first read and returns the same object afterwards, until
        /// Dispose clears it.
        /// </summary>
        internal static TwoRegistrationForm Instance
        {
            get
            {
                if ((TwoRegistrationForm.instance == null))
                {
                    TwoRegistrationForm.instance = new TwoRegistrationForm();
                }
                return TwoRegistrationForm.instance;
            }
        }
        
        /// <summary>
        /// Private wrapper around the disposed field, read and written only by Dispose.
        /// </summary>
        private bool Disposed_
        {
            get
            {
                return this.disposed;
            }
            set
            {
                this.disposed = value;
            }
        }
        
        /// <summary>
        /// Builds the window proxy on the first read and caches it in _TwoRegistration for the life
        /// of this form instance.
        /// </summary>
        [OriginalNameAttribute("TWO_Registration")]
        public TwoRegistrationForm.TwoRegistrationWindow TwoRegistration
        {
            get
            {
                if ((this._TwoRegistration == null))
                {
                    this._TwoRegistration = new TwoRegistrationForm.TwoRegistrationWindow();
                }
                return this._TwoRegistration;
            }
        }
        
        /// <summary>
        /// Window proxy for the TWO_Registration window on the form of the same name. Each field
        /// property below repeats the form and window lookup on every read, so no field object is
        /// cached here.
        /// </summary>
        [OriginalNameAttribute("TWO_Registration")]
        public class TwoRegistrationWindow : Microsoft.Dexterity.Bridge.WindowProxy
        {
            /// <summary>
            /// Only the form (or code within this assembly) creates the window; the window is
            /// resolved by name from the form's Windows collection.
            /// </summary>
            protected internal TwoRegistrationWindow() : 
                    base(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"])
            {
            }
            
            /// <summary>
            /// The looked-up field is cast to FieldWithEvents&lt;string&gt;; if the dictionary
            /// field has a different type, the cast throws InvalidCastException.
            /// </summary>
            [OriginalNameAttribute("Site Name")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> SiteName
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["Site Name"]));
                }
            }
            
            /// <summary>
            /// Registration_Keys[1] through [4] are four separate elements of one array field, each
            /// exposed as its own string property.
            /// </summary>
            [OriginalNameAttribute("Registration_Keys[1]")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> RegistrationKeys1
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["Registration_Keys[1]"]));
                }
            }
            
            [OriginalNameAttribute("Registration_Keys[2]")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> RegistrationKeys2
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["Registration_Keys[2]"]));
                }
            }
            
            [OriginalNameAttribute("Registration_Keys[3]")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> RegistrationKeys3
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["Registration_Keys[3]"]));
                }
            }
            
            [OriginalNameAttribute("Registration_Keys[4]")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> RegistrationKeys4
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["Registration_Keys[4]"]));
                }
            }
            
            /// <summary>
            /// Buttons are cast to PushButton rather than FieldWithEvents, so they expose the
            /// PushButton members instead of a typed value.
            /// </summary>
            [OriginalNameAttribute("OK Button K")]
            public Microsoft.Dexterity.Bridge.PushButton OkButtonK
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["OK Button K"]));
                }
            }
            
            /// <summary>
            /// The three version fields are read as FieldWithEvents&lt;short&gt;, so their values
            /// are 16-bit integers.
            /// </summary>
            [OriginalNameAttribute("versionBuild")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<short> VersionBuild
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["versionBuild"]));
                }
            }
            
            [OriginalNameAttribute("versionMajor")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<short> VersionMajor
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["versionMajor"]));
                }
            }
            
            [OriginalNameAttribute("versionMinor")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<short> VersionMinor
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["versionMinor"]));
                }
            }
            
            [OriginalNameAttribute("Product Name")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> ProductName
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["Product Name"]));
                }
            }
            
            [OriginalNameAttribute("Zoom Buttons[1]")]
            public Microsoft.Dexterity.Bridge.PushButton ZoomButtons1
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["Zoom Buttons[1]"]));
                }
            }
            
            [OriginalNameAttribute("PB_Add")]
            public Microsoft.Dexterity.Bridge.PushButton PbAdd
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["PB_Add"]));
                }
            }
            
            [OriginalNameAttribute("WindowHelp")]
            public Microsoft.Dexterity.Bridge.PushButton WindowHelp
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["WindowHelp"]));
                }
            }
            
            [OriginalNameAttribute("Text Field")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> TextField
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Registration"].Windows["TWO_Registration"].Fields["Text Field"]));
                }
            }
        }
        
        /// <summary>
        /// Wrapper for the form's OpenForm procedure, which takes no parameters. The private
        /// constructor forces every caller through _Instance, so one object is shared by all form
        /// instances.
        /// </summary>
        public class OpenFormProcedure : Microsoft.Dexterity.Bridge.ProcedureBase
        {
            /// <summary>
            /// Static, so it survives Dispose of the form and is reused by any later form proxy.
            /// </summary>
            static private TwoRegistrationForm.OpenFormProcedure instance;
            
            /// <summary>
            /// Created on the first read of UserProperties; it starts empty and is shared through
            /// the single instance.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private OpenFormProcedure()
            {
            }
            
            /// <summary>
            /// Resolves the script by name on every access rather than caching it.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    return root.Dictionary.Forms["TWO_Registration"].Procedures["OpenForm"];
                }
            }
            
            /// <summary>
            /// Lazily creates the single wrapper; FormProcedures.OpenForm returns this same object.
            /// </summary>
            [CLSCompliant(false)]
            public static TwoRegistrationForm.OpenFormProcedure _Instance
            {
                get
                {
                    if ((TwoRegistrationForm.OpenFormProcedure.instance == null))
                    {
                        TwoRegistrationForm.OpenFormProcedure.instance = new TwoRegistrationForm.OpenFormProcedure();
                    }
                    return TwoRegistrationForm.OpenFormProcedure.instance;
                }
            }
            
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> current = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = current;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Never returns null: a missing value is replaced by an empty string on first read and
            /// kept.
            /// </summary>
            public string Documentation
            {
                get
                {
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Called with the delegate that a caller registered; it is cast to this class's
            /// InvokeEventHandler, so a handler of another delegate type throws
            /// InvalidCastException here.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
            {
                OpenFormProcedure.InvokeEventHandler typedHandler = ((OpenFormProcedure.InvokeEventHandler)(handler));
                typedHandler(this, new OpenFormProcedure.InvokeEventArgs(args));
            }
            
            /// <summary>
            /// Passes an empty argument array because the procedure has no parameters, and runs the
            /// script with InvokeOptions.None.
            /// </summary>
            public void Invoke()
            {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[0];
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
            }
            
            /// <summary>
            /// Handlers added here are registered with AttachType.Before, those on
            /// InvokeAfterOriginal with AttachType.After. Both remove accessors call the same
            /// RemoveEventHandler with only the delegate.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    RemoveEventHandler(value);
                }
            }
            
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    RemoveEventHandler(value);
                }
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            /// <summary>
            /// Adds nothing to ProcedureEventArgs; it exists so the handler signature names a type
            /// specific to this procedure.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs
            {
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args)
                {
                }
            }
        }
        
        /// <summary>
        /// Holder reached through Procedures; its property returns the static wrapper, not an
        /// object owned by the form.
        /// </summary>
        public class FormProcedures
        {
            protected internal FormProcedures()
            {
            }
            
            [OriginalNameAttribute("OpenForm")]
            public TwoRegistrationForm.OpenFormProcedure OpenForm
            {
                get
                {
                    return TwoRegistrationForm.OpenFormProcedure._Instance;
                }
            }
        }
        
        /// <summary>
        /// Wrapper for fn_prolong_preview_period, which takes two string fields and returns a
        /// DateTime. Like the procedure wrapper, it is a single static instance reached through
        /// _Instance.
        /// </summary>
        public class FnProlongPreviewPeriodFunction : Microsoft.Dexterity.Bridge.FunctionBase
        {
            static private TwoRegistrationForm.FnProlongPreviewPeriodFunction instance;
            
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            private FnProlongPreviewPeriodFunction()
            {
            }
            
            /// <summary>
            /// Resolved by name from the form's Functions collection on every access.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    return root.Dictionary.Forms["TWO_Registration"].Functions["fn_prolong_preview_period"];
                }
            }
            
            [CLSCompliant(false)]
            public static TwoRegistrationForm.FnProlongPreviewPeriodFunction _Instance
            {
                get
                {
                    if ((TwoRegistrationForm.FnProlongPreviewPeriodFunction.instance == null))
                    {
                        TwoRegistrationForm.FnProlongPreviewPeriodFunction.instance = new TwoRegistrationForm.FnProlongPreviewPeriodFunction();
                    }
                    return TwoRegistrationForm.FnProlongPreviewPeriodFunction.instance;
                }
            }
            
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> current = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = current;
                    }
                    return this.userProperties;
                }
            }
            
            public string Documentation
            {
                get
                {
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Passes both the parameters and the return argument into InvokeEventArgs, which
            /// copies the values into typed fields.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                FnProlongPreviewPeriodFunction.InvokeEventHandler typedHandler = ((FnProlongPreviewPeriodFunction.InvokeEventHandler)(handler));
                typedHandler(this, new FnProlongPreviewPeriodFunction.InvokeEventArgs(args, returnValue));
            }
            
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    RemoveEventHandler(value);
                }
            }
            
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Arguments are laid out with the return value in slot 0 and the two inputs in slots 1
            /// and 2. The DateTime result comes back through returnValue after the script has run.
            /// </summary>
            public System.DateTime Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NPassword, Microsoft.Dexterity.Bridge.FieldReadOnly<string> NOverridePassword)
            {
                Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[3];
                // A Field<DateTime> holding default(DateTime) is made from a plain DateTime
                // through the Bridge's conversion, so slot 0 starts with that value until the
                // script writes a result.
                Microsoft.Dexterity.Bridge.Field<System.DateTime> returnValue = ((Microsoft.Dexterity.Bridge.Field<System.DateTime>)(default(System.DateTime)));
                arguments[0] = this.PrimitiveToArgument(returnValue);
                arguments[1] = this.PrimitiveToArgument(NPassword);
                arguments[2] = this.PrimitiveToArgument(NOverridePassword);
                this.WrappedScript.Invoke(arguments, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                // If the field reports that it is not anchored, the result is copied back from
                // slot 0; otherwise the field itself is returned unchanged.
                if ((returnValue.IsAnchored == false))
                {
                    returnValue.Value = ((System.DateTime)(arguments[0].Value));
                }
                // Returning the field where a DateTime is expected converts it back to its value
                // through the Bridge's conversion.
                return returnValue;
            }
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            
            /// <summary>
            /// Copies the raw arguments into typed fields once, in the constructor. Later reads of
            /// the properties therefore show the values as they were when the event fired.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Here the return value comes from returnValue, and the two strings come from
                    // args[0] and args[1]. Convert.ChangeType throws InvalidCastException if the
                    // return value is null, because DateTime is a value type, while a null string
                    // argument simply becomes null.
                    this._OEndDate = ((System.DateTime)(System.Convert.ChangeType(returnValue.Value, typeof(System.DateTime))));
                    this._NPassword = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    this._NOverridePassword = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                }
                
                private System.DateTime _OEndDate;
                
                private string _NPassword;
                
                private string _NOverridePassword;
                
                #region Get/Set Methods
                /// <summary>
                /// A before- or after-handler can set result. The setter updates the cached copy
                /// and also writes the value into _returnValue, the return argument held by the
                /// base class.
                /// </summary>
                public virtual System.DateTime result
                {
                    get
                    {
                        return this._OEndDate;
                    }
                    set
                    {
                        this._OEndDate = value;
                        this._returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// inParam1 and inParam2 are read-only; they return the first and second string
                /// arguments copied in the constructor.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        return this._NPassword;
                    }
                }
                
                public virtual string inParam2
                {
                    get
                    {
                        return this._NOverridePassword;
                    }
                }
                #endregion
            }
        }
        
        /// <summary>
        /// Holder reached through Functions; its property returns the static function wrapper.
        /// </summary>
        public class FormFunctions
        {
            protected internal FormFunctions()
            {
            }
            
            [OriginalNameAttribute("fn_prolong_preview_period")]
            public TwoRegistrationForm.FnProlongPreviewPeriodFunction FnProlongPreviewPeriod
            {
                get
                {
                    return TwoRegistrationForm.FnProlongPreviewPeriodFunction._Instance;
                }
            }
        }
        
        /// <summary>
        /// Holds the table wrappers used by this form. Each one is created on its first read and
        /// passed the form name TWO_Registration, so the tables are bound to this form.
        /// </summary>
        public class FormTables
        {
            private SyCompanyMstrTable _SyCompanyMstr;
            
            private SyUserNotesMstrTable _SyUserNotesMstr;
            
            private SyUserCompanyAccessRelTable _SyUserCompanyAccessRel;
            
            private SyRegistrationTable _SyRegistration;
            
            private SyShortcutMstrTable _SyShortcutMstr;
            
            private TwoRegistrationTable _TwoRegistration;
            
            protected internal FormTables()
            {
            }
            
            /// <summary>
            /// Lazily creates the wrapper and then reuses it. A new form proxy built after Dispose
            /// gets a new FormTables holder and new table wrappers.
            /// </summary>
            [OriginalNameAttribute("SY_Company_MSTR")]
            public SyCompanyMstrTable SyCompanyMstr
            {
                get
                {
                    if ((this._SyCompanyMstr == null))
                    {
                        this._SyCompanyMstr = new SyCompanyMstrTable("TWO_Registration");
                    }
                    return this._SyCompanyMstr;
                }
            }
            
            [OriginalNameAttribute("SY_User_Notes_MSTR")]
            public SyUserNotesMstrTable SyUserNotesMstr
            {
                get
                {
                    if ((this._SyUserNotesMstr == null))
                    {
                        this._SyUserNotesMstr = new SyUserNotesMstrTable("TWO_Registration");
                    }
                    return this._SyUserNotesMstr;
                }
            }
            
            [OriginalNameAttribute("SY_User_Company_Access_REL")]
            public SyUserCompanyAccessRelTable SyUserCompanyAccessRel
            {
                get
                {
                    if ((this._SyUserCompanyAccessRel == null))
                    {
                        this._SyUserCompanyAccessRel = new SyUserCompanyAccessRelTable("TWO_Registration");
                    }
                    return this._SyUserCompanyAccessRel;
                }
            }
            
            [OriginalNameAttribute("SY_Registration")]
            public SyRegistrationTable SyRegistration
            {
                get
                {
                    if ((this._SyRegistration == null))
                    {
                        this._SyRegistration = new SyRegistrationTable("TWO_Registration");
                    }
                    return this._SyRegistration;
                }
            }
            
            [OriginalNameAttribute("syShortcutMstr")]
            public SyShortcutMstrTable SyShortcutMstr
            {
                get
                {
                    if ((this._SyShortcutMstr == null))
                    {
                        this._SyShortcutMstr = new SyShortcutMstrTable("TWO_Registration");
                    }
                    return this._SyShortcutMstr;
                }
            }
            
            [OriginalNameAttribute("TWO_Registration")]
            public TwoRegistrationTable TwoRegistration
            {
                get
                {
                    if ((this._TwoRegistration == null))
                    {
                        this._TwoRegistration = new TwoRegistrationTable("TWO_Registration");
                    }
                    return this._TwoRegistration;
                }
            }
        }
        
        /// <summary>
        /// Has no members: it only gives Commands a non-null object to return.
        /// </summary>
        public class FormCommands
        {
            protected internal FormCommands()
            {
            }
        }
    }
}

/*
 * Exposes one dictionary form, its main window, its OPEN procedure, three functions and one table
 * to .NET code as proxy objects found by their dictionary names. The form proxy is a lazily built
 * singleton reached through Instance, and Dispose removes the form from the dictionary's form
 * collection and clears that singleton so the next access builds a fresh one. Window fields are
 * looked up by name on every property read rather than cached. Each procedure or function wrapper
 * is its own static singleton that finds its script by name, packs arguments with the return value
 * in slot 0, invokes the script and copies outputs back unless a field reports IsAnchored.
 * Before/after handlers attach through the base class and receive event args whose setters write
 * changes back into the underlying arguments.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    
    
    /// <summary>
    /// Declaration of window fields, field groups and popups
    /// </summary>
    [Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Uninstall_Main")]
    public class TwoUninstallMainForm : Microsoft.Dexterity.Bridge.FormProxy, System.IDisposable {
        /// <summary>
        /// Holds the single form proxy handed out by Instance; Dispose sets it back to null, so the
        /// next Instance read builds a new proxy instead of returning the disposed one.
        /// </summary>
        private static TwoUninstallMainForm instance;
        
        /// <summary>
        /// Per-proxy flag, read and written only through Disposed_, that keeps a second Dispose
        /// call from trying to remove the form from the dictionary again.
        /// </summary>
        private bool disposed;

        /// <summary>
        /// Window proxy cache, filled on the first read of TwoUninstallMain and kept for the life
        /// of this form proxy; a new form proxy made after Dispose starts with its own empty cache.
        /// </summary>
        private TwoUninstallMainForm.TwoUninstallMainWindow _TwoUninstallMain;

        /// <summary>
        /// Always takes the managed path. The class declares no finalizer, so the branch for false
        /// is reached only if a subclass calls Dispose(false) itself, and then nothing is done.
        /// </summary>
        public void Dispose()
        {
            Dispose(true);
        }

        /// <summary>
        /// Work happens only when managedResources is true and the proxy is not yet disposed. The
        /// order is: remove the form, then set the flag, then clear the static instance. A second
        /// call finds Disposed_ true and returns without touching the dictionary.
        /// </summary>
        protected virtual void Dispose(bool managedResources)
        {
            if (managedResources)
            {
                if (!Disposed_)
                {
                    // Remove this form from the dictionary associated with the project.
                    root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_Uninstall_Main"]);
                    // Set only after the removal returns, so if Remove throws, the flag stays
                    // false and the static instance is kept. A later Dispose call will then try
                    // the removal again.
                    Disposed_ = true;
                    // Clearing the static means a following Instance read runs the protected
                    // constructor again, and that constructor looks the form up by name in the
                    // dictionary once more.
                    instance = null;
                }
            }
        }

        /// <summary>
        /// These four accessors return helper objects created along with this form proxy. The
        /// procedure and function wrappers they hand out are static singletons, though, so every
        /// form proxy shares them and Dispose does not reset them.
        /// </summary>
        public FormProcedures Procedures { get { return procedures; } }

        public FormFunctions Functions { get { return functions; } }

        public FormTables Tables { get { return tables; } }

        public FormCommands Commands { get { return commands; } }

        /// <summary>
        /// These field initializers run before the base constructor, so the helper objects exist
        /// even while the base class is still binding to the form.
        /// </summary>
        private FormProcedures procedures = new FormProcedures();

        private FormFunctions functions = new FormFunctions();

        private FormTables tables = new FormTables();

        private FormCommands commands = new FormCommands();
        
        /// <summary>
        /// Protected, so code outside the class and its subclasses gets the proxy through Instance.
        /// The base is bound to whatever the dictionary's form collection returns for this name at
        /// construction time.
        /// </summary>
        protected TwoUninstallMainForm() : 
                base(root.Dictionary.Forms["TWO_Uninstall_Main"])
        {
        }

        /// <summary>
        /// Lazy singleton: the first read constructs the proxy, later reads return the same object
        /// until Dispose clears the field. For example: read, read, Dispose, read gives proxy A, A,
        /// then a new proxy B.
        /// </summary>
        internal static TwoUninstallMainForm Instance
        {
            get
            {
                if ((instance == null))
                {
                    instance = new TwoUninstallMainForm();
                }
                return instance;
            }
        }

        /// <summary>
        /// Plain wrapper over the disposed field with no added checks; Dispose is its only user in
        /// this class.
        /// </summary>
        private bool Disposed_
        {
            get
            {
                return disposed;
            }
            set
            {
                disposed = value;
            }
        }

        // _Declaration part for the window "TWO_Uninstall_Main"

        /// <summary>
        /// Original dictionary name: TWO_Uninstall_Main
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Uninstall_Main")]
        public TwoUninstallMainWindow TwoUninstallMain
        {
            // Builds the window proxy on first use and returns the cached one after that, so
            // handlers attached to it stay with this form proxy.
            get
            {
                if ((_TwoUninstallMain == null))
                {
                    _TwoUninstallMain = new TwoUninstallMainWindow();
                }
                return _TwoUninstallMain;
            }
        }


        /// <summary>
        /// Declaration of window fields, field groups and popups
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Uninstall_Main")]
        public class TwoUninstallMainWindow : Microsoft.Dexterity.Bridge.WindowProxy {
            
            /// <summary>
            /// Protected internal, so within this assembly the window is normally reached through
            /// the form's TwoUninstallMain property. The base binds to the window of the same name
            /// inside this form.
            /// </summary>
            protected internal TwoUninstallMainWindow() : 
                    base(root.Dictionary.Forms["TWO_Uninstall_Main"].Windows["TWO_Uninstall_Main"])
            {
            }

            /// <summary>
            /// Original dictionary name: (L) GB_Uninstall
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) GB_Uninstall")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<short> LocalGbUninstall
            {
                get
                {
                    // A fresh lookup by form, window and field name runs on every read, and the
                    // result is cast to the typed wrapper. Nothing is cached here, so two reads
                    // may return different wrapper objects for the same field.
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<short>)(root.Dictionary.Forms["TWO_Uninstall_Main"].Windows["TWO_Uninstall_Main"].Fields["(L) GB_Uninstall"]));
                }
            }

            /// <summary>
            /// Original dictionary name: DDL_myTableList
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("DDL_myTableList")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<short> DdlMyTableList
            {
                get
                {
                    // Same per-read lookup as the other fields; the list is typed with short
                    // values, so selections are read and written as short.
                    return ((Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_Uninstall_Main"].Windows["TWO_Uninstall_Main"].Fields["DDL_myTableList"]));
                }
            }

            /// <summary>
            /// Original dictionary name: (L) Un-Install
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) Un-Install")]
            public Microsoft.Dexterity.Bridge.PushButton LocalUnInstall
            {
                get
                {
                    // Push buttons expose no value type parameter; this and the other buttons are
                    // reached by name exactly as the value fields are.
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Uninstall_Main"].Windows["TWO_Uninstall_Main"].Fields["(L) Un-Install"]));
                }
            }

            /// <summary>
            /// Original dictionary name: Cancel Button C
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Cancel Button C")]
            public Microsoft.Dexterity.Bridge.PushButton CancelButtonC
            {
                get
                {
                    // Looked up by its dictionary name, spaces included, which must match the
                    // window field name exactly for the lookup to find it.
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Uninstall_Main"].Windows["TWO_Uninstall_Main"].Fields["Cancel Button C"]));
                }
            }

            /// <summary>
            /// Original dictionary name: (L) DDL_ProductIDs
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) DDL_ProductIDs")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<short> LocalDdlProductIDs
            {
                get
                {
                    // The three product lists are separate window fields, each resolved
                    // independently by name on every read; the code here does not keep them in
                    // step with one another.
                    return ((Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_Uninstall_Main"].Windows["TWO_Uninstall_Main"].Fields["(L) DDL_ProductIDs"]));
                }
            }

            /// <summary>
            /// Original dictionary name: Text Field
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Text Field")]
            public Microsoft.Dexterity.Bridge.FieldWithEvents<string> TextField
            {
                get
                {
                    // The only string-valued field on this window; the same per-read lookup
                    // applies.
                    return ((Microsoft.Dexterity.Bridge.FieldWithEvents<string>)(root.Dictionary.Forms["TWO_Uninstall_Main"].Windows["TWO_Uninstall_Main"].Fields["Text Field"]));
                }
            }

            /// <summary>
            /// Original dictionary name: (L) DDL_ProductNames
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) DDL_ProductNames")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<short> LocalDdlProductNames
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_Uninstall_Main"].Windows["TWO_Uninstall_Main"].Fields["(L) DDL_ProductNames"]));
                }
            }

            /// <summary>
            /// Original dictionary name: (L) DDL_ProductLocations
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) DDL_ProductLocations")]
            public Microsoft.Dexterity.Bridge.SingleSelectList<short> LocalDdlProductLocations
            {
                get
                {
                    return ((Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_Uninstall_Main"].Windows["TWO_Uninstall_Main"].Fields["(L) DDL_ProductLocations"]));
                }
            }

            /// <summary>
            /// Original dictionary name: WindowHelp
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("WindowHelp")]
            public Microsoft.Dexterity.Bridge.PushButton WindowHelp
            {
                get
                {
                    // Like the other buttons, this is found by name on each read and cast to
                    // PushButton.
                    return ((Microsoft.Dexterity.Bridge.PushButton)(root.Dictionary.Forms["TWO_Uninstall_Main"].Windows["TWO_Uninstall_Main"].Fields["WindowHelp"]));
                }
            }
        }

        /// <summary>
        /// Original dictionary name: OPEN
        /// </summary>
        public class OpenProcedure : Microsoft.Dexterity.Bridge.ProcedureBase 
        {
            
            /// <summary>
            /// Adding a handler registers it to run before the dictionary procedure by passing
            /// AttachType.Before to the base class. Removing passes only the delegate, so removal
            /// is matched by delegate and not by attach type.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    base.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    base.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Same pattern as the before event, but registered with AttachType.After, so it runs
            /// once the dictionary procedure has finished.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    base.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    base.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Static singleton for this wrapper; it is shared across all form proxies and is never
            /// cleared, including by the form's Dispose.
            /// </summary>
            private static OpenProcedure instance;

            /// <summary>
            /// Created empty on first read of UserProperties; no code in this class puts entries in
            /// it, so its contents come only from callers.
            /// </summary>
            private System.Collections.Generic.Dictionary<string,string> userProperties;

            private System.String documentation;

            /// <summary>
            /// Private, so _Instance is the only place a wrapper can be made, which keeps one
            /// wrapper per process.
            /// </summary>
            private OpenProcedure() 
            {}
            
            /// <summary>
            /// Resolves the OPEN script by form and procedure name on every access rather than
            /// holding a reference, so each Invoke and each event registration performs the lookup
            /// again.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript { get { return root.Dictionary.Forms["TWO_Uninstall_Main"].Procedures["OPEN"]; } }

            /// <summary>
            /// The attribute marks this underscore-prefixed public member as outside CLS
            /// compliance; callers in other code use it the same way as any static property.
            /// </summary>
            [System.CLSCompliant(false)]
            public static OpenProcedure _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        instance = new OpenProcedure();
                    }
                    return instance;
                }
            }

            /// <summary>
            /// Lazily creates an empty dictionary on the first read and returns that same instance
            /// afterwards, so entries added by one caller are seen by every caller of this
            /// singleton.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    if ((userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> _userProperties = new System.Collections.Generic.Dictionary<string, string> ();
                        userProperties = _userProperties;
                    }
                    return userProperties;
                }
            }

            /// <summary>
            /// Never returns null: the first read replaces a null field with an empty string, and
            /// nothing in this class assigns any other text.
            /// </summary>
            public System.String Documentation
            {
                get
                {
                    if ((documentation == null))
                    {
                        documentation = "";
                    }
                    return documentation;
                }
            }

            /// <summary>
            /// The base class passes the handler as a plain Delegate; it is cast to this class's
            /// handler type, and a new event args object wraps the argument array for each handler
            /// call.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler) 
            {
                InvokeEventHandler concreteHandler = ((InvokeEventHandler)(handler));
                concreteHandler.Invoke(this, new InvokeEventArgs(args));
            }

            
            
            /// <summary>
            /// Invokes the 'OPEN' procedure.
            /// </summary>
            public void Invoke()
            {
                // OPEN takes no parameters, so an empty argument array is passed. With
                // InvokeOptions.None the call returns nothing that this method reads.
                Microsoft.Dexterity.Bridge.Argument[] __instAttachArgs = new Microsoft.Dexterity.Bridge.Argument[] {};
                WrappedScript.Invoke(__instAttachArgs, Microsoft.Dexterity.Bridge.InvokeOptions.None);
            }

            /// <summary>
            /// Carries only the raw arguments through the base class; OPEN has no parameters, so no
            /// typed properties are added.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs 
            {
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args)
                {
                }
            }

            /// <summary>
            /// Handler signature shared by both events of this wrapper; sender is the wrapper
            /// singleton itself.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        public class FormProcedures {
            
            /// <summary>
            /// Protected internal, so the form proxy's field initializer creates it and outside
            /// code reaches it through Procedures.
            /// </summary>
            protected internal FormProcedures() {}
            /// <summary>
            /// Declaration of window procedures
            /// </summary>
            /// <remarks>
            /// Use this to add events before or after the original procedure is called.
            /// You can also call the original procedure directly.
            /// </remarks>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("OPEN")]
            public OpenProcedure Open
            {
                get
                {
                    // Returns the static wrapper, so Procedures.Open on any form proxy, before or
                    // after Dispose, gives the same object.
                    return OpenProcedure._Instance;
                }
            }
        }
        
        /// <summary>
        /// Original dictionary name: fn_load_form_list
        /// </summary>
        public class FnLoadFormListFunction : Microsoft.Dexterity.Bridge.FunctionBase 
        {
            
            /// <summary>
            /// Before-handlers for the function are registered through the same base call as the
            /// procedure's, with AttachType.Before.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    base.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    base.RemoveEventHandler(value);
                }
            }

            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    base.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    base.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// One wrapper per process, created on the first _Instance read and never cleared.
            /// </summary>
            private static FnLoadFormListFunction instance;

            private System.Collections.Generic.Dictionary<string,string> userProperties;

            private System.String documentation;

            private FnLoadFormListFunction() 
            {}
            
            /// <summary>
            /// The function script is looked up by name each time WrappedScript is read, just as
            /// OPEN is.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript { get { return root.Dictionary.Forms["TWO_Uninstall_Main"].Functions["fn_load_form_list"]; } }

            [System.CLSCompliant(false)]
            public static FnLoadFormListFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        instance = new FnLoadFormListFunction();
                    }
                    return instance;
                }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    if ((userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> _userProperties = new System.Collections.Generic.Dictionary<string, string> ();
                        userProperties = _userProperties;
                    }
                    return userProperties;
                }
            }

            public System.String Documentation
            {
                get
                {
                    if ((documentation == null))
                    {
                        documentation = "";
                    }
                    return documentation;
                }
            }

            /// <summary>
            /// Function variant of the dispatch: along with the arguments it passes the return
            /// value argument, so handlers can read and replace the result.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) 
            {
                InvokeEventHandler concreteHandler = ((InvokeEventHandler)(handler));
                concreteHandler.Invoke(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invokes the 'fn_load_form_list' function and returns its result.
            /// </summary>
            /// <param name="NFormList">
            /// InOut Parameter.
            /// </param>
            /// <param name="NWhichForms">
            /// In Parameter.
            /// </param>
            public short Invoke(ref Microsoft.Dexterity.Bridge.Field<short> NFormList, Microsoft.Dexterity.Bridge.FieldReadOnly<short> NWhichForms)
            {
                // The array layout is slot 0 for the return value, slot 1 for NFormList and slot 2
                // for NWhichForms; the copy-back steps below depend on this order.
                Microsoft.Dexterity.Bridge.Argument[] __instAttachArgs = new Microsoft.Dexterity.Bridge.Argument[3];
                // The return holder starts at 0 and is wrapped as an argument like any parameter,
                // so the script can write the result into slot 0.
                Microsoft.Dexterity.Bridge.Field<short> __ReturnValue = ((Microsoft.Dexterity.Bridge.Field<short>)(((short)(0))));
                __instAttachArgs[0] = PrimitiveToArgument(__ReturnValue);
                __instAttachArgs[1] = PrimitiveToArgument(NFormList);
                __instAttachArgs[2] = PrimitiveToArgument(NWhichForms);
                WrappedScript.Invoke(__instAttachArgs, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                // The inout value is copied back from slot 1 only when the field is not anchored;
                // when it is anchored, this method leaves its Value as it was.
                if ((NFormList.IsAnchored != true))
                {
                    NFormList.Value = ((short)(__instAttachArgs[1].Value));
                }
                // Same rule for the result: slot 0 is read back unless the holder reports itself
                // anchored, and then the holder is converted to short for the return.
                if ((__ReturnValue.IsAnchored != true))
                {
                    __ReturnValue.Value = ((short)(__instAttachArgs[0].Value));
                }
                return ((short)(__ReturnValue));
            }

            /// <summary>
            /// Convenience overload for plain shorts. Example: with NFormList 5 and NWhichForms 2,
            /// the values are wrapped in fields, the array becomes [0, 5, 2], and after the call
            /// NFormList takes slot 1's value and the method returns slot 0's.
            /// </summary>
            public short Invoke(ref short NFormList, short NWhichForms)
            {
                Microsoft.Dexterity.Bridge.Field<short> _NFormList = ((Microsoft.Dexterity.Bridge.Field<short>)(NFormList));
                Microsoft.Dexterity.Bridge.FieldReadOnly<short> _NWhichForms = ((Microsoft.Dexterity.Bridge.FieldReadOnly<short>)(NWhichForms));
                short __returnValue = Invoke(ref _NFormList, _NWhichForms);
                // Writes the wrapped field's final value back to the caller's ref variable;
                // without this step the caller would keep its old value even after the script
                // changed it.
                NFormList = ((short)(_NFormList));
                return __returnValue;
            }

            /// <summary>
            /// Typed view of the arguments for handlers: values are converted to short once in the
            /// constructor and cached in the private fields.
            /// </summary>
            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs 
            {
                
                private short _IErr;

                private short _NFormList;

                private short _NWhichForms;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Convert.ChangeType throws InvalidCastException when the value is null,
                    // because short is a value type, so constructing these args needs a non-null
                    // return value.
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // Reads the first entry of the args array the base passes in as the form list
                    // value, and the second entry as the which-forms value.
                    _NFormList = ((short)(System.Convert.ChangeType(args[0].Value, typeof(short))));
                    _NWhichForms = ((short)(System.Convert.ChangeType(args[1].Value, typeof(short))));
                }

                public virtual short result
                {
                    get
                    {
                        return _IErr;
                    }
                    set
                    {
                        _IErr = value;
                        // Updates the cached copy and also writes through to the base class's
                        // return argument, so a handler's new result reaches the argument itself
                        // and not only this object.
                        _returnValue.Value = value;
                    }
                }

                public virtual short inoutParam1
                {
                    get
                    {
                        return _NFormList;
                    }
                    set
                    {
                        _NFormList = value;
                        // Writes through to the first argument in the same way, so a changed inout
                        // value is stored in the argument and not just in the cache.
                        _arguments[0].Value = value;
                    }
                }

                /// <summary>
                /// No setter, because the value is an in parameter; handlers can only read it.
                /// </summary>
                public virtual short inParam2
                {
                    get
                    {
                        return _NWhichForms;
                    }
                }
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Original dictionary name: fn_load_table_list
        /// </summary>
        public class FnLoadTableListFunction : Microsoft.Dexterity.Bridge.FunctionBase 
        {
            
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    base.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    base.RemoveEventHandler(value);
                }
            }

            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    base.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    base.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Static singleton for the table-list function, shared the same way as the other
            /// wrappers.
            /// </summary>
            private static FnLoadTableListFunction instance;

            private System.Collections.Generic.Dictionary<string,string> userProperties;

            private System.String documentation;

            private FnLoadTableListFunction() 
            {}
            
            /// <summary>
            /// Looks up fn_load_table_list by name in this form's function collection on every
            /// access.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript { get { return root.Dictionary.Forms["TWO_Uninstall_Main"].Functions["fn_load_table_list"]; } }

            [System.CLSCompliant(false)]
            public static FnLoadTableListFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        instance = new FnLoadTableListFunction();
                    }
                    return instance;
                }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    if ((userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> _userProperties = new System.Collections.Generic.Dictionary<string, string> ();
                        userProperties = _userProperties;
                    }
                    return userProperties;
                }
            }

            public System.String Documentation
            {
                get
                {
                    if ((documentation == null))
                    {
                        documentation = "";
                    }
                    return documentation;
                }
            }

            /// <summary>
            /// Same dispatch as the form-list function, with a new args object built for each
            /// handler.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) 
            {
                InvokeEventHandler concreteHandler = ((InvokeEventHandler)(handler));
                concreteHandler.Invoke(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invokes the 'fn_load_table_list' function and returns its result.
            /// </summary>
            /// <param name="NTableList">
            /// InOut Parameter.
            /// </param>
            public short Invoke(ref Microsoft.Dexterity.Bridge.Field<short> NTableList)
            {
                // Two slots only: the return value at 0 and NTableList at 1.
                Microsoft.Dexterity.Bridge.Argument[] __instAttachArgs = new Microsoft.Dexterity.Bridge.Argument[2];
                Microsoft.Dexterity.Bridge.Field<short> __ReturnValue = ((Microsoft.Dexterity.Bridge.Field<short>)(((short)(0))));
                __instAttachArgs[0] = PrimitiveToArgument(__ReturnValue);
                __instAttachArgs[1] = PrimitiveToArgument(NTableList);
                WrappedScript.Invoke(__instAttachArgs, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                // NTableList is copied back from slot 1 unless the field is anchored; the result
                // then follows the same anchored check from slot 0.
                if ((NTableList.IsAnchored != true))
                {
                    NTableList.Value = ((short)(__instAttachArgs[1].Value));
                }
                if ((__ReturnValue.IsAnchored != true))
                {
                    __ReturnValue.Value = ((short)(__instAttachArgs[0].Value));
                }
                return ((short)(__ReturnValue));
            }

            /// <summary>
            /// Plain-short overload. Example: NTableList 7 is wrapped, sent as [0, 7], and after
            /// the call the caller's variable holds slot 1's value and slot 0's value is returned.
            /// </summary>
            public short Invoke(ref short NTableList)
            {
                Microsoft.Dexterity.Bridge.Field<short> _NTableList = ((Microsoft.Dexterity.Bridge.Field<short>)(NTableList));
                short __returnValue = Invoke(ref _NTableList);
                NTableList = ((short)(_NTableList));
                return __returnValue;
            }

            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs 
            {
                
                private short _IErr;

                private short _NTableList;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // Takes the list value from the first entry of the args passed in; a null
                    // there throws, as with the result.
                    _NTableList = ((short)(System.Convert.ChangeType(args[0].Value, typeof(short))));
                }

                public virtual short result
                {
                    get
                    {
                        return _IErr;
                    }
                    set
                    {
                        _IErr = value;
                        _returnValue.Value = value;
                    }
                }

                public virtual short inoutParam1
                {
                    get
                    {
                        return _NTableList;
                    }
                    set
                    {
                        _NTableList = value;
                        // Writes through to the first argument so that a handler's change to the
                        // inout value is stored there as well.
                        _arguments[0].Value = value;
                    }
                }
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Original dictionary name: fn_remove_toolbar_buttons
        /// </summary>
        public class FnRemoveToolbarButtonsFunction : Microsoft.Dexterity.Bridge.FunctionBase 
        {
            
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    base.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    base.RemoveEventHandler(value);
                }
            }

            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    base.AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    base.RemoveEventHandler(value);
                }
            }

            /// <summary>
            /// Static singleton for the toolbar-button function, never cleared.
            /// </summary>
            private static FnRemoveToolbarButtonsFunction instance;

            private System.Collections.Generic.Dictionary<string,string> userProperties;

            private System.String documentation;

            private FnRemoveToolbarButtonsFunction() 
            {}
            
            /// <summary>
            /// Looks up fn_remove_toolbar_buttons by name in this form's function collection on
            /// every access.
            /// </summary>
            protected override Microsoft.Dexterity.Bridge.Script WrappedScript { get { return root.Dictionary.Forms["TWO_Uninstall_Main"].Functions["fn_remove_toolbar_buttons"]; } }

            [System.CLSCompliant(false)]
            public static FnRemoveToolbarButtonsFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        instance = new FnRemoveToolbarButtonsFunction();
                    }
                    return instance;
                }
            }

            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    if ((userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> _userProperties = new System.Collections.Generic.Dictionary<string, string> ();
                        userProperties = _userProperties;
                    }
                    return userProperties;
                }
            }

            public System.String Documentation
            {
                get
                {
                    if ((documentation == null))
                    {
                        documentation = "";
                    }
                    return documentation;
                }
            }

            /// <summary>
            /// Dispatch matches the other functions, passing both the arguments and the return
            /// value to the handler's args.
            /// </summary>
            protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) 
            {
                InvokeEventHandler concreteHandler = ((InvokeEventHandler)(handler));
                concreteHandler.Invoke(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invokes the 'fn_remove_toolbar_buttons' function and returns its result.
            /// </summary>
            /// <param name="NDictId">
            /// In Parameter.
            /// </param>
            /// <param name="NUserId">
            /// In Parameter.
            /// </param>
            public short Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<short> NDictId, [System.Runtime.InteropServices.Optional] Microsoft.Dexterity.Bridge.FieldReadOnly<System.String> NUserId)
            {
                // Three slots: the return value, then NDictId, then NUserId. NUserId carries the
                // Optional attribute but is packed into slot 2 either way, and there is no
                // plain-value overload for this function.
                Microsoft.Dexterity.Bridge.Argument[] __instAttachArgs = new Microsoft.Dexterity.Bridge.Argument[3];
                Microsoft.Dexterity.Bridge.Field<short> __ReturnValue = ((Microsoft.Dexterity.Bridge.Field<short>)(((short)(0))));
                __instAttachArgs[0] = PrimitiveToArgument(__ReturnValue);
                __instAttachArgs[1] = PrimitiveToArgument(NDictId);
                __instAttachArgs[2] = PrimitiveToArgument(NUserId);
                WrappedScript.Invoke(__instAttachArgs, Microsoft.Dexterity.Bridge.InvokeOptions.None);
                // Both parameters are in-only, so only the result is read back, and only when its
                // holder is not anchored.
                if ((__ReturnValue.IsAnchored != true))
                {
                    __ReturnValue.Value = ((short)(__instAttachArgs[0].Value));
                }
                return ((short)(__ReturnValue));
            }

            public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs 
            {
                
                private short _IErr;

                private short _NDictId;

                private System.String _NUserId;
                
                internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Conversions run once, when the args are built: the result and dictionary id
                    // become shorts, and a null in either throws.
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    _NDictId = ((short)(System.Convert.ChangeType(args[0].Value, typeof(short))));
                    // Converting to string allows null, so an omitted or empty user id argument
                    // yields null here rather than an exception.
                    _NUserId = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                }

                public virtual short result
                {
                    get
                    {
                        return _IErr;
                    }
                    set
                    {
                        _IErr = value;
                        _returnValue.Value = value;
                    }
                }

                /// <summary>
                /// Read-only view of the dictionary id; handlers cannot change in parameters
                /// through this object.
                /// </summary>
                public virtual short inParam1
                {
                    get
                    {
                        return _NDictId;
                    }
                }

                /// <summary>
                /// Read-only like the other in parameter; the cached value is whatever the
                /// constructor converted, possibly null.
                /// </summary>
                public virtual System.String inOptionalParam2
                {
                    get
                    {
                        return _NUserId;
                    }
                }
            }

            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        public class FormFunctions {
            
            /// <summary>
            /// Protected internal, so each form proxy creates its own instance through its field
            /// initializer, while all the properties return shared static wrappers.
            /// </summary>
            protected internal FormFunctions() {}
            /// <summary>
            /// Declaration of window functions
            /// </summary>
            /// <remarks>
            /// Use this to add events before or after the original function is called.
            /// You can also call the original function directly.
            /// </remarks>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_load_form_list")]
            public FnLoadFormListFunction FnLoadFormList
            {
                get
                {
                    // Returns the static wrapper, so handlers attached through one form proxy's
                    // Functions are the same ones seen through any other.
                    return FnLoadFormListFunction._Instance;
                }
            }
            
            /// <summary>
            /// Declaration of window functions
            /// </summary>
            /// <remarks>
            /// Use this to add events before or after the original function is called.
            /// You can also call the original function directly.
            /// </remarks>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_load_table_list")]
            public FnLoadTableListFunction FnLoadTableList
            {
                get
                {
                    // Same shared-singleton rule as FnLoadFormList.
                    return FnLoadTableListFunction._Instance;
                }
            }
            
            /// <summary>
            /// Declaration of window functions
            /// </summary>
            /// <remarks>
            /// Use this to add events before or after the original function is called.
            /// You can also call the original function directly.
            /// </remarks>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_remove_toolbar_buttons")]
            public FnRemoveToolbarButtonsFunction FnRemoveToolbarButtons
            {
                get
                {
                    // Same shared-singleton rule; this is the only function here without a
                    // plain-value Invoke overload.
                    return FnRemoveToolbarButtonsFunction._Instance;
                }
            }
        }
        
        /// <summary>
        /// Declaration of window tables
        /// </summary>
        public class FormTables {
            
            /// <summary>
            /// Table proxy cache. Unlike the procedure and function wrappers, it belongs to this
            /// FormTables instance and so to one form proxy.
            /// </summary>
            private SyCmdBarButtonsTable _SyCmdBarButtons;

            protected internal FormTables() 
            {}
            /// <summary>
            /// Declaration of window tables
            /// </summary>
            [Microsoft.Dexterity.Bridge.OriginalNameAttribute("syCmdBarButtons")]
            public SyCmdBarButtonsTable SyCmdBarButtons
            {
                get
                {
                    if ((_SyCmdBarButtons == null))
                    {
                        // Built on first read with the form's dictionary name and then reused by
                        // later reads on the same form proxy.
                        _SyCmdBarButtons = new SyCmdBarButtonsTable("TWO_Uninstall_Main");
                    }
                    return _SyCmdBarButtons;
                }
            }
        }
        
        /// <summary>
        /// Declaration of window commands
        /// </summary>
        public class FormCommands {
            
            /// <summary>
            /// Declares no members, so Commands exposes nothing beyond the object itself.
            /// </summary>
            protected internal FormCommands() 
            {}
        }
    }
}

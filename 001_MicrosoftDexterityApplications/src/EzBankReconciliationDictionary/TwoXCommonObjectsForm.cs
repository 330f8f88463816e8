/*
 * Exposes the TWO_xCommonObjects form of a Dexterity dictionary to .NET code as one lazily built
 * form proxy. Its Functions collection returns static singleton proxies for twenty-four scripts,
 * and its Tables collection builds sixteen table proxies on first use. Each function's Invoke
 * packs a return slot and the inputs into an Argument array, runs the script found by name, then
 * copies results back into fields that are not anchored. Before and After handlers receive an
 * InvokeEventArgs snapshot, and its setters also write into the underlying Argument objects.
 * Dispose removes the form from the dictionary and clears only the form singleton.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    using System;
    
    
    /// <summary>
    /// TWO_xCommonObjects dictionary form.
    /// </summary>
    [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_xCommonObjects")]
    public class TwoXCommonObjectsForm : global::Microsoft.Dexterity.Bridge.FormProxy, System.IDisposable
    {
        /// <summary>
        /// Holds the one form proxy that Instance hands out. Dispose sets it back to null, so the
        /// next read of Instance builds a new proxy, which looks the form up by name again.
        /// </summary>
        private static TwoXCommonObjectsForm instance;
        /// <summary>
        /// Created once per form proxy by this initializer and returned unchanged by Procedures.
        /// FormProcedures has no members beyond its constructor, so this object carries nothing
        /// callable.
        /// </summary>
        private FormProcedures procedures = new FormProcedures();
        /// <summary>
        /// Its getters return the static singletons of the nested function classes. Every
        /// FormFunctions object, including one belonging to a form proxy rebuilt after Dispose,
        /// therefore hands back the same function proxy objects.
        /// </summary>
        private FormFunctions functions = new FormFunctions();
        /// <summary>
        /// Caches table proxies for this form proxy only. After Dispose and a fresh read of
        /// Instance, the new proxy gets a new FormTables whose table fields all start out null
        /// again.
        /// </summary>
        private FormTables tables = new FormTables();
        /// <summary>
        /// Like the procedures holder, this object has only a constructor, so Commands returns an
        /// empty container.
        /// </summary>
        private FormCommands commands = new FormCommands();
        
        /// <summary>
        /// Initializes a new instance of the TwoXCommonObjectsForm class.
        /// </summary>
        protected TwoXCommonObjectsForm() : 
                base(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"])
        {
        }
        
        /// <summary>
        /// This is the only way outside code gets a form proxy, because the constructor is
        /// protected. Being internal, it is reachable from inside this assembly only.
        /// </summary>
        internal static TwoXCommonObjectsForm Instance
        {
            get
            {
                // Lazy creation: the first read runs the base constructor, which indexes the
                // dictionary's Forms collection by "TWO_xCommonObjects". Later reads reuse the
                // stored proxy until Dispose clears the field.
                if ((instance == null))
                {
                    instance = new TwoXCommonObjectsForm();
                }
                // Two reads with no Dispose between them return the same object. After Dispose
                // they return a different one.
                return instance;
            }
        }
        
        #region IDisposable Members
        
        /// <summary>
        /// Set once Dispose(true) has run. A second Dispose call then neither removes the form
        /// again nor touches the static instance.
        /// </summary>
        private bool disposed = false;
        
        /// <summary>
        /// Dispose this object.
        /// </summary>
        public void Dispose()
        {
            // Passes true so the removal path below runs. The class declares no finalizer that
            // would call Dispose(false).
            this.Dispose(true);
        }
        
        /// <summary>
        /// Dispose this object.
        /// </summary>
        /// <param name="managedResources">
        /// If true then the managed resources will be disposed.
        /// </param>
        protected virtual void Dispose(bool managedResources)
        {
            // With false the method returns at once, leaving the form registered and the singleton
            // intact. Only the true path does any work.
            if ((managedResources == false))
            {
                return;
            }
            // Guards against repeated calls. Once the flag is set, a second Dispose(true) exits
            // without indexing Forms or calling Remove again.
            if ((this.Disposed_ == false))
            {
                // Looks the form up by name and removes that entry from the dictionary's Forms
                // collection. The nested function proxies are not reset here, and their
                // WrappedScript getters still index Forms by this same name on every Invoke.
                global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms.Remove(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"]);
                // The flag is set only after Remove returns. If Remove throws, the flag stays
                // false and a later Dispose(true) tries again.
                this.Disposed_ = true;
                // Clears the singleton so that Instance creates a fresh proxy. References already
                // handed out keep pointing at this disposed object.
                instance = null;
            }
        }
        #endregion
        
        /// <summary>
        /// Gets the procedures of the form.
        /// </summary>
        public FormProcedures Procedures
        {
            get
            {
                // Returns the object made by the field initializer, so the result is never null.
                return this.procedures;
            }
        }
        
        /// <summary>
        /// Gets the functions of the form.
        /// </summary>
        public FormFunctions Functions
        {
            get
            {
                // Returns the same FormFunctions object on every call for this proxy. The function
                // objects it hands out are static and shared with any other form proxy.
                return this.functions;
            }
        }
        
        /// <summary>
        /// Gets the tables of the form.
        /// </summary>
        public FormTables Tables
        {
            get
            {
                // Returns this proxy's table cache. Each table proxy inside it is built only when
                // that table is first read.
                return this.tables;
            }
        }
        
        /// <summary>
        /// Gets the commands of the form.
        /// </summary>
        public FormCommands Commands
        {
            get
            {
                // Returns the member-less commands holder created at construction.
                return this.commands;
            }
        }
        
        /// <summary>
        /// Private wrapper over the disposed field. Only Dispose(bool) reads or writes it.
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
        /// Forms of the TWO_xCommonObjects dictionary form procedures.
        /// </summary>
        public class FormProcedures
        {
            /// <summary>
            /// Initializes a new instance of the FormProcedures class.
            /// </summary>
            protected internal FormProcedures()
            {
            }
        }
        
        /// <summary>
        /// ExistsIvDocumentFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Exists_IV_Document")]
        public class ExistsIvDocumentFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static field behind _Instance. Disposing the form proxy does not reset it, so the
            /// same function proxy outlives any number of form proxies.
            /// </summary>
            private static ExistsIvDocumentFunction instance;
            /// <summary>
            /// Stays null until UserProperties is first read. Nothing in this class adds entries,
            /// so it holds only what callers put in.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Stays null until Documentation is first read, which stores an empty string here.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Handlers added here are registered with AttachType.Before through the base
                    // class. This is the only difference from the After event's add accessor.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Removal passes only the delegate and no attach type. Both events' remove
                    // accessors make this same call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // Registers the handler with AttachType.After, the counterpart of
                    // InvokeBeforeOriginal.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // The same delegate-only removal call as the Before event.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the ExistsIvDocumentFunction class.
            /// </summary>
            private ExistsIvDocumentFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Resolves the script on every access: Forms is indexed by the form name and
                    // Functions by "Exists_IV_Document". Nothing is cached, so each Invoke repeats
                    // both lookups and reflects the dictionary as it stands at that moment.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["Exists_IV_Document"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static ExistsIvDocumentFunction _Instance
            {
                get
                {
                    // Creates the proxy on first request. The constructor is private, so this
                    // getter is the only source of instances, and FormFunctions.ExistsIvDocument
                    // returns the object it stores.
                    if ((instance == null))
                    {
                        instance = new ExistsIvDocumentFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // The first read allocates an empty dictionary and keeps it. Entries a caller
                    // adds are therefore seen by every later reader of this singleton.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Substitutes an empty string the first time. No other value is ever assigned
                    // in this class.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // The base class passes the handler as System.Delegate. The cast holds because the
                // events accept only InvokeEventHandler values.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // A new InvokeEventArgs is built for each handler call. Each handler's snapshot
                // therefore reads args and returnValue as they stand when that handler runs.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDocumentNumber)
            {
                // Two slots, in the order the script receives them: index 0 carries the function's
                // return value and index 1 carries the document number.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[2];
                // Seeded with 0 through the implicit short-to-Field conversion. That 0 is what
                // comes back if the copy-back below is skipped.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // The result field goes in first so that the script can fill slot 0.
                arguments[0] = PrimitiveToArgument(__result);
                // The caller's read-only field is converted for slot 1. Handlers later see it as
                // inParam1.
                arguments[1] = PrimitiveToArgument(NDocumentNumber);
                // Runs the dictionary function on both slots. If it throws, the exception
                // propagates and no copy-back happens.
                WrappedScript.Invoke(arguments);
                // Slot 0 is copied into __result only when that field is not anchored; otherwise
                // the field's current value is returned as it is.
                if ((__result.IsAnchored == false))
                {
                    // The unboxing cast needs slot 0 to hold a boxed short. Any other boxed type
                    // throws InvalidCastException here.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Converts the field back to a plain short. For example, a script that leaves 1 in
                // slot 0 makes this call return 1.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the return value. It is read from the separate returnValue argument,
                /// not from args.
                /// </summary>
                private short _OErr;
                /// <summary>
                /// Snapshot of the document number. Here args starts with this input at index 0,
                /// one position lower than where Invoke placed it.
                /// </summary>
                private string _NDocumentNumber;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Convert.ChangeType turns the boxed return into a short. A null value throws
                    // InvalidCastException, and a number outside the range -32768 to 32767 throws
                    // OverflowException.
                    _OErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // Reads the document number from args[0]. Converting a null value to string
                    // yields null rather than throwing.
                    _NDocumentNumber = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot. It reflects values written through this object's
                        // setter, but not changes made elsewhere after construction.
                        return _OErr;
                    }
                    set
                    {
                        // Updates the snapshot first, so the getter agrees with what was just
                        // written.
                        _OErr = value;
                        // Also writes the value into the inherited return Argument, so the change
                        // is not confined to this snapshot.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // There is no setter, so a handler cannot change the document number
                        // through this object.
                        return _NDocumentNumber;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnConvBoolToIntFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_conv_bool_to_int")]
        public class FnConvBoolToIntFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for this proxy, kept independently of the form's instance field.
            /// </summary>
            private static FnConvBoolToIntFunction instance;
            /// <summary>
            /// Allocated by UserProperties on first read and kept for the life of the singleton.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is first read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before-handlers for fn_conv_bool_to_int are registered here with
                    // AttachType.Before.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Removes by delegate alone, the same call the After event uses.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After-handlers are registered with AttachType.After.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Mirrors the Before event's remove accessor.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnConvBoolToIntFunction class.
            /// </summary>
            private FnConvBoolToIntFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Indexes Functions by "fn_conv_bool_to_int" on each access. The constructor
                    // never reads this property, so nothing looks the script up before the first
                    // Invoke.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_conv_bool_to_int"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnConvBoolToIntFunction _Instance
            {
                get
                {
                    // Builds the proxy on first request. FormFunctions.FnConvBoolToInt relies on
                    // this getter.
                    if ((instance == null))
                    {
                        instance = new FnConvBoolToIntFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // The first read creates an empty string-to-string dictionary, which later
                    // reads reuse.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Falls back to an empty string, assigned only once.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts to this class's own InvokeEventHandler, the only delegate type its events
                // accept.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Passes the proxy as sender together with a fresh snapshot of the arguments.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> NBoolean)
            {
                // Slot 0 holds the short result and slot 1 holds the boolean input.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[2];
                // Starts at 0, which is the value returned if slot 0 is not copied back.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // The result goes first, matching the script's parameter order.
                arguments[0] = PrimitiveToArgument(__result);
                // The bool input fills slot 1.
                arguments[1] = PrimitiveToArgument(NBoolean);
                // Executes fn_conv_bool_to_int with the two slots. An exception thrown here skips
                // the copy-back.
                WrappedScript.Invoke(arguments);
                // Copy-back is skipped when the result field is anchored.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as a short. A boxed int, for example, would throw
                    // InvalidCastException here.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short held by the field: 0 if nothing was copied back, otherwise
                // what the script left in slot 0.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _OInt;
                /// <summary>
                /// Snapshot of the boolean input, taken from args[0].
                /// </summary>
                private bool _NBoolean;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Converts the boxed return value to a short. A null value throws
                    // InvalidCastException.
                    _OInt = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // Converts args[0] to bool. A non-zero number converts to true, and a string
                    // must parse as a boolean or a FormatException is thrown.
                    _NBoolean = ((bool)(System.Convert.ChangeType(args[0].Value, typeof(bool))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the short snapshot.
                        return _OInt;
                    }
                    set
                    {
                        // Keeps the snapshot in step with the value written.
                        _OInt = value;
                        // Writes the value into the inherited return Argument as well.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual bool inParam1
                {
                    get
                    {
                        // Read-only: handlers can inspect the boolean input but cannot replace it.
                        return _NBoolean;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnConvIntToBoolFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_conv_int_to_bool")]
        public class FnConvIntToBoolFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton backing _Instance for fn_conv_int_to_bool.
            /// </summary>
            private static FnConvIntToBoolFunction instance;
            /// <summary>
            /// Lazily created dictionary of user properties. It is empty unless a caller fills it.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Stays null until Documentation is first read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before-handlers are tagged with AttachType.Before when added.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal, shared in form with the After event.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After-handlers are tagged with AttachType.After when added.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call as the Before accessor.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnConvIntToBoolFunction class.
            /// </summary>
            private FnConvIntToBoolFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_conv_int_to_bool" through Forms and Functions on every access,
                    // never caching the Script.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_conv_int_to_bool"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnConvIntToBoolFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy creation behind the private constructor, so all callers share this
                        // one object.
                        instance = new FnConvIntToBoolFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Allocates the user-properties dictionary once, on first read.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Stores an empty string the first time Documentation is read.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Narrows the base-class Delegate to this class's handler type.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Each handler call receives a new snapshot and the proxy as sender.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public bool Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NInt)
            {
                // Two slots: the boolean result at 0 and the short input at 1.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[2];
                // The result starts as false, which is returned if the copy-back below is skipped.
                global::Microsoft.Dexterity.Bridge.Field<bool> __result = (false);
                // Result slot first, as the script expects.
                arguments[0] = PrimitiveToArgument(__result);
                // The short input fills slot 1.
                arguments[1] = PrimitiveToArgument(NInt);
                // Runs fn_conv_int_to_bool. On an exception nothing is copied back.
                WrappedScript.Invoke(arguments);
                // The copy-back is guarded by the anchoring check, as in the other proxies.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as bool. Any other boxed type throws InvalidCastException.
                    __result.Value = ((bool)(arguments[0].Value));
                }
                // Converts the field back to a plain bool for the caller.
                return ((bool)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned boolean.
                /// </summary>
                private bool _OBoolean;
                /// <summary>
                /// Snapshot of the short input from args[0].
                /// </summary>
                private short _NInt;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Convert.ChangeType to bool: a boxed 0 gives false and any other number gives
                    // true. Null throws InvalidCastException.
                    _OBoolean = ((bool)(System.Convert.ChangeType(returnValue.Value, typeof(bool))));
                    // Converts args[0] to short. A value such as 40000 would throw
                    // OverflowException.
                    _NInt = ((short)(System.Convert.ChangeType(args[0].Value, typeof(short))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual bool result
                {
                    get
                    {
                        // Returns the bool snapshot.
                        return _OBoolean;
                    }
                    set
                    {
                        // Refreshes the snapshot before the write-through below.
                        _OBoolean = value;
                        // Pushes the new bool into the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual short inParam1
                {
                    get
                    {
                        // Input exposed read-only; there is no setter.
                        return _NInt;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnCrystalEcrPrintExtrasFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_crystal_ecr_print_extras")]
        public class FnCrystalEcrPrintExtrasFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_crystal_ecr_print_extras proxy.
            /// </summary>
            private static FnCrystalEcrPrintExtrasFunction instance;
            /// <summary>
            /// Empty until a caller adds entries through UserProperties.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is first read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Adds Before-handlers with AttachType.Before.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Removes a handler by its delegate, whichever event it was added through.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // Adds After-handlers with AttachType.After.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal path as the Before event.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnCrystalEcrPrintExtrasFunction
            /// class.
            /// </summary>
            private FnCrystalEcrPrintExtrasFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Re-resolves "fn_crystal_ecr_print_extras" from the form's Functions on every
                    // access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_crystal_ecr_print_extras"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnCrystalEcrPrintExtrasFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Created on the first read; FormFunctions.FnCrystalEcrPrintExtras returns
                        // this object.
                        instance = new FnCrystalEcrPrintExtrasFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates and keeps the dictionary on first read.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback, stored once.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the stored delegate to this class's handler type.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Hands each handler a new snapshot of all nine inputs and the return value.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InReportName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InTitle, global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> InPrintToScreen, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InSortField, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NWhereStmt, global::Microsoft.Dexterity.Bridge.FieldArrayReadOnly<string> InBegCode, global::Microsoft.Dexterity.Bridge.FieldArrayReadOnly<string> InEndCode, global::Microsoft.Dexterity.Bridge.FieldReadOnly<System.DateTime> InBegDate, global::Microsoft.Dexterity.Bridge.FieldReadOnly<System.DateTime> InEndDate)
            {
                // Ten slots: the result at 0 and the nine inputs at 1 to 9, in parameter order
                // from InReportName through InEndDate.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[10];
                // The short result starts at 0 and is returned unchanged if not copied back.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // Scalar inputs are converted one by one in declaration order, so slot n holds the
                // nth parameter.
                arguments[1] = PrimitiveToArgument(InReportName);
                arguments[2] = PrimitiveToArgument(InTitle);
                arguments[3] = PrimitiveToArgument(InPrintToScreen);
                arguments[4] = PrimitiveToArgument(InSortField);
                // NWhereStmt takes slot 5, just before the two arrays.
                arguments[5] = PrimitiveToArgument(NWhereStmt);
                // InBegCode must have exactly 13 elements. A 12-element array throws
                // ArgumentException naming InBegCode before the script runs; slots 0 to 5 are
                // filled by then, but nothing has been invoked.
                if ((InBegCode.Length != 13))
                {
                    // The message comes from the Localizer with the array name and "13" filled in,
                    // and the second argument sets ParamName.
                    throw new System.ArgumentException(global::Microsoft.Dexterity.Bridge.Localizer.GetFormattedString("Array {0} has a different length then expected. Expected length is {1}.", "InBegCode", "13"), "InBegCode");
                }
                // Arrays go through ArrayOfPrimitivesToArgument rather than PrimitiveToArgument.
                arguments[6] = ArrayOfPrimitivesToArgument(InBegCode);
                // The same 13-element rule for InEndCode. It is checked only once InBegCode has
                // passed, so a caller with both arrays wrong sees only the InBegCode error.
                if ((InEndCode.Length != 13))
                {
                    // Same message pattern, naming InEndCode.
                    throw new System.ArgumentException(global::Microsoft.Dexterity.Bridge.Localizer.GetFormattedString("Array {0} has a different length then expected. Expected length is {1}.", "InEndCode", "13"), "InEndCode");
                }
                // Slot 7 receives the end-code array.
                arguments[7] = ArrayOfPrimitivesToArgument(InEndCode);
                // The two dates follow the arrays, in slots 8 and 9.
                arguments[8] = PrimitiveToArgument(InBegDate);
                arguments[9] = PrimitiveToArgument(InEndDate);
                // Runs the script only after both array checks have passed.
                WrappedScript.Invoke(arguments);
                // Only slot 0 is read back: every parameter here is read-only, so no inputs are
                // written back.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes the returned short from slot 0.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short from the field.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _IErr;
                /// <summary>
                /// The nine input snapshots follow, in args order 0 to 8.
                /// </summary>
                private string _InReportName;
                private string _InTitle;
                private bool _InPrintToScreen;
                private string _InSortField;
                private string _NWhereStmt;
                /// <summary>
                /// Array inputs are stored as read-only collections, so handlers can read the
                /// elements but not assign them.
                /// </summary>
                private System.Collections.ObjectModel.ReadOnlyCollection<string> _InBegCode;
                /// <summary>
                /// The end codes, held the same way as the begin codes.
                /// </summary>
                private System.Collections.ObjectModel.ReadOnlyCollection<string> _InEndCode;
                private System.DateTime _InBegDate;
                private System.DateTime _InEndDate;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return value converted to short; null throws InvalidCastException.
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // args[0] is the report name, one position below its Invoke slot.
                    _InReportName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    _InTitle = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                    // args[2] converted to bool for InPrintToScreen.
                    _InPrintToScreen = ((bool)(System.Convert.ChangeType(args[2].Value, typeof(bool))));
                    _InSortField = ((string)(System.Convert.ChangeType(args[3].Value, typeof(string))));
                    // args[4] is the where statement.
                    _NWhereStmt = ((string)(System.Convert.ChangeType(args[4].Value, typeof(string))));
                    // args[5] must hold an Argument[]; another type makes this cast throw
                    // InvalidCastException. The array is wrapped in SanScriptArray and then
                    // exposed through AsReadOnly.
                    _InBegCode = new global::Microsoft.Dexterity.Bridge.SanScriptArray<string>(((global::Microsoft.Dexterity.Bridge.Argument[])(args[5].Value))).AsReadOnly();
                    // The end-code array is read from args[6] in the same way.
                    _InEndCode = new global::Microsoft.Dexterity.Bridge.SanScriptArray<string>(((global::Microsoft.Dexterity.Bridge.Argument[])(args[6].Value))).AsReadOnly();
                    // args[7] converted to DateTime; a null value throws InvalidCastException.
                    _InBegDate = ((System.DateTime)(System.Convert.ChangeType(args[7].Value, typeof(System.DateTime))));
                    // args[8] converted to DateTime for the end date.
                    _InEndDate = ((System.DateTime)(System.Convert.ChangeType(args[8].Value, typeof(System.DateTime))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the short snapshot.
                        return _IErr;
                    }
                    set
                    {
                        // Updates the snapshot for later getter calls.
                        _IErr = value;
                        // Writes the value through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Report name, read-only.
                        return _InReportName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual string inParam2
                {
                    get
                    {
                        // Title, read-only.
                        return _InTitle;
                    }
                }
                
                /// <summary>
                /// Gets the InParam3 of the this instance.
                /// </summary>
                public virtual bool inParam3
                {
                    get
                    {
                        // Print-to-screen flag, read-only.
                        return _InPrintToScreen;
                    }
                }
                
                /// <summary>
                /// Gets the InParam4 of the this instance.
                /// </summary>
                public virtual string inParam4
                {
                    get
                    {
                        // Sort field, a single string in this function.
                        return _InSortField;
                    }
                }
                
                /// <summary>
                /// Gets the InParam5 of the this instance.
                /// </summary>
                public virtual string inParam5
                {
                    get
                    {
                        // Where statement, read-only.
                        return _NWhereStmt;
                    }
                }
                
                /// <summary>
                /// Gets the InParam6 of the this instance.
                /// </summary>
                public virtual System.Collections.ObjectModel.ReadOnlyCollection<string> inParam6
                {
                    get
                    {
                        // Read-only collection of the begin codes (13 elements when called through
                        // Invoke).
                        return _InBegCode;
                    }
                }
                
                /// <summary>
                /// Gets the InParam7 of the this instance.
                /// </summary>
                public virtual System.Collections.ObjectModel.ReadOnlyCollection<string> inParam7
                {
                    get
                    {
                        // Read-only collection of the end codes.
                        return _InEndCode;
                    }
                }
                
                /// <summary>
                /// Gets the InParam8 of the this instance.
                /// </summary>
                public virtual System.DateTime inParam8
                {
                    get
                    {
                        // Begin date snapshot.
                        return _InBegDate;
                    }
                }
                
                /// <summary>
                /// Gets the InParam9 of the this instance.
                /// </summary>
                public virtual System.DateTime inParam9
                {
                    get
                    {
                        // End date snapshot.
                        return _InEndDate;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnCrystalProjectPrintFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_crystal_project_print")]
        public class FnCrystalProjectPrintFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_crystal_project_print proxy.
            /// </summary>
            private static FnCrystalProjectPrintFunction instance;
            /// <summary>
            /// Lazily created user-properties dictionary.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration with AttachType.Before.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration with AttachType.After.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Shares the removal call with the Before event.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnCrystalProjectPrintFunction class.
            /// </summary>
            private FnCrystalProjectPrintFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_crystal_project_print" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_crystal_project_print"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnCrystalProjectPrintFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy creation behind the private constructor.
                        instance = new FnCrystalProjectPrintFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Allocates the dictionary on first read.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback, assigned once.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Narrows the Delegate to InvokeEventHandler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Each handler call gets a new snapshot built from args and returnValue.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InReportName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InTitle, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NWhereStmt, global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> InPrintToScreen, global::Microsoft.Dexterity.Bridge.FieldArrayReadOnly<string> InSortField, global::Microsoft.Dexterity.Bridge.FieldArrayReadOnly<string> InBegCode, global::Microsoft.Dexterity.Bridge.FieldArrayReadOnly<string> InEndCode, global::Microsoft.Dexterity.Bridge.FieldReadOnly<System.DateTime> InBegDate, global::Microsoft.Dexterity.Bridge.FieldReadOnly<System.DateTime> InEndDate)
            {
                // Ten slots, like fn_crystal_ecr_print_extras, but the order differs: NWhereStmt
                // is in slot 3, InPrintToScreen in slot 4, and InSortField is an array in slot 5.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[10];
                // The short result starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                arguments[1] = PrimitiveToArgument(InReportName);
                arguments[2] = PrimitiveToArgument(InTitle);
                // The where statement comes before the print flag in this function.
                arguments[3] = PrimitiveToArgument(NWhereStmt);
                // The boolean print flag goes into slot 4.
                arguments[4] = PrimitiveToArgument(InPrintToScreen);
                // InSortField must have exactly 5 elements. A 6-element array, for example, throws
                // ArgumentException naming InSortField before any array slot is filled or the
                // script runs.
                if ((InSortField.Length != 5))
                {
                    // Localized message naming InSortField with the expected length of 5.
                    throw new System.ArgumentException(global::Microsoft.Dexterity.Bridge.Localizer.GetFormattedString("Array {0} has a different length then expected. Expected length is {1}.", "InSortField", "5"), "InSortField");
                }
                // The sort-field array is converted for slot 5.
                arguments[5] = ArrayOfPrimitivesToArgument(InSortField);
                // InBegCode must have 13 elements, checked only after InSortField has passed.
                if ((InBegCode.Length != 13))
                {
                    // Message naming InBegCode and 13.
                    throw new System.ArgumentException(global::Microsoft.Dexterity.Bridge.Localizer.GetFormattedString("Array {0} has a different length then expected. Expected length is {1}.", "InBegCode", "13"), "InBegCode");
                }
                // The begin-code array fills slot 6.
                arguments[6] = ArrayOfPrimitivesToArgument(InBegCode);
                // InEndCode must also have 13 elements. It is the last check before the script
                // runs.
                if ((InEndCode.Length != 13))
                {
                    // Message naming InEndCode and 13.
                    throw new System.ArgumentException(global::Microsoft.Dexterity.Bridge.Localizer.GetFormattedString("Array {0} has a different length then expected. Expected length is {1}.", "InEndCode", "13"), "InEndCode");
                }
                // The end-code array fills slot 7.
                arguments[7] = ArrayOfPrimitivesToArgument(InEndCode);
                // The dates fill slots 8 and 9.
                arguments[8] = PrimitiveToArgument(InBegDate);
                arguments[9] = PrimitiveToArgument(InEndDate);
                // Runs the script after all three array checks have passed.
                WrappedScript.Invoke(arguments);
                // Only the result is read back; all inputs are read-only.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes the short from slot 0.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short result.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _IErr;
                private string _InReportName;
                private string _InTitle;
                /// <summary>
                /// Where statement, read from args[2] in this function's order.
                /// </summary>
                private string _NWhereStmt;
                /// <summary>
                /// Print flag, read from args[3].
                /// </summary>
                private bool _InPrintToScreen;
                /// <summary>
                /// Sort fields as a read-only collection, since the parameter is an array here.
                /// </summary>
                private System.Collections.ObjectModel.ReadOnlyCollection<string> _InSortField;
                private System.Collections.ObjectModel.ReadOnlyCollection<string> _InBegCode;
                private System.Collections.ObjectModel.ReadOnlyCollection<string> _InEndCode;
                private System.DateTime _InBegDate;
                private System.DateTime _InEndDate;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return converted to short.
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    _InReportName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    _InTitle = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                    // args[2] holds the where statement, matching Invoke slot 3 shifted down by
                    // one.
                    _NWhereStmt = ((string)(System.Convert.ChangeType(args[2].Value, typeof(string))));
                    // args[3] converted to bool.
                    _InPrintToScreen = ((bool)(System.Convert.ChangeType(args[3].Value, typeof(bool))));
                    // args[4] must hold an Argument[]; it is wrapped in SanScriptArray and made
                    // read-only.
                    _InSortField = new global::Microsoft.Dexterity.Bridge.SanScriptArray<string>(((global::Microsoft.Dexterity.Bridge.Argument[])(args[4].Value))).AsReadOnly();
                    // args[5] becomes the begin-code collection.
                    _InBegCode = new global::Microsoft.Dexterity.Bridge.SanScriptArray<string>(((global::Microsoft.Dexterity.Bridge.Argument[])(args[5].Value))).AsReadOnly();
                    // args[6] becomes the end-code collection.
                    _InEndCode = new global::Microsoft.Dexterity.Bridge.SanScriptArray<string>(((global::Microsoft.Dexterity.Bridge.Argument[])(args[6].Value))).AsReadOnly();
                    // args[7] converted to the begin date.
                    _InBegDate = ((System.DateTime)(System.Convert.ChangeType(args[7].Value, typeof(System.DateTime))));
                    // args[8] converted to the end date.
                    _InEndDate = ((System.DateTime)(System.Convert.ChangeType(args[8].Value, typeof(System.DateTime))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the short snapshot.
                        return _IErr;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _IErr = value;
                        // Writes the value through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Report name.
                        return _InReportName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual string inParam2
                {
                    get
                    {
                        // Title.
                        return _InTitle;
                    }
                }
                
                /// <summary>
                /// Gets the InParam3 of the this instance.
                /// </summary>
                public virtual string inParam3
                {
                    get
                    {
                        // The third input here is the where statement, unlike
                        // fn_crystal_ecr_print_extras.
                        return _NWhereStmt;
                    }
                }
                
                /// <summary>
                /// Gets the InParam4 of the this instance.
                /// </summary>
                public virtual bool inParam4
                {
                    get
                    {
                        // The fourth input is the print flag.
                        return _InPrintToScreen;
                    }
                }
                
                /// <summary>
                /// Gets the InParam5 of the this instance.
                /// </summary>
                public virtual System.Collections.ObjectModel.ReadOnlyCollection<string> inParam5
                {
                    get
                    {
                        // Read-only sort-field collection.
                        return _InSortField;
                    }
                }
                
                /// <summary>
                /// Gets the InParam6 of the this instance.
                /// </summary>
                public virtual System.Collections.ObjectModel.ReadOnlyCollection<string> inParam6
                {
                    get
                    {
                        // Read-only begin codes.
                        return _InBegCode;
                    }
                }
                
                /// <summary>
                /// Gets the InParam7 of the this instance.
                /// </summary>
                public virtual System.Collections.ObjectModel.ReadOnlyCollection<string> inParam7
                {
                    get
                    {
                        // Read-only end codes.
                        return _InEndCode;
                    }
                }
                
                /// <summary>
                /// Gets the InParam8 of the this instance.
                /// </summary>
                public virtual System.DateTime inParam8
                {
                    get
                    {
                        // Begin date.
                        return _InBegDate;
                    }
                }
                
                /// <summary>
                /// Gets the InParam9 of the this instance.
                /// </summary>
                public virtual System.DateTime inParam9
                {
                    get
                    {
                        // End date.
                        return _InEndDate;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnDatatypeConvFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_datatype_conv")]
        public class FnDatatypeConvFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_datatype_conv proxy.
            /// </summary>
            private static FnDatatypeConvFunction instance;
            /// <summary>
            /// User-properties dictionary, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Adds a Before-handler.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Removes by delegate.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // Adds an After-handler.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Removes by delegate, as in the Before event.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnDatatypeConvFunction class.
            /// </summary>
            private FnDatatypeConvFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Resolves "fn_datatype_conv" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_datatype_conv"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnDatatypeConvFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Creates the singleton the first time it is requested.
                        instance = new FnDatatypeConvFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // First read creates the empty dictionary.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // First read stores an empty string.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler to this class's delegate type.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Invokes the handler with a new snapshot.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NDataType)
            {
                // Two slots: the short result at 0 and the short NDataType input at 1.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[2];
                // The result defaults to 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // The input short fills slot 1.
                arguments[1] = PrimitiveToArgument(NDataType);
                // Runs fn_datatype_conv.
                WrappedScript.Invoke(arguments);
                // Copies the result back unless the field is anchored.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as short.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short; for example, a script leaving 3 in slot 0 makes this return
                // 3.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _IDataType;
                /// <summary>
                /// Snapshot of the NDataType input.
                /// </summary>
                private short _NDataType;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return value converted to short.
                    _IDataType = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // args[0] converted to short; out-of-range numbers throw OverflowException.
                    _NDataType = ((short)(System.Convert.ChangeType(args[0].Value, typeof(short))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _IDataType;
                    }
                    set
                    {
                        // Refreshes the snapshot.
                        _IDataType = value;
                        // Pushes the value into the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual short inParam1
                {
                    get
                    {
                        // Input, read-only.
                        return _NDataType;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnEcrPrintNoParmsFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_ecr_print_noParms")]
        public class FnEcrPrintNoParmsFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_ecr_print_noParms proxy.
            /// </summary>
            private static FnEcrPrintNoParmsFunction instance;
            /// <summary>
            /// Lazily created user-properties dictionary.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal as the Before event.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnEcrPrintNoParmsFunction class.
            /// </summary>
            private FnEcrPrintNoParmsFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_ecr_print_noParms" in the form's Functions on every access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_ecr_print_noParms"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnEcrPrintNoParmsFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnEcrPrintNoParmsFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Narrows the Delegate to InvokeEventHandler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Gives the handler a fresh snapshot of the four inputs and the result.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InReportName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InTitle, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NWhereStatement, global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> InPrintToScreen)
            {
                // Five slots: the short result, then report name, title, where statement and print
                // flag.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[5];
                // The result starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // Inputs are converted in declaration order into slots 1 to 4.
                arguments[1] = PrimitiveToArgument(InReportName);
                arguments[2] = PrimitiveToArgument(InTitle);
                arguments[3] = PrimitiveToArgument(NWhereStatement);
                // The boolean print flag is last, in slot 4.
                arguments[4] = PrimitiveToArgument(InPrintToScreen);
                // Runs the script; no array checks apply to this function.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes the short from slot 0.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short result.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _IErr;
                private string _InReportName;
                private string _InTitle;
                /// <summary>
                /// Where-statement snapshot, from args[2].
                /// </summary>
                private string _NWhereStatement;
                /// <summary>
                /// Print-flag snapshot, from args[3].
                /// </summary>
                private bool _InPrintToScreen;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return converted to short.
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // args[0] is the report name.
                    _InReportName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    _InTitle = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                    // args[2] is the where statement.
                    _NWhereStatement = ((string)(System.Convert.ChangeType(args[2].Value, typeof(string))));
                    // args[3] converted to bool.
                    _InPrintToScreen = ((bool)(System.Convert.ChangeType(args[3].Value, typeof(bool))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _IErr;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _IErr = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Report name.
                        return _InReportName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual string inParam2
                {
                    get
                    {
                        // Title.
                        return _InTitle;
                    }
                }
                
                /// <summary>
                /// Gets the InParam3 of the this instance.
                /// </summary>
                public virtual string inParam3
                {
                    get
                    {
                        // Where statement.
                        return _NWhereStatement;
                    }
                }
                
                /// <summary>
                /// Gets the InParam4 of the this instance.
                /// </summary>
                public virtual bool inParam4
                {
                    get
                    {
                        // Print flag.
                        return _InPrintToScreen;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnExecSqlFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_exec_sql")]
        public class FnExecSqlFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_exec_sql proxy.
            /// </summary>
            private static FnExecSqlFunction instance;
            /// <summary>
            /// User-properties dictionary, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration with AttachType.Before.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration with AttachType.After.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal path.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnExecSqlFunction class.
            /// </summary>
            private FnExecSqlFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_exec_sql" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_exec_sql"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnExecSqlFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy creation; FormFunctions.FnExecSql returns this object.
                        instance = new FnExecSqlFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary on first read.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Stores an empty string on first read.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler to this class's delegate type.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Each handler receives a new snapshot, including both in-out strings.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> Database, ref global::Microsoft.Dexterity.Bridge.Field<string> NSqlStatement, ref global::Microsoft.Dexterity.Bridge.Field<string> NoErrmsg)
            {
                // Four slots: the short result, Database, then the two ref fields NSqlStatement
                // and NoErrmsg, which the script may change.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[4];
                // The result starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // Database is read-only and is never copied back.
                arguments[1] = PrimitiveToArgument(Database);
                // NSqlStatement is passed by ref so that its value can be copied back after the
                // call.
                arguments[2] = PrimitiveToArgument(NSqlStatement);
                // NoErrmsg fills slot 3, likewise for copy-back.
                arguments[3] = PrimitiveToArgument(NoErrmsg);
                // Runs fn_exec_sql; on an exception neither ref field is updated.
                WrappedScript.Invoke(arguments);
                // Write-back runs in reverse slot order: NoErrmsg first, then NSqlStatement, then
                // the result. Each write is skipped if that field is anchored.
                if ((NoErrmsg.IsAnchored == false))
                {
                    // Unboxes slot 3 as string; a null slot value gives a null string.
                    NoErrmsg.Value = ((string)(arguments[3].Value));
                }
                // The SQL statement the script left in slot 2 replaces the caller's value when the
                // field is not anchored.
                if ((NSqlStatement.IsAnchored == false))
                {
                    // Casts slot 2 to string.
                    NSqlStatement.Value = ((string)(arguments[2].Value));
                }
                // The result is copied last.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes the short result from slot 0.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short result; the ref fields already carry any updated strings.
                return ((short)(__result));
            }
            
            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(string Database, ref string NSqlStatement, ref string NoErrmsg)
            {
                // Plain-string overload: each string is wrapped in a Bridge field through implicit
                // conversion so that the field-based overload can be reused.
                global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> t1 = Database;
                // Fresh fields wrap the caller's strings, so the copy-back above writes into these
                // temporaries.
                global::Microsoft.Dexterity.Bridge.Field<string> t2 = NSqlStatement;
                global::Microsoft.Dexterity.Bridge.Field<string> t3 = NoErrmsg;
                // Delegates to the field overload, which may replace t2 and t3 through ref.
                short result = this.Invoke(t1, ref t2, ref t3);
                // Copies the possibly updated statement back to the caller's ref string.
                NSqlStatement = t2;
                // Does the same for the message string.
                NoErrmsg = t3;
                // Returns the short the field overload produced.
                return result;
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _NoResult;
                private string _Database;
                /// <summary>
                /// In-out snapshot of the SQL statement, from args[1].
                /// </summary>
                private string _NSqlStatement;
                /// <summary>
                /// In-out snapshot of NoErrmsg, from args[2].
                /// </summary>
                private string _NoErrmsg;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return converted to short.
                    _NoResult = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // args[0] is the database name.
                    _Database = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    // args[1] is the statement; null stays null.
                    _NSqlStatement = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                    // args[2] is the NoErrmsg string.
                    _NoErrmsg = ((string)(System.Convert.ChangeType(args[2].Value, typeof(string))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _NoResult;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _NoResult = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Database name, read-only.
                        return _Database;
                    }
                }
                
                /// <summary>
                /// Gets or sets the InoutParam2 of the this instance.
                /// </summary>
                public virtual string inoutParam2
                {
                    get
                    {
                        // Returns the statement snapshot, including any value set through this
                        // object.
                        return _NSqlStatement;
                    }
                    set
                    {
                        // Keeps the snapshot in step with the write below.
                        _NSqlStatement = value;
                        // Writes into _arguments[1], the same index the constructor read the
                        // statement from.
                        _arguments[1].Value = value;
                    }
                }
                
                /// <summary>
                /// Gets or sets the InoutParam3 of the this instance.
                /// </summary>
                public virtual string inoutParam3
                {
                    get
                    {
                        // Returns the NoErrmsg snapshot.
                        return _NoErrmsg;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _NoErrmsg = value;
                        // Writes into _arguments[2], matching the constructor's read index.
                        _arguments[2].Value = value;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnExecSqlWithReturnFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_exec_sql_with_return")]
        public class FnExecSqlWithReturnFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_exec_sql_with_return proxy.
            /// </summary>
            private static FnExecSqlWithReturnFunction instance;
            /// <summary>
            /// User-properties dictionary, allocated lazily.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnExecSqlWithReturnFunction class.
            /// </summary>
            private FnExecSqlWithReturnFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Resolves "fn_exec_sql_with_return" on every access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_exec_sql_with_return"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnExecSqlWithReturnFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnExecSqlWithReturnFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary on first read.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Narrows the Delegate to this class's handler type.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Each handler receives a new snapshot of all eight parameters and the result.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> Database, ref global::Microsoft.Dexterity.Bridge.Field<string> NSqlStatement, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NWhichParameter, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NResultColumn, [System.Runtime.InteropServices.OptionalAttribute()] ref global::Microsoft.Dexterity.Bridge.Field<string> NReturnString, [System.Runtime.InteropServices.OptionalAttribute()] ref global::Microsoft.Dexterity.Bridge.Field<short> NReturnInteger, [System.Runtime.InteropServices.OptionalAttribute()] ref global::Microsoft.Dexterity.Bridge.Field<decimal> NReturnCurrency, [System.Runtime.InteropServices.OptionalAttribute()] ref global::Microsoft.Dexterity.Bridge.Field<System.DateTime> NReturnDate)
            {
                // Nine slots: result, Database, NSqlStatement, NWhichParameter, NResultColumn,
                // then the four optional return fields for string, short, decimal and date.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[9];
                // The result starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                arguments[1] = PrimitiveToArgument(Database);
                // NSqlStatement is a ref field and is copied back after the call.
                arguments[2] = PrimitiveToArgument(NSqlStatement);
                // NWhichParameter and NResultColumn are read-only shorts in slots 3 and 4.
                arguments[3] = PrimitiveToArgument(NWhichParameter);
                arguments[4] = PrimitiveToArgument(NResultColumn);
                // The optional return fields fill slots 5 to 8 and may be null; they are passed to
                // PrimitiveToArgument as they are.
                arguments[5] = PrimitiveToArgument(NReturnString);
                arguments[6] = PrimitiveToArgument(NReturnInteger);
                arguments[7] = PrimitiveToArgument(NReturnCurrency);
                arguments[8] = PrimitiveToArgument(NReturnDate);
                // Runs the script; on an exception none of the ref fields are updated.
                WrappedScript.Invoke(arguments);
                // Write-back goes in reverse slot order. A null optional field is skipped, so a
                // caller that passes null for NReturnDate gets nothing written for it.
                if (((NReturnDate != null) && (NReturnDate.IsAnchored == false)))
                {
                    // Unboxes slot 8 as DateTime; another boxed type throws InvalidCastException.
                    NReturnDate.Value = ((System.DateTime)(arguments[8].Value));
                }
                // The currency field is updated only when present and not anchored.
                if (((NReturnCurrency != null) && (NReturnCurrency.IsAnchored == false)))
                {
                    // Unboxes slot 7 as decimal.
                    NReturnCurrency.Value = ((decimal)(arguments[7].Value));
                }
                // The short return field follows the same null and anchoring rule.
                if (((NReturnInteger != null) && (NReturnInteger.IsAnchored == false)))
                {
                    // Unboxes slot 6 as short.
                    NReturnInteger.Value = ((short)(arguments[6].Value));
                }
                // The string return field follows the same null and anchoring rule.
                if (((NReturnString != null) && (NReturnString.IsAnchored == false)))
                {
                    // Casts slot 5 to string.
                    NReturnString.Value = ((string)(arguments[5].Value));
                }
                // NSqlStatement is not optional, so it is checked only for anchoring.
                if ((NSqlStatement.IsAnchored == false))
                {
                    // Casts slot 2 to string.
                    NSqlStatement.Value = ((string)(arguments[2].Value));
                }
                // The result is copied last.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as short.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short; the ref fields carry any values the script wrote.
                return ((short)(__result));
            }
            
            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(string Database, ref string NSqlStatement, short NWhichParameter, short NResultColumn, [System.Runtime.InteropServices.OptionalAttribute()] ref string NReturnString, [System.Runtime.InteropServices.OptionalAttribute()] ref System.Nullable<short> NReturnInteger, [System.Runtime.InteropServices.OptionalAttribute()] ref System.Nullable<decimal> NReturnCurrency, [System.Runtime.InteropServices.OptionalAttribute()] ref System.Nullable<System.DateTime> NReturnDate)
            {
                // Plain-value overload: wraps each value in a Bridge field and reuses the
                // field-based Invoke.
                global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> t1 = Database;
                global::Microsoft.Dexterity.Bridge.Field<string> t2 = NSqlStatement;
                global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> t3 = NWhichParameter;
                global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> t4 = NResultColumn;
                // The string return is wrapped by implicit conversion.
                global::Microsoft.Dexterity.Bridge.Field<string> t5 = NReturnString;
                // A nullable with no value becomes a null field, so the field overload skips its
                // copy-back. For example, a NReturnInteger of 7 becomes a Field<short> holding 7.
                global::Microsoft.Dexterity.Bridge.Field<short> t6 = ((NReturnInteger != null) ? ((global::Microsoft.Dexterity.Bridge.Field<short>)(NReturnInteger.Value)) : null);
                // The same rule applies to the currency nullable.
                global::Microsoft.Dexterity.Bridge.Field<decimal> t7 = ((NReturnCurrency != null) ? ((global::Microsoft.Dexterity.Bridge.Field<decimal>)(NReturnCurrency.Value)) : null);
                // The same rule applies to the date nullable.
                global::Microsoft.Dexterity.Bridge.Field<System.DateTime> t8 = ((NReturnDate != null) ? ((global::Microsoft.Dexterity.Bridge.Field<System.DateTime>)(NReturnDate.Value)) : null);
                // Delegates to the field overload, passing every ref field so that updates land in
                // the temporaries.
                short result = this.Invoke(t1, ref t2, t3, t4, ref t5, ref t6, ref t7, ref t8);
                // Copies the statement back to the caller.
                NSqlStatement = t2;
                // Copies the string return back.
                NReturnString = t5;
                // Assigns the short field back to the caller's nullable, which was null when
                // passed in as null.
                NReturnInteger = t6;
                NReturnCurrency = t7;
                NReturnDate = t8;
                // Returns the short from the field overload.
                return result;
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _NoResult;
                private string _Database;
                private string _NSqlStatement;
                /// <summary>
                /// NWhichParameter snapshot, from args[2].
                /// </summary>
                private short _NWhichParameter;
                /// <summary>
                /// NResultColumn snapshot, from args[3].
                /// </summary>
                private short _NResultColumn;
                /// <summary>
                /// The four optional returns follow, from args[4] to args[7].
                /// </summary>
                private string _NReturnString;
                private short _NReturnInteger;
                private decimal _NReturnCurrency;
                private System.DateTime _NReturnDate;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return converted to short.
                    _NoResult = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    _Database = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    _NSqlStatement = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                    // args[2] converted to short.
                    _NWhichParameter = ((short)(System.Convert.ChangeType(args[2].Value, typeof(short))));
                    // args[3] converted to short.
                    _NResultColumn = ((short)(System.Convert.ChangeType(args[3].Value, typeof(short))));
                    // args[4] to string; null stays null.
                    _NReturnString = ((string)(System.Convert.ChangeType(args[4].Value, typeof(string))));
                    // args[5] to short. A null here throws InvalidCastException, even though the
                    // field is optional in Invoke.
                    _NReturnInteger = ((short)(System.Convert.ChangeType(args[5].Value, typeof(short))));
                    // args[6] to decimal, with the same null rule.
                    _NReturnCurrency = ((decimal)(System.Convert.ChangeType(args[6].Value, typeof(decimal))));
                    // args[7] to DateTime, with the same null rule.
                    _NReturnDate = ((System.DateTime)(System.Convert.ChangeType(args[7].Value, typeof(System.DateTime))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _NoResult;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _NoResult = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Database name, read-only.
                        return _Database;
                    }
                }
                
                /// <summary>
                /// Gets or sets the InoutParam2 of the this instance.
                /// </summary>
                public virtual string inoutParam2
                {
                    get
                    {
                        // Statement snapshot.
                        return _NSqlStatement;
                    }
                    set
                    {
                        // Updates the statement snapshot.
                        _NSqlStatement = value;
                        // Writes into _arguments[1], the same index read in the constructor.
                        _arguments[1].Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam3 of the this instance.
                /// </summary>
                public virtual short inParam3
                {
                    get
                    {
                        // NWhichParameter, read-only.
                        return _NWhichParameter;
                    }
                }
                
                /// <summary>
                /// Gets the InParam4 of the this instance.
                /// </summary>
                public virtual short inParam4
                {
                    get
                    {
                        // NResultColumn, read-only.
                        return _NResultColumn;
                    }
                }
                
                /// <summary>
                /// Gets or sets the inoutOptionalParam5 of the this instance.
                /// </summary>
                public virtual string inoutOptionalParam5
                {
                    get
                    {
                        // Optional string return snapshot.
                        return _NReturnString;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _NReturnString = value;
                        // Writes into _arguments[4].
                        _arguments[4].Value = value;
                    }
                }
                
                /// <summary>
                /// Gets or sets the inoutOptionalParam6 of the this instance.
                /// </summary>
                public virtual short inoutOptionalParam6
                {
                    get
                    {
                        // Optional short return snapshot.
                        return _NReturnInteger;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _NReturnInteger = value;
                        // Writes into _arguments[5].
                        _arguments[5].Value = value;
                    }
                }
                
                /// <summary>
                /// Gets or sets the inoutOptionalParam7 of the this instance.
                /// </summary>
                public virtual decimal inoutOptionalParam7
                {
                    get
                    {
                        // Optional decimal return snapshot.
                        return _NReturnCurrency;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _NReturnCurrency = value;
                        // Writes into _arguments[6].
                        _arguments[6].Value = value;
                    }
                }
                
                /// <summary>
                /// Gets or sets the inoutOptionalParam8 of the this instance.
                /// </summary>
                public virtual System.DateTime inoutOptionalParam8
                {
                    get
                    {
                        // Optional date return snapshot.
                        return _NReturnDate;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _NReturnDate = value;
                        // Writes into _arguments[7], the last input index.
                        _arguments[7].Value = value;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnGetBatchActivityUserFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_get_batch_activity_user")]
        public class FnGetBatchActivityUserFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_get_batch_activity_user proxy.
            /// </summary>
            private static FnGetBatchActivityUserFunction instance;
            /// <summary>
            /// User-properties dictionary, allocated on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnGetBatchActivityUserFunction
            /// class.
            /// </summary>
            private FnGetBatchActivityUserFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_get_batch_activity_user" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_get_batch_activity_user"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnGetBatchActivityUserFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnGetBatchActivityUserFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler to this class's delegate type.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Each handler gets a fresh snapshot.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public string Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NCompanyName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchSource)
            {
                // Four slots: the string result and three read-only string inputs.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[4];
                // The string result starts as null, so null is returned if the copy-back is
                // skipped.
                global::Microsoft.Dexterity.Bridge.Field<string> __result = ((string)(null));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // The company name, batch number and batch source fill slots 1 to 3 in that order.
                arguments[1] = PrimitiveToArgument(NCompanyName);
                arguments[2] = PrimitiveToArgument(NBatchNumber);
                arguments[3] = PrimitiveToArgument(NBatchSource);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Casts slot 0 to string; a null slot keeps the result null.
                    __result.Value = ((string)(arguments[0].Value));
                }
                // Returns the string, which may be null.
                return ((string)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned string.
                /// </summary>
                private string _OUserId;
                /// <summary>
                /// The three input snapshots follow, from args[0] to args[2].
                /// </summary>
                private string _NCompanyName;
                private string _NBatchNumber;
                private string _NBatchSource;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Converting a null return to string yields null rather than throwing.
                    _OUserId = ((string)(System.Convert.ChangeType(returnValue.Value, typeof(string))));
                    // args[0] is the company name.
                    _NCompanyName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    // args[1] is the batch number.
                    _NBatchNumber = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                    // args[2] is the batch source.
                    _NBatchSource = ((string)(System.Convert.ChangeType(args[2].Value, typeof(string))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual string result
                {
                    get
                    {
                        // Returns the string snapshot.
                        return _OUserId;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _OUserId = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Company name.
                        return _NCompanyName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual string inParam2
                {
                    get
                    {
                        // Batch number.
                        return _NBatchNumber;
                    }
                }
                
                /// <summary>
                /// Gets the InParam3 of the this instance.
                /// </summary>
                public virtual string inParam3
                {
                    get
                    {
                        // Batch source.
                        return _NBatchSource;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnGetNextNoteFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_get_next_note")]
        public class FnGetNextNoteFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_get_next_note proxy.
            /// </summary>
            private static FnGetNextNoteFunction instance;
            /// <summary>
            /// User-properties dictionary, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnGetNextNoteFunction class.
            /// </summary>
            private FnGetNextNoteFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Resolves "fn_get_next_note" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_get_next_note"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnGetNextNoteFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnGetNextNoteFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Narrows the Delegate.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // The snapshot carries only the return value, since the function takes no inputs.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public decimal Invoke()
            {
                // One slot, holding only the decimal result.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[1];
                // Starts at decimal zero, which is returned if the copy-back is skipped.
                global::Microsoft.Dexterity.Bridge.Field<decimal> __result = new decimal(0);
                // The result is the only argument the script receives.
                arguments[0] = PrimitiveToArgument(__result);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as decimal; a boxed int would throw InvalidCastException.
                    __result.Value = ((decimal)(arguments[0].Value));
                }
                // Returns the decimal held by the field.
                return ((decimal)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// The only snapshot: the returned decimal.
                /// </summary>
                private decimal _ONoteIndex;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Converts the return to decimal; null throws InvalidCastException.
                    _ONoteIndex = ((decimal)(System.Convert.ChangeType(returnValue.Value, typeof(decimal))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual decimal result
                {
                    get
                    {
                        // Returns the decimal snapshot.
                        return _ONoteIndex;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _ONoteIndex = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnGetNextSequenceFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_get_next_sequence")]
        public class FnGetNextSequenceFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_get_next_sequence proxy.
            /// </summary>
            private static FnGetNextSequenceFunction instance;
            /// <summary>
            /// User-properties dictionary, allocated on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnGetNextSequenceFunction class.
            /// </summary>
            private FnGetNextSequenceFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_get_next_sequence" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_get_next_sequence"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnGetNextSequenceFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnGetNextSequenceFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Fresh snapshot for each handler call.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public int Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NTableName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NFieldName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NWhereStmt, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NKey, [System.Runtime.InteropServices.OptionalAttribute()] global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NIncrement, ref global::Microsoft.Dexterity.Bridge.Field<short> OResult)
            {
                // Seven slots: the int result, table name, field name, where statement, key,
                // optional increment, then the OResult short.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[7];
                // The int result starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<int> __result = ((int)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                arguments[1] = PrimitiveToArgument(NTableName);
                arguments[2] = PrimitiveToArgument(NFieldName);
                arguments[3] = PrimitiveToArgument(NWhereStmt);
                // NKey is a short in slot 4.
                arguments[4] = PrimitiveToArgument(NKey);
                // An omitted NIncrement arrives as null and is passed to PrimitiveToArgument as it
                // is.
                arguments[5] = PrimitiveToArgument(NIncrement);
                // OResult occupies the last slot so that the script can fill it.
                arguments[6] = PrimitiveToArgument(OResult);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // OResult is written back before the result, and only when it is not anchored.
                if ((OResult.IsAnchored == false))
                {
                    // Unboxes slot 6 as short.
                    OResult.Value = ((short)(arguments[6].Value));
                }
                // Then the int result.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as int; a boxed short would throw InvalidCastException.
                    __result.Value = ((int)(arguments[0].Value));
                }
                // Returns the int result.
                return ((int)(__result));
            }
            
            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public int Invoke(string NTableName, string NFieldName, string NWhereStmt, short NKey, [System.Runtime.InteropServices.OptionalAttribute()] System.Nullable<int> NIncrement, out short OResult)
            {
                // Plain-value overload: wraps each input in a read-only field.
                global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> t1 = NTableName;
                global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> t2 = NFieldName;
                global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> t3 = NWhereStmt;
                global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> t4 = NKey;
                // A null increment becomes a null field; a value such as 5 becomes a
                // FieldReadOnly<int> holding 5.
                global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> t5 = ((NIncrement != null) ? ((global::Microsoft.Dexterity.Bridge.FieldReadOnly<int>)(NIncrement.Value)) : null);
                // OResult is an out parameter, so it starts as a field holding 0 and the caller's
                // value is not read.
                global::Microsoft.Dexterity.Bridge.Field<short> t6 = new short();
                // Delegates to the field overload, which may replace t6 through ref.
                int result = this.Invoke(t1, t2, t3, t4, t5, ref t6);
                // Assigns the out parameter from the field, converting it back to short.
                OResult = t6;
                // Returns the int sequence value.
                return result;
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned int.
                /// </summary>
                private int _OSequence;
                private string _NTableName;
                private string _NFieldName;
                private string _NWhereStmt;
                private short _NKey;
                /// <summary>
                /// Increment snapshot, from args[4].
                /// </summary>
                private int _NIncrement;
                /// <summary>
                /// OResult snapshot, from args[5].
                /// </summary>
                private short _OResult;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return converted to int; null throws InvalidCastException.
                    _OSequence = ((int)(System.Convert.ChangeType(returnValue.Value, typeof(int))));
                    _NTableName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    _NFieldName = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                    _NWhereStmt = ((string)(System.Convert.ChangeType(args[2].Value, typeof(string))));
                    // args[3] converted to short.
                    _NKey = ((short)(System.Convert.ChangeType(args[3].Value, typeof(short))));
                    // args[4] converted to int. A null, as can follow an omitted increment, throws
                    // InvalidCastException here.
                    _NIncrement = ((int)(System.Convert.ChangeType(args[4].Value, typeof(int))));
                    // args[5] converted to short.
                    _OResult = ((short)(System.Convert.ChangeType(args[5].Value, typeof(short))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual int result
                {
                    get
                    {
                        // Returns the int snapshot.
                        return _OSequence;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _OSequence = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Table name.
                        return _NTableName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual string inParam2
                {
                    get
                    {
                        // Field name.
                        return _NFieldName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam3 of the this instance.
                /// </summary>
                public virtual string inParam3
                {
                    get
                    {
                        // Where statement.
                        return _NWhereStmt;
                    }
                }
                
                /// <summary>
                /// Gets the InParam4 of the this instance.
                /// </summary>
                public virtual short inParam4
                {
                    get
                    {
                        // Key.
                        return _NKey;
                    }
                }
                
                /// <summary>
                /// Gets the InOptionalParam5 of the this instance.
                /// </summary>
                public virtual int inOptionalParam5
                {
                    get
                    {
                        // Optional increment, read-only.
                        return _NIncrement;
                    }
                }
                
                /// <summary>
                /// Gets or sets the OutParam6 of the this instance.
                /// </summary>
                public virtual short outParam6
                {
                    get
                    {
                        // OResult snapshot.
                        return _OResult;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _OResult = value;
                        // Writes into _arguments[5], the index the constructor read OResult from.
                        _arguments[5].Value = value;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnMcDefStructureFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_mc_def_structure")]
        public class FnMcDefStructureFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_mc_def_structure proxy.
            /// </summary>
            private static FnMcDefStructureFunction instance;
            /// <summary>
            /// User-properties dictionary, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnMcDefStructureFunction class.
            /// </summary>
            private FnMcDefStructureFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_mc_def_structure" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_mc_def_structure"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnMcDefStructureFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnMcDefStructureFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // The snapshot wraps the composite return value.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public global::Microsoft.Dexterity.Applications.DynamicsDictionary.McDefStructureCompositeData Invoke()
            {
                // One slot, holding only the composite result.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[1];
                // The composite is built from the default Data value through a conversion, rather
                // than from a primitive.
                global::Microsoft.Dexterity.Applications.DynamicsDictionary.McDefStructureComposite __result = default(global::Microsoft.Dexterity.Applications.DynamicsDictionary.McDefStructureCompositeData);
                // Composite values use ToArgument instead of PrimitiveToArgument.
                arguments[0] = __result.ToArgument();
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Slot 0 must hold a ComponentValueCollection; FromResult then loads the
                    // composite from it.
                    __result.FromResult(((global::Microsoft.Dexterity.Bridge.ComponentValueCollection)(arguments[0].Value)));
                }
                // Converts the composite back to the Data type for the caller.
                return ((global::Microsoft.Dexterity.Applications.DynamicsDictionary.McDefStructureCompositeData)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// The only snapshot: the returned composite.
                /// </summary>
                private global::Microsoft.Dexterity.Applications.DynamicsDictionary.McDefStructureComposite _CmpMcdefStructure;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Builds a composite from the return value, which must be a
                    // ComponentValueCollection or the cast throws InvalidCastException.
                    _CmpMcdefStructure = new global::Microsoft.Dexterity.Applications.DynamicsDictionary.McDefStructureComposite(((global::Microsoft.Dexterity.Bridge.ComponentValueCollection)(returnValue.Value)));
                }
                
                /// <summary>
                /// Gets the Result of the this instance.
                /// </summary>
                public virtual global::Microsoft.Dexterity.Applications.DynamicsDictionary.McDefStructureComposite result
                {
                    get
                    {
                        // No setter, so handlers cannot replace the returned composite, unlike the
                        // other proxies in this form.
                        return _CmpMcdefStructure;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnNextNoteIndexFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_next_note_index")]
        public class FnNextNoteIndexFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_next_note_index proxy.
            /// </summary>
            private static FnNextNoteIndexFunction instance;
            /// <summary>
            /// User-properties dictionary, allocated on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnNextNoteIndexFunction class.
            /// </summary>
            private FnNextNoteIndexFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Resolves "fn_next_note_index" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_next_note_index"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnNextNoteIndexFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnNextNoteIndexFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // The snapshot carries only the int result.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public int Invoke()
            {
                // A single slot for the int result; the function takes no inputs.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[1];
                // Starts at 0, which is returned if the copy-back is skipped.
                global::Microsoft.Dexterity.Bridge.Field<int> __result = ((int)(0));
                // The result is the only argument.
                arguments[0] = PrimitiveToArgument(__result);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as int; a boxed decimal would throw InvalidCastException.
                    __result.Value = ((int)(arguments[0].Value));
                }
                // Returns the int result.
                return ((int)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned int.
                /// </summary>
                private int _LNoteIndex;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Converts the return to int; a value above 2147483647 throws
                    // OverflowException.
                    _LNoteIndex = ((int)(System.Convert.ChangeType(returnValue.Value, typeof(int))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual int result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _LNoteIndex;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _LNoteIndex = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnRebuildIndexesFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_rebuild_indexes")]
        public class FnRebuildIndexesFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_rebuild_indexes proxy.
            /// </summary>
            private static FnRebuildIndexesFunction instance;
            /// <summary>
            /// User-properties dictionary, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnRebuildIndexesFunction class.
            /// </summary>
            private FnRebuildIndexesFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_rebuild_indexes" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_rebuild_indexes"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnRebuildIndexesFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnRebuildIndexesFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // The snapshot carries only the short result.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke()
            {
                // One slot for the short result, with no inputs.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[1];
                // Starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // The result is the only argument.
                arguments[0] = PrimitiveToArgument(__result);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as short.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short result.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _IErr;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Converts the return to short; null throws InvalidCastException.
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _IErr;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _IErr = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnRemoveToolbarButtonsFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_remove_toolbar_buttons")]
        public class FnRemoveToolbarButtonsFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_remove_toolbar_buttons proxy.
            /// </summary>
            private static FnRemoveToolbarButtonsFunction instance;
            /// <summary>
            /// User-properties dictionary, allocated on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnRemoveToolbarButtonsFunction
            /// class.
            /// </summary>
            private FnRemoveToolbarButtonsFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Resolves "fn_remove_toolbar_buttons" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_remove_toolbar_buttons"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnRemoveToolbarButtonsFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnRemoveToolbarButtonsFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Fresh snapshot for each handler call.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NDictId, [System.Runtime.InteropServices.OptionalAttribute()] global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NCmdId, [System.Runtime.InteropServices.OptionalAttribute()] global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NCmdFormId)
            {
                // Four slots: the short result, NDictId, then the optional NCmdId and NCmdFormId.
                // NDictId comes first here, while fn_toolbar_button_exists puts it last.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[4];
                // The result starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // NDictId is required.
                arguments[1] = PrimitiveToArgument(NDictId);
                // An omitted NCmdId arrives as null and is passed along as it is.
                arguments[2] = PrimitiveToArgument(NCmdId);
                // The same applies to an omitted NCmdFormId.
                arguments[3] = PrimitiveToArgument(NCmdFormId);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as short.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short result.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _IErr;
                private int _NDictId;
                /// <summary>
                /// The optional command id snapshot.
                /// </summary>
                private int _NCmdId;
                /// <summary>
                /// The optional command form id snapshot.
                /// </summary>
                private int _NCmdFormId;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return converted to short.
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // args[0] converted to int.
                    _NDictId = ((int)(System.Convert.ChangeType(args[0].Value, typeof(int))));
                    // args[1] converted to int; a null from an omitted argument throws
                    // InvalidCastException here.
                    _NCmdId = ((int)(System.Convert.ChangeType(args[1].Value, typeof(int))));
                    // args[2] converted to int, with the same null rule.
                    _NCmdFormId = ((int)(System.Convert.ChangeType(args[2].Value, typeof(int))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _IErr;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _IErr = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual int inParam1
                {
                    get
                    {
                        // NDictId, read-only.
                        return _NDictId;
                    }
                }
                
                /// <summary>
                /// Gets the InOptionalParam2 of the this instance.
                /// </summary>
                public virtual int inOptionalParam2
                {
                    get
                    {
                        // Optional NCmdId, read-only.
                        return _NCmdId;
                    }
                }
                
                /// <summary>
                /// Gets the InOptionalParam3 of the this instance.
                /// </summary>
                public virtual int inOptionalParam3
                {
                    get
                    {
                        // Optional NCmdFormId, read-only.
                        return _NCmdFormId;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnRequiredFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_required")]
        public class FnRequiredFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_required proxy.
            /// </summary>
            private static FnRequiredFunction instance;
            /// <summary>
            /// User-properties dictionary, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnRequiredFunction class.
            /// </summary>
            private FnRequiredFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_required" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_required"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnRequiredFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnRequiredFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Fresh snapshot for each handler call.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public bool Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> AnyWindow, [System.Runtime.InteropServices.OptionalAttribute()] global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NMessage)
            {
                // Three slots: the bool result, AnyWindow, and the optional NMessage.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[3];
                // The result starts as false.
                global::Microsoft.Dexterity.Bridge.Field<bool> __result = (false);
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // AnyWindow is a required string.
                arguments[1] = PrimitiveToArgument(AnyWindow);
                // An omitted NMessage arrives as null.
                arguments[2] = PrimitiveToArgument(NMessage);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as bool.
                    __result.Value = ((bool)(arguments[0].Value));
                }
                // Returns the bool, which is false if nothing was copied back.
                return ((bool)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned bool.
                /// </summary>
                private bool _BErr;
                /// <summary>
                /// AnyWindow snapshot.
                /// </summary>
                private string _AnyWindow;
                /// <summary>
                /// Optional message snapshot.
                /// </summary>
                private string _NMessage;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Converts the return to bool; a boxed 0 gives false.
                    _BErr = ((bool)(System.Convert.ChangeType(returnValue.Value, typeof(bool))));
                    // args[0] is the window string.
                    _AnyWindow = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    // args[1] to string; a null from an omitted message stays null.
                    _NMessage = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual bool result
                {
                    get
                    {
                        // Returns the bool snapshot.
                        return _BErr;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _BErr = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Window string, read-only.
                        return _AnyWindow;
                    }
                }
                
                /// <summary>
                /// Gets the InOptionalParam2 of the this instance.
                /// </summary>
                public virtual string inOptionalParam2
                {
                    get
                    {
                        // Optional message, possibly null.
                        return _NMessage;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnRmWhereisDocFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_rm_whereis_doc")]
        public class FnRmWhereisDocFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_rm_whereis_doc proxy.
            /// </summary>
            private static FnRmWhereisDocFunction instance;
            /// <summary>
            /// User-properties dictionary, allocated on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnRmWhereisDocFunction class.
            /// </summary>
            private FnRmWhereisDocFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Resolves "fn_rm_whereis_doc" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_rm_whereis_doc"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnRmWhereisDocFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnRmWhereisDocFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Fresh snapshot for each handler call.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDocumentNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NDocType)
            {
                // Three slots: the short result, the document number string and the NDocType
                // short.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[3];
                // The result starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // The document number fills slot 1.
                arguments[1] = PrimitiveToArgument(NDocumentNumber);
                // NDocType fills slot 2.
                arguments[2] = PrimitiveToArgument(NDocType);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as short.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short result.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _IResult;
                /// <summary>
                /// Document number snapshot.
                /// </summary>
                private string _NDocumentNumber;
                /// <summary>
                /// Document type snapshot.
                /// </summary>
                private short _NDocType;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return converted to short.
                    _IResult = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // args[0] to string.
                    _NDocumentNumber = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    // args[1] to short; out-of-range values throw OverflowException.
                    _NDocType = ((short)(System.Convert.ChangeType(args[1].Value, typeof(short))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _IResult;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _IResult = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Document number, read-only.
                        return _NDocumentNumber;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual short inParam2
                {
                    get
                    {
                        // Document type, read-only.
                        return _NDocType;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnTestBitFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_test_bit")]
        public class FnTestBitFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_test_bit proxy.
            /// </summary>
            private static FnTestBitFunction instance;
            /// <summary>
            /// User-properties dictionary, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnTestBitFunction class.
            /// </summary>
            private FnTestBitFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_test_bit" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_test_bit"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnTestBitFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnTestBitFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Fresh snapshot for each handler call.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public string Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NContanier)
            {
                // Two slots: the string result and the short NContanier input.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[2];
                // The string result starts as null.
                global::Microsoft.Dexterity.Bridge.Field<string> __result = ((string)(null));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // The short input fills slot 1.
                arguments[1] = PrimitiveToArgument(NContanier);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Casts slot 0 to string; a null slot gives null.
                    __result.Value = ((string)(arguments[0].Value));
                }
                // Returns the string, which may be null.
                return ((string)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned string.
                /// </summary>
                private string _OBits;
                /// <summary>
                /// NContanier snapshot.
                /// </summary>
                private short _NContanier;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Converting a null return to string yields null.
                    _OBits = ((string)(System.Convert.ChangeType(returnValue.Value, typeof(string))));
                    // args[0] converted to short.
                    _NContanier = ((short)(System.Convert.ChangeType(args[0].Value, typeof(short))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual string result
                {
                    get
                    {
                        // Returns the string snapshot.
                        return _OBits;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _OBits = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual short inParam1
                {
                    get
                    {
                        // NContanier, read-only.
                        return _NContanier;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnToolbarButtonExistsFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_toolbar_button_exists")]
        public class FnToolbarButtonExistsFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_toolbar_button_exists proxy.
            /// </summary>
            private static FnToolbarButtonExistsFunction instance;
            /// <summary>
            /// User-properties dictionary, allocated on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnToolbarButtonExistsFunction
            /// class.
            /// </summary>
            private FnToolbarButtonExistsFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Resolves "fn_toolbar_button_exists" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_toolbar_button_exists"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnToolbarButtonExistsFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnToolbarButtonExistsFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Fresh snapshot for each handler call.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NCmdId, global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NCmdFormId, global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NDictId)
            {
                // Four slots: the short result, then NCmdId, NCmdFormId and NDictId, all required.
                // The dictionary id comes last here, first in fn_remove_toolbar_buttons.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[4];
                // The result starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // NCmdId fills slot 1.
                arguments[1] = PrimitiveToArgument(NCmdId);
                // NCmdFormId fills slot 2.
                arguments[2] = PrimitiveToArgument(NCmdFormId);
                // NDictId fills slot 3.
                arguments[3] = PrimitiveToArgument(NDictId);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as short.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short result.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _IErr;
                /// <summary>
                /// Command id snapshot, from args[0].
                /// </summary>
                private int _NCmdId;
                /// <summary>
                /// Command form id snapshot, from args[1].
                /// </summary>
                private int _NCmdFormId;
                /// <summary>
                /// Dictionary id snapshot, from args[2].
                /// </summary>
                private int _NDictId;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return converted to short.
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // args[0] converted to int.
                    _NCmdId = ((int)(System.Convert.ChangeType(args[0].Value, typeof(int))));
                    // args[1] converted to int.
                    _NCmdFormId = ((int)(System.Convert.ChangeType(args[1].Value, typeof(int))));
                    // args[2] converted to int.
                    _NDictId = ((int)(System.Convert.ChangeType(args[2].Value, typeof(int))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _IErr;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _IErr = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual int inParam1
                {
                    get
                    {
                        // NCmdId, read-only.
                        return _NCmdId;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual int inParam2
                {
                    get
                    {
                        // NCmdFormId, read-only.
                        return _NCmdFormId;
                    }
                }
                
                /// <summary>
                /// Gets the InParam3 of the this instance.
                /// </summary>
                public virtual int inParam3
                {
                    get
                    {
                        // NDictId, read-only.
                        return _NDictId;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnWriteSecurityActivityFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_write_security_activity")]
        public class FnWriteSecurityActivityFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_write_security_activity proxy.
            /// </summary>
            private static FnWriteSecurityActivityFunction instance;
            /// <summary>
            /// User-properties dictionary, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnWriteSecurityActivityFunction
            /// class.
            /// </summary>
            private FnWriteSecurityActivityFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_write_security_activity" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_write_security_activity"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnWriteSecurityActivityFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnWriteSecurityActivityFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Fresh snapshot for each handler call.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDescription, global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NInquiryType)
            {
                // Three slots: the short result, the description string and the NInquiryType int.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[3];
                // The result starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // The description fills slot 1.
                arguments[1] = PrimitiveToArgument(NDescription);
                // The int inquiry type fills slot 2.
                arguments[2] = PrimitiveToArgument(NInquiryType);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as short.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short result.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _IErr;
                /// <summary>
                /// Description snapshot.
                /// </summary>
                private string _NDescription;
                /// <summary>
                /// Inquiry type snapshot.
                /// </summary>
                private int _NInquiryType;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return converted to short.
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // args[0] to string.
                    _NDescription = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    // args[1] to int.
                    _NInquiryType = ((int)(System.Convert.ChangeType(args[1].Value, typeof(int))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _IErr;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _IErr = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Description, read-only.
                        return _NDescription;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual int inParam2
                {
                    get
                    {
                        // Inquiry type, read-only.
                        return _NInquiryType;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnWriteWindowSettingsFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_write_window_settings")]
        public class FnWriteWindowSettingsFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_write_window_settings proxy.
            /// </summary>
            private static FnWriteWindowSettingsFunction instance;
            /// <summary>
            /// User-properties dictionary, allocated on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnWriteWindowSettingsFunction
            /// class.
            /// </summary>
            private FnWriteWindowSettingsFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Resolves "fn_write_window_settings" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_write_window_settings"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnWriteWindowSettingsFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnWriteWindowSettingsFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Fresh snapshot for each handler call.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NFormName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NWindowName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NFieldName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NFieldSetting, [System.Runtime.InteropServices.OptionalAttribute()] global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NUserId)
            {
                // Six slots: the short result and five strings, namely form, window, field,
                // setting and the optional user id.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[6];
                // The result starts at 0.
                global::Microsoft.Dexterity.Bridge.Field<short> __result = ((short)(0));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // The form, window, field and setting strings fill slots 1 to 4 in declaration
                // order.
                arguments[1] = PrimitiveToArgument(NFormName);
                arguments[2] = PrimitiveToArgument(NWindowName);
                arguments[3] = PrimitiveToArgument(NFieldName);
                arguments[4] = PrimitiveToArgument(NFieldSetting);
                // An omitted NUserId arrives as null and is passed as it is.
                arguments[5] = PrimitiveToArgument(NUserId);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as short.
                    __result.Value = ((short)(arguments[0].Value));
                }
                // Returns the short result.
                return ((short)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned short.
                /// </summary>
                private short _IErr;
                /// <summary>
                /// Form, window, field and setting snapshots follow, from args[0] to args[3].
                /// </summary>
                private string _NFormName;
                private string _NWindowName;
                private string _NFieldName;
                private string _NFieldSetting;
                /// <summary>
                /// Optional user id snapshot, possibly null.
                /// </summary>
                private string _NUserId;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Return converted to short.
                    _IErr = ((short)(System.Convert.ChangeType(returnValue.Value, typeof(short))));
                    // args[0] is the form name.
                    _NFormName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    // args[1] is the window name.
                    _NWindowName = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                    // args[2] is the field name.
                    _NFieldName = ((string)(System.Convert.ChangeType(args[2].Value, typeof(string))));
                    // args[3] is the setting.
                    _NFieldSetting = ((string)(System.Convert.ChangeType(args[3].Value, typeof(string))));
                    // args[4] to string; null stays null when the user id was omitted.
                    _NUserId = ((string)(System.Convert.ChangeType(args[4].Value, typeof(string))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual short result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _IErr;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _IErr = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Form name.
                        return _NFormName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual string inParam2
                {
                    get
                    {
                        // Window name.
                        return _NWindowName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam3 of the this instance.
                /// </summary>
                public virtual string inParam3
                {
                    get
                    {
                        // Field name.
                        return _NFieldName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam4 of the this instance.
                /// </summary>
                public virtual string inParam4
                {
                    get
                    {
                        // Setting value.
                        return _NFieldSetting;
                    }
                }
                
                /// <summary>
                /// Gets the InOptionalParam5 of the this instance.
                /// </summary>
                public virtual string inOptionalParam5
                {
                    get
                    {
                        // Optional user id.
                        return _NUserId;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// FnZoomFormFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_zoom_form")]
        public class FnZoomFormFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the fn_zoom_form proxy.
            /// </summary>
            private static FnZoomFormFunction instance;
            /// <summary>
            /// User-properties dictionary, created on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the FnZoomFormFunction class.
            /// </summary>
            private FnZoomFormFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Looks up "fn_zoom_form" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["fn_zoom_form"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static FnZoomFormFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new FnZoomFormFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Fresh snapshot for each handler call.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public bool Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InFormName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InWindowName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InControlCode, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InControlInfo, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> InProductId)
            {
                // Six slots: the bool result, four strings for form, window, control code and
                // control info, then a short InProductId.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[6];
                // The result starts as false.
                global::Microsoft.Dexterity.Bridge.Field<bool> __result = (false);
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // The four strings fill slots 1 to 4 in declaration order.
                arguments[1] = PrimitiveToArgument(InFormName);
                arguments[2] = PrimitiveToArgument(InWindowName);
                arguments[3] = PrimitiveToArgument(InControlCode);
                arguments[4] = PrimitiveToArgument(InControlInfo);
                // The short product id fills the last slot.
                arguments[5] = PrimitiveToArgument(InProductId);
                // Runs the script.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Unboxes slot 0 as bool.
                    __result.Value = ((bool)(arguments[0].Value));
                }
                // Returns the bool result.
                return ((bool)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned bool.
                /// </summary>
                private bool _BResult;
                /// <summary>
                /// String snapshots follow, from args[0] to args[3].
                /// </summary>
                private string _InFormName;
                private string _InWindowName;
                private string _InControlCode;
                private string _InControlInfo;
                /// <summary>
                /// Product id snapshot, from args[4].
                /// </summary>
                private short _InProductId;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // Converts the return to bool; a non-zero number gives true.
                    _BResult = ((bool)(System.Convert.ChangeType(returnValue.Value, typeof(bool))));
                    // args[0] is the form name.
                    _InFormName = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    // args[1] is the window name.
                    _InWindowName = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                    // args[2] is the control code.
                    _InControlCode = ((string)(System.Convert.ChangeType(args[2].Value, typeof(string))));
                    // args[3] is the control info.
                    _InControlInfo = ((string)(System.Convert.ChangeType(args[3].Value, typeof(string))));
                    // args[4] converted to short.
                    _InProductId = ((short)(System.Convert.ChangeType(args[4].Value, typeof(short))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual bool result
                {
                    get
                    {
                        // Returns the bool snapshot.
                        return _BResult;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _BResult = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Form name.
                        return _InFormName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual string inParam2
                {
                    get
                    {
                        // Window name.
                        return _InWindowName;
                    }
                }
                
                /// <summary>
                /// Gets the InParam3 of the this instance.
                /// </summary>
                public virtual string inParam3
                {
                    get
                    {
                        // Control code.
                        return _InControlCode;
                    }
                }
                
                /// <summary>
                /// Gets the InParam4 of the this instance.
                /// </summary>
                public virtual string inParam4
                {
                    get
                    {
                        // Control info.
                        return _InControlInfo;
                    }
                }
                
                /// <summary>
                /// Gets the InParam5 of the this instance.
                /// </summary>
                public virtual short inParam5
                {
                    get
                    {
                        // Product id.
                        return _InProductId;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// RwReplaceAllFunction proxy class.
        /// </summary>
        [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("rw_replace_all")]
        public class RwReplaceAllFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
        {
            /// <summary>
            /// Static singleton for the rw_replace_all proxy.
            /// </summary>
            private static RwReplaceAllFunction instance;
            /// <summary>
            /// User-properties dictionary, allocated on demand.
            /// </summary>
            private System.Collections.Generic.Dictionary<string, string> userProperties;
            /// <summary>
            /// Null until Documentation is read.
            /// </summary>
            private string documentation;
            
            /// <summary>
            /// The event Invoke method issues BeforeOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeBeforeOriginal
            {
                add
                {
                    // Before registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove
                {
                    // Delegate-only removal.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// The event Invoke method issues AfterOriginal events.
            /// </summary>
            public event InvokeEventHandler InvokeAfterOriginal
            {
                add
                {
                    // After registration.
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove
                {
                    // Same removal call.
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Initializes a new instance of the RwReplaceAllFunction class.
            /// </summary>
            private RwReplaceAllFunction()
            {
            }
            
            /// <summary>
            /// Gets the wrapped script object.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
            {
                get
                {
                    // Resolves "rw_replace_all" on each access.
                    return
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_xCommonObjects"].Functions["rw_replace_all"];
                }
            }
            
            /// <summary>
            /// Gets an instance of this proxy class.
            /// </summary>
            [System.CLSCompliant(false)]
            public static RwReplaceAllFunction _Instance
            {
                get
                {
                    if ((instance == null))
                    {
                        // Lazy singleton creation.
                        instance = new RwReplaceAllFunction();
                    }
                    return instance;
                }
            }
            
            /// <summary>
            /// Invoked [user] Properties of this function as specified in the
            /// modifier.
            /// </summary>
            public System.Collections.Generic.Dictionary<string, string> UserProperties
            {
                get
                {
                    // Creates the dictionary once.
                    if ((this.userProperties == null))
                    {
                        System.Collections.Generic.Dictionary<string, string> __ = new System.Collections.Generic.Dictionary<string, string>();
                        
                        this.userProperties = __;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the [function: *] Documentation of this function as specified in the
            /// modifier.
            /// </summary>
            public string Documentation
            {
                get
                {
                    // Empty-string fallback.
                    if ((this.documentation == null))
                    {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }
            
            /// <summary>
            /// Invokes all eventhandlers.
            /// </summary>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
            {
                // Casts the handler.
                InvokeEventHandler eventHandler = ((InvokeEventHandler)(handler));
                // Fresh snapshot for each handler call.
                eventHandler(this, new InvokeEventArgs(args, returnValue));
            }

            /// <summary>
            /// Invoke the wrapped script.
            /// </summary>
            public string Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NString, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReplaceMe, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReplacedWith)
            {
                // Four slots: the string result, then NString, NReplaceMe and NReplacedWith in
                // that order.
                global::Microsoft.Dexterity.Bridge.Argument[] arguments = new global::Microsoft.Dexterity.Bridge.Argument[4];
                // The string result starts as null.
                global::Microsoft.Dexterity.Bridge.Field<string> __result = ((string)(null));
                // Result slot first.
                arguments[0] = PrimitiveToArgument(__result);
                // The source string fills slot 1.
                arguments[1] = PrimitiveToArgument(NString);
                // NReplaceMe fills slot 2.
                arguments[2] = PrimitiveToArgument(NReplaceMe);
                // NReplacedWith fills slot 3.
                arguments[3] = PrimitiveToArgument(NReplacedWith);
                // Runs the script; the string the caller gets back comes only from slot 0.
                WrappedScript.Invoke(arguments);
                // Copy-back guarded by the anchoring check.
                if ((__result.IsAnchored == false))
                {
                    // Casts slot 0 to string.
                    __result.Value = ((string)(arguments[0].Value));
                }
                // Returns the string, which is null if nothing was copied back.
                return ((string)(__result));
            }
            
            /// <summary>
            /// InvokeEventArgs class.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
            {
                /// <summary>
                /// Snapshot of the returned string.
                /// </summary>
                private string _SString;
                /// <summary>
                /// Source string snapshot.
                /// </summary>
                private string _NString;
                /// <summary>
                /// NReplaceMe snapshot.
                /// </summary>
                private string _NReplaceMe;
                /// <summary>
                /// NReplacedWith snapshot.
                /// </summary>
                private string _NReplacedWith;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
                        base(args, returnValue)
                {
                    // A null return converts to a null string.
                    _SString = ((string)(System.Convert.ChangeType(returnValue.Value, typeof(string))));
                    // args[0] is the source string.
                    _NString = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
                    // args[1] is NReplaceMe.
                    _NReplaceMe = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
                    // args[2] is NReplacedWith.
                    _NReplacedWith = ((string)(System.Convert.ChangeType(args[2].Value, typeof(string))));
                }
                
                /// <summary>
                /// Gets or sets the Result of the this instance.
                /// </summary>
                public virtual string result
                {
                    get
                    {
                        // Returns the snapshot.
                        return _SString;
                    }
                    set
                    {
                        // Updates the snapshot.
                        _SString = value;
                        // Writes through to the inherited return Argument.
                        _returnValue.Value = value;
                    }
                }
                
                /// <summary>
                /// Gets the InParam1 of the this instance.
                /// </summary>
                public virtual string inParam1
                {
                    get
                    {
                        // Source string, read-only.
                        return _NString;
                    }
                }
                
                /// <summary>
                /// Gets the InParam2 of the this instance.
                /// </summary>
                public virtual string inParam2
                {
                    get
                    {
                        // NReplaceMe, read-only.
                        return _NReplaceMe;
                    }
                }
                
                /// <summary>
                /// Gets the InParam3 of the this instance.
                /// </summary>
                public virtual string inParam3
                {
                    get
                    {
                        // NReplacedWith, read-only.
                        return _NReplacedWith;
                    }
                }
            }
            
            /// <summary>
            /// The method that will handle the invoke events.
            /// </summary>
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
        }
        
        /// <summary>
        /// Forms of the TWO_xCommonObjects dictionary form functions.
        /// </summary>
        public class FormFunctions
        {
            /// <summary>
            /// Initializes a new instance of the FormFunctions class.
            /// </summary>
            protected internal FormFunctions()
            {
            }
            
            /// <summary>
            /// Proxy for the [dictionary] Exists_IV_Document - Exists_IV_Document
            /// script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Exists_IV_Document")]
            public ExistsIvDocumentFunction ExistsIvDocument
            {
                // Returns the shared static proxy, so every FormFunctions object yields the same
                // one.
                get
                {
                    // The proxy is created on first access, through its own _Instance getter.
                    return ExistsIvDocumentFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_conv_bool_to_int -
            /// fn_conv_bool_to_int script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_conv_bool_to_int")]
            public FnConvBoolToIntFunction FnConvBoolToInt
            {
                get
                {
                    // Returns the shared FnConvBoolToInt singleton.
                    return FnConvBoolToIntFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_conv_int_to_bool -
            /// fn_conv_int_to_bool script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_conv_int_to_bool")]
            public FnConvIntToBoolFunction FnConvIntToBool
            {
                get
                {
                    // Returns the shared FnConvIntToBool singleton.
                    return FnConvIntToBoolFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_crystal_ecr_print_extras -
            /// fn_crystal_ecr_print_extras script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_crystal_ecr_print_extras")]
            public FnCrystalEcrPrintExtrasFunction FnCrystalEcrPrintExtras
            {
                get
                {
                    // Returns the shared FnCrystalEcrPrintExtras singleton.
                    return FnCrystalEcrPrintExtrasFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_crystal_project_print -
            /// fn_crystal_project_print script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_crystal_project_print")]
            public FnCrystalProjectPrintFunction FnCrystalProjectPrint
            {
                get
                {
                    // Returns the shared FnCrystalProjectPrint singleton.
                    return FnCrystalProjectPrintFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_datatype_conv - fn_datatype_conv
            /// script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_datatype_conv")]
            public FnDatatypeConvFunction FnDatatypeConv
            {
                get
                {
                    // Returns the shared FnDatatypeConv singleton.
                    return FnDatatypeConvFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_ecr_print_noParms - fn_ecr_print_noParms
            /// script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_ecr_print_noParms")]
            public FnEcrPrintNoParmsFunction FnEcrPrintNoParms
            {
                get
                {
                    // Returns the shared FnEcrPrintNoParms singleton.
                    return FnEcrPrintNoParmsFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_exec_sql - fn_exec_sql script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_exec_sql")]
            public FnExecSqlFunction FnExecSql
            {
                get
                {
                    // Returns the shared FnExecSql singleton, which has both field-based and
                    // plain-string Invoke overloads.
                    return FnExecSqlFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_exec_sql_with_return - fn_exec_sql_with_return
            /// script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_exec_sql_with_return")]
            public FnExecSqlWithReturnFunction FnExecSqlWithReturn
            {
                get
                {
                    // Returns the shared FnExecSqlWithReturn singleton.
                    return FnExecSqlWithReturnFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_get_batch_activity_user -
            /// fn_get_batch_activity_user script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_get_batch_activity_user")]
            public FnGetBatchActivityUserFunction FnGetBatchActivityUser
            {
                get
                {
                    // Returns the shared FnGetBatchActivityUser singleton.
                    return FnGetBatchActivityUserFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_get_next_note - fn_get_next_note
            /// script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_get_next_note")]
            public FnGetNextNoteFunction FnGetNextNote
            {
                get
                {
                    // Returns the shared FnGetNextNote singleton.
                    return FnGetNextNoteFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_get_next_sequence - fn_get_next_sequence
            /// script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_get_next_sequence")]
            public FnGetNextSequenceFunction FnGetNextSequence
            {
                get
                {
                    // Returns the shared FnGetNextSequence singleton.
                    return FnGetNextSequenceFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_mc_def_structure - fn_mc_def_structure
            /// script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_mc_def_structure")]
            public FnMcDefStructureFunction FnMcDefStructure
            {
                get
                {
                    // Returns the shared FnMcDefStructure singleton.
                    return FnMcDefStructureFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_next_note_index - fn_next_note_index
            /// script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_next_note_index")]
            public FnNextNoteIndexFunction FnNextNoteIndex
            {
                get
                {
                    // Returns the shared FnNextNoteIndex singleton.
                    return FnNextNoteIndexFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_rebuild_indexes - fn_rebuild_indexes
            /// script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_rebuild_indexes")]
            public FnRebuildIndexesFunction FnRebuildIndexes
            {
                get
                {
                    // Returns the shared FnRebuildIndexes singleton.
                    return FnRebuildIndexesFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_remove_toolbar_buttons -
            /// fn_remove_toolbar_buttons script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_remove_toolbar_buttons")]
            public FnRemoveToolbarButtonsFunction FnRemoveToolbarButtons
            {
                get
                {
                    // Returns the shared FnRemoveToolbarButtons singleton.
                    return FnRemoveToolbarButtonsFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_required - fn_required script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_required")]
            public FnRequiredFunction FnRequired
            {
                get
                {
                    // Returns the shared FnRequired singleton.
                    return FnRequiredFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_rm_whereis_doc - fn_rm_whereis_doc
            /// script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_rm_whereis_doc")]
            public FnRmWhereisDocFunction FnRmWhereisDoc
            {
                get
                {
                    // Returns the shared FnRmWhereisDoc singleton.
                    return FnRmWhereisDocFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_test_bit - fn_test_bit script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_test_bit")]
            public FnTestBitFunction FnTestBit
            {
                get
                {
                    // Returns the shared FnTestBit singleton.
                    return FnTestBitFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_toolbar_button_exists -
            /// fn_toolbar_button_exists script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_toolbar_button_exists")]
            public FnToolbarButtonExistsFunction FnToolbarButtonExists
            {
                get
                {
                    // Returns the shared FnToolbarButtonExists singleton.
                    return FnToolbarButtonExistsFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_write_security_activity -
            /// fn_write_security_activity script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_write_security_activity")]
            public FnWriteSecurityActivityFunction FnWriteSecurityActivity
            {
                get
                {
                    // Returns the shared FnWriteSecurityActivity singleton.
                    return FnWriteSecurityActivityFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_write_window_settings -
            /// fn_write_window_settings script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_write_window_settings")]
            public FnWriteWindowSettingsFunction FnWriteWindowSettings
            {
                get
                {
                    // Returns the shared FnWriteWindowSettings singleton.
                    return FnWriteWindowSettingsFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] fn_zoom_form - fn_zoom_form script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_zoom_form")]
            public FnZoomFormFunction FnZoomForm
            {
                get
                {
                    // Returns the shared FnZoomForm singleton.
                    return FnZoomFormFunction._Instance;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] rw_replace_all - rw_replace_all script.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("rw_replace_all")]
            public RwReplaceAllFunction RwReplaceAll
            {
                get
                {
                    // Returns the shared RwReplaceAll singleton.
                    return RwReplaceAllFunction._Instance;
                }
            }
        }
        
        /// <summary>
        /// Forms of the TWO_xCommonObjects dictionary form tables.
        /// </summary>
        public class FormTables
        {
            /// <summary>
            /// Each of these sixteen fields stays null until its getter is first read. They belong
            /// to this FormTables object, not to a static.
            /// </summary>
            private UprSetpAccountTable _UprSetpAccount;
            private TwoWindowSettingsMstrTable _TwoWindowSettingsMstr;
            private SyBatchActivityMstrTable _SyBatchActivityMstr;
            private IvTrxHistHdrTable _IvTrxHistHdr;
            private IvTrxWorkHdrTable _IvTrxWorkHdr;
            private IvTrxWorkLineTable _IvTrxWorkLine;
            private IvTrxHistLineTable _IvTrxHistLine;
            private RmSalesWorkTable _RmSalesWork;
            private RmKeysMstrTable _RmKeysMstr;
            private RmCashWorkTable _RmCashWork;
            private RmOpenTable _RmOpen;
            private RmHistoryTable _RmHistory;
            private SySecurityLogTable _SySecurityLog;
            private SyCmdBarButtonsTable _SyCmdBarButtons;
            private SyUserNotesMstrTable _SyUserNotesMstr;
            private TwoRegistrationTable _TwoRegistration;
            
            /// <summary>
            /// Initializes a new instance of the FormTables class.
            /// </summary>
            protected internal FormTables()
            {
            }
            
            /// <summary>
            /// Proxy for the [dictionary] UPR_SETP_Account - UPR_SETP_Account table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("UPR_SETP_Account")]
            public UprSetpAccountTable UprSetpAccount
            {
                // Lazy creation: the table proxy is built with the form name "TWO_xCommonObjects"
                // and reused on later reads.
                get
                {
                    // A null field means the table has not been requested yet.
                    if ((_UprSetpAccount == null))
                    {
                        // Passing the form name ties this table proxy to this form's copy of the
                        // table.
                        _UprSetpAccount = new UprSetpAccountTable("TWO_xCommonObjects");
                    }
                    // Later reads from the same FormTables return this object.
                    return _UprSetpAccount;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] TWO_Window_Settings_MSTR -
            /// TWO_Window_Settings_MSTR table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Window_Settings_MSTR")]
            public TwoWindowSettingsMstrTable TwoWindowSettingsMstr
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_TwoWindowSettingsMstr == null))
                    {
                        // Constructed with the form name, like every table in this collection.
                        _TwoWindowSettingsMstr = new TwoWindowSettingsMstrTable("TWO_xCommonObjects");
                    }
                    return _TwoWindowSettingsMstr;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] SY_Batch_Activity_MSTR -
            /// SY_Batch_Activity_MSTR table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("SY_Batch_Activity_MSTR")]
            public SyBatchActivityMstrTable SyBatchActivityMstr
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_SyBatchActivityMstr == null))
                    {
                        // Constructed with the form name.
                        _SyBatchActivityMstr = new SyBatchActivityMstrTable("TWO_xCommonObjects");
                    }
                    return _SyBatchActivityMstr;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] IV_TRX_HIST_HDR - IV_TRX_HIST_HDR table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("IV_TRX_HIST_HDR")]
            public IvTrxHistHdrTable IvTrxHistHdr
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_IvTrxHistHdr == null))
                    {
                        // Constructed with the form name.
                        _IvTrxHistHdr = new IvTrxHistHdrTable("TWO_xCommonObjects");
                    }
                    return _IvTrxHistHdr;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] IV_TRX_WORK_HDR - IV_TRX_WORK_HDR table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("IV_TRX_WORK_HDR")]
            public IvTrxWorkHdrTable IvTrxWorkHdr
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_IvTrxWorkHdr == null))
                    {
                        // Constructed with the form name.
                        _IvTrxWorkHdr = new IvTrxWorkHdrTable("TWO_xCommonObjects");
                    }
                    return _IvTrxWorkHdr;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] IV_TRX_WORK_LINE - IV_TRX_WORK_LINE table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("IV_TRX_WORK_LINE")]
            public IvTrxWorkLineTable IvTrxWorkLine
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_IvTrxWorkLine == null))
                    {
                        // Constructed with the form name.
                        _IvTrxWorkLine = new IvTrxWorkLineTable("TWO_xCommonObjects");
                    }
                    return _IvTrxWorkLine;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] IV_TRX_HIST_LINE - IV_TRX_HIST_LINE table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("IV_TRX_HIST_LINE")]
            public IvTrxHistLineTable IvTrxHistLine
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_IvTrxHistLine == null))
                    {
                        // Constructed with the form name.
                        _IvTrxHistLine = new IvTrxHistLineTable("TWO_xCommonObjects");
                    }
                    return _IvTrxHistLine;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] RM_Sales_WORK - RM_Sales_WORK table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("RM_Sales_WORK")]
            public RmSalesWorkTable RmSalesWork
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_RmSalesWork == null))
                    {
                        // Constructed with the form name.
                        _RmSalesWork = new RmSalesWorkTable("TWO_xCommonObjects");
                    }
                    return _RmSalesWork;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] RM_Keys_MSTR - RM_Keys_MSTR table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("RM_Keys_MSTR")]
            public RmKeysMstrTable RmKeysMstr
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_RmKeysMstr == null))
                    {
                        // Constructed with the form name.
                        _RmKeysMstr = new RmKeysMstrTable("TWO_xCommonObjects");
                    }
                    return _RmKeysMstr;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] RM_Cash_WORK - RM_Cash_WORK table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("RM_Cash_WORK")]
            public RmCashWorkTable RmCashWork
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_RmCashWork == null))
                    {
                        // Constructed with the form name.
                        _RmCashWork = new RmCashWorkTable("TWO_xCommonObjects");
                    }
                    return _RmCashWork;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] RM_OPEN - RM_OPEN table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("RM_OPEN")]
            public RmOpenTable RmOpen
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_RmOpen == null))
                    {
                        // Constructed with the form name.
                        _RmOpen = new RmOpenTable("TWO_xCommonObjects");
                    }
                    return _RmOpen;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] RM_HISTORY - RM_HISTORY table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("RM_HISTORY")]
            public RmHistoryTable RmHistory
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_RmHistory == null))
                    {
                        // Constructed with the form name.
                        _RmHistory = new RmHistoryTable("TWO_xCommonObjects");
                    }
                    return _RmHistory;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] SY_Security_Log - SY_Security_Log table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("SY_Security_Log")]
            public SySecurityLogTable SySecurityLog
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_SySecurityLog == null))
                    {
                        // Constructed with the form name.
                        _SySecurityLog = new SySecurityLogTable("TWO_xCommonObjects");
                    }
                    return _SySecurityLog;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] syCmdBarButtons - syCmdBarButtons table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("syCmdBarButtons")]
            public SyCmdBarButtonsTable SyCmdBarButtons
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_SyCmdBarButtons == null))
                    {
                        // Constructed with the form name.
                        _SyCmdBarButtons = new SyCmdBarButtonsTable("TWO_xCommonObjects");
                    }
                    return _SyCmdBarButtons;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] SY_User_Notes_MSTR - SY_User_Notes_MSTR
            /// table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("SY_User_Notes_MSTR")]
            public SyUserNotesMstrTable SyUserNotesMstr
            {
                get
                {
                    // Built on first read and reused afterward.
                    if ((_SyUserNotesMstr == null))
                    {
                        // Constructed with the form name.
                        _SyUserNotesMstr = new SyUserNotesMstrTable("TWO_xCommonObjects");
                    }
                    return _SyUserNotesMstr;
                }
            }
            
            /// <summary>
            /// Proxy for the [dictionary] TWO_Registration - TWO_Registration table.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Registration")]
            public TwoRegistrationTable TwoRegistration
            {
                get
                {
                    // Built on first read and reused afterward. It is the last of the sixteen
                    // lazily created table proxies.
                    if ((_TwoRegistration == null))
                    {
                        // Constructed with the form name.
                        _TwoRegistration = new TwoRegistrationTable("TWO_xCommonObjects");
                    }
                    // Returns the cached table proxy. A form proxy rebuilt after Dispose starts
                    // with a new, empty cache.
                    return _TwoRegistration;
                }
            }
        }
        
        /// <summary>
        /// Forms of the TWO_xCommonObjects dictionary form commands.
        /// </summary>
        public class FormCommands
        {
            /// <summary>
            /// Initializes a new instance of the FormCommands class.
            /// </summary>
            protected internal FormCommands()
            {
            }
        }
    }
}

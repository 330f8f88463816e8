/*
 * Exposes seven named procedures from the application dictionary as typed .NET wrappers built on
 * the Dexterity Bridge ProcedureBase class, and turns off warning 1591 (missing XML comments on
 * public members) until the restore after the namespace. Each wrapper class has one lazily created
 * shared instance, reached through _Instance. Its WrappedScript property looks up the script by
 * name, and Invoke packs the caller's values into an Argument array, runs the script, then copies
 * any in/out value back to the caller. Handlers attached through InvokeBeforeOriginal or
 * InvokeAfterOriginal are registered with the base class under a Before or After attach type. When
 * one fires, FireInvokeEvent casts it back to the class's own delegate type and passes an
 * InvokeEventArgs that reads the same argument array. The six classes that take arguments follow
 * one pattern: a string role id going in, and a short form count going both in and out.
 */
#pragma warning disable 1591

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    
    
    /// <summary>
    /// Procedure IG_CreateSecurityData
    /// </summary>
    public class IgCreateSecurityDataProcedure : Microsoft.Dexterity.Bridge.ProcedureBase
    {
        /// <summary>
        /// Holds the one shared wrapper for this procedure. It stays null until the first read of
        /// _Instance, and the same object is returned after that.
        /// </summary>
        private static IgCreateSecurityDataProcedure instance;
    
        /// <summary>
        /// Private constructor to prevent multiple instantiation.
        /// </summary>
        private IgCreateSecurityDataProcedure()
        {
        }
    
        /// <summary>
        /// Resolves the script on every read by its dictionary name from the Procedures collection
        /// of root.Dictionary, so no Script reference is kept in this class. The cast selects the
        /// string indexer of BaseNamedCollection&lt;Script&gt;.
        /// </summary>
        protected override Microsoft.Dexterity.Bridge.Script WrappedScript
        {
            get
            {
                return ((Microsoft.Dexterity.Bridge.BaseNamedCollection<Microsoft.Dexterity.Bridge.Script>)(root.Dictionary.Procedures))["IG_CreateSecurityData"];
            }
        }

        /// <summary>
        /// Invokes procedure IG_CreateSecurityData.
        /// </summary>

        public void Invoke()
        {
            // The procedure takes no parameters, so a zero-length array is passed to the script
            // instead of null.
            Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[0];
            this.WrappedScript.Invoke(arguments);
        
        }
        
        /// <summary>
        /// Handlers added here are registered through the base class with AttachType.Before,
        /// matching the event's name.
        /// </summary>
        public event InvokeEventHandler InvokeBeforeOriginal
        {
            add
            {
                AddEventHandler(value, Bridge.AttachType.Before);
            }
            remove
            {
                // Removal passes only the delegate and no attach type, so both events use the same
                // base call to detach.
                RemoveEventHandler(value);
            }
        }

        /// <summary>
        /// Handlers added here are registered with AttachType.After, so they are kept apart from
        /// handlers added through InvokeBeforeOriginal.
        /// </summary>
        public event InvokeEventHandler InvokeAfterOriginal
        {
            add
            {
                AddEventHandler(value, Bridge.AttachType.After);
            }
            remove
            {
                RemoveEventHandler(value);
            }
        }

        /// <summary>
        /// The base class supplies the handler as a plain Delegate. It is cast back to this class's
        /// InvokeEventHandler, and a delegate of any other type would throw InvalidCastException
        /// here.
        /// </summary>
        protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
        {
            InvokeEventHandler realHandler = (InvokeEventHandler)handler;
            realHandler(this, new InvokeEventArgs(args));
        }

        public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

        /// <summary>
        /// With no parameters to expose, this args type only passes the argument array on to
        /// ProcedureEventArgs.
        /// </summary>
        public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs
        {
            internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : base(args)
            {
            }
        }
        
        [System.CLSCompliant(false)]
        public static IgCreateSecurityDataProcedure _Instance
        {
            get
            {
                // Lazy creation: the first read builds the instance through the private
                // constructor, and later reads return the stored one.
                if (instance == null)
                {
                    instance = new IgCreateSecurityDataProcedure();
                }
                
                return instance;
            }
        }

        /// <summary>
        /// Free-form string pairs kept per wrapper instance. The field is null until UserProperties
        /// is first read.
        /// </summary>
        private System.Collections.Generic.Dictionary<string, string> userProperties;

        public System.Collections.Generic.Dictionary<string, string> UserProperties
        {
            get
            {
                // Creates the dictionary on first access, so callers can add entries without a
                // null check. It stays empty until something adds to it.
                if (this.userProperties == null)
                {
                    System.Collections.Generic.Dictionary<string, string> temp = new System.Collections.Generic.Dictionary<string, string>();
                    this.userProperties = temp;
                }
                
                return this.userProperties;
            }
        }

        private string documentation;

        public string Documentation
        {
            get
            {
                // The field is not assigned anywhere else in this class, so the getter replaces
                // null with a literal and never returns null.
                if (this.documentation == null)
                {
                    this.documentation = "";
                }
                
                return this.documentation;
            }
        }
    }
    
    /// <summary>
    /// Procedure IG_CreateSecurityData_Admin
    /// </summary>
    public class IgCreateSecurityDataAdminProcedure : Microsoft.Dexterity.Bridge.ProcedureBase
    {
        /// <summary>
        /// Shared instance for the Admin wrapper. Each wrapper class has its own static field, so
        /// the seven singletons are independent.
        /// </summary>
        private static IgCreateSecurityDataAdminProcedure instance;
    
        /// <summary>
        /// Private constructor to prevent multiple instantiation.
        /// </summary>
        private IgCreateSecurityDataAdminProcedure()
        {
        }
    
        /// <summary>
        /// Uses the same by-name lookup as the other wrappers, but with this procedure's own script
        /// name.
        /// </summary>
        protected override Microsoft.Dexterity.Bridge.Script WrappedScript
        {
            get
            {
                return ((Microsoft.Dexterity.Bridge.BaseNamedCollection<Microsoft.Dexterity.Bridge.Script>)(root.Dictionary.Procedures))["IG_CreateSecurityData_Admin"];
            }
        }

        /// <summary>
        /// Invokes procedure IG_CreateSecurityData_Admin.
        /// </summary>
        public void Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NRoleId, ref Microsoft.Dexterity.Bridge.Field<short> NoFormList)
        {
            // Builds one slot per script parameter, in script order: index 0 carries the role id
            // in, and index 1 carries the form count in and back out. Changing this order would
            // pass the values to the wrong parameters.
            Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
            arguments[0] = this.PrimitiveToArgument<string>(NRoleId);
            arguments[1] = this.PrimitiveToArgument<short>(NoFormList);
            // The script runs with this same array, so any value it writes to a parameter is found
            // afterward in the matching slot.
            this.WrappedScript.Invoke(arguments);
            // Copies the returned count back only when NoFormList is not anchored. The (short)
            // cast unboxes, so slot 1 must then hold a boxed short, or InvalidCastException is
            // thrown.
            if (!NoFormList.IsAnchored)
            {
                NoFormList.Value = (short) arguments[1].Value;
            }
        
        }
        
        /// <summary>
        /// Convenience overload for plain values. It wraps them in Bridge fields through implicit
        /// conversions, calls the field-based Invoke, and unwraps the result. Example: NoFormList 0
        /// goes in; if the script sets slot 1 to 5 and f1 is not anchored, f1.Value becomes 5 and
        /// the caller's variable ends as 5.
        /// </summary>
        public void Invoke(string NRoleId, ref short NoFormList)
        {
            Microsoft.Dexterity.Bridge.FieldReadOnly<string> f0 = NRoleId;
            Microsoft.Dexterity.Bridge.Field<short> f1 = NoFormList;
            this.Invoke(f0, ref f1);
            // Needed because f1 is a local wrapper: without this assignment, the caller's ref
            // short would keep its old value.
            NoFormList = f1;
        }
        
        public event InvokeEventHandler InvokeBeforeOriginal
        {
            add
            {
                // Before-handlers for this procedure are kept by the base class, separate from the
                // other wrappers' handlers.
                AddEventHandler(value, Bridge.AttachType.Before);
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
                AddEventHandler(value, Bridge.AttachType.After);
            }
            remove
            {
                // Detaches by delegate alone, just like the removal in InvokeBeforeOriginal.
                RemoveEventHandler(value);
            }
        }

        protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
        {
            InvokeEventHandler realHandler = (InvokeEventHandler)handler;
            // Each firing builds a new InvokeEventArgs from the current argument array, so
            // handlers see the values as they stand at that moment.
            realHandler(this, new InvokeEventArgs(args));
        }

        public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

        /// <summary>
        /// Gives handlers typed access to the two script arguments. It copies them into fields when
        /// it is constructed.
        /// </summary>
        public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs
        {
            private string _NRoleId;
            private short _NoFormList;

            internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : base(args)
            {
                // Convert.ChangeType turns whatever slot 1 holds into a short. For example, a
                // boxed int 7 becomes 7, but 40000 is outside the range of short and throws
                // OverflowException. Slot 0 is converted to string in the same way.
                this._NRoleId = ((string) (System.Convert.ChangeType(args[0].Value, typeof(string))));
                this._NoFormList = ((short) (System.Convert.ChangeType(args[1].Value, typeof(short))));
            }

            /// <summary>
            /// Read-only, matching the FieldReadOnly&lt;string&gt; parameter of Invoke: the role id
            /// goes into the script only.
            /// </summary>
            public virtual string inParam1
            {
                get
                {
                    return _NRoleId;
                }
            }

            public virtual short inoutParam2
            {
                get
                {
                    return _NoFormList;
                }
                // Writes the new count both to the cached field and to slot 1 of the base class's
                // _arguments, so the getter and the argument slot agree after a handler changes
                // it.
                set
                {
                    _NoFormList = value;
                    _arguments[1].Value = value;
                }
            }
        }
        
        [System.CLSCompliant(false)]
        public static IgCreateSecurityDataAdminProcedure _Instance
        {
            get
            {
                // Same lazy creation as the other wrappers: the instance is built once, on first
                // read.
                if (instance == null)
                {
                    instance = new IgCreateSecurityDataAdminProcedure();
                }
                
                return instance;
            }
        }

        private System.Collections.Generic.Dictionary<string, string> userProperties;

        /// <summary>
        /// A separate dictionary from the other wrappers, created on first read.
        /// </summary>
        public System.Collections.Generic.Dictionary<string, string> UserProperties
        {
            get
            {
                if (this.userProperties == null)
                {
                    System.Collections.Generic.Dictionary<string, string> temp = new System.Collections.Generic.Dictionary<string, string>();
                    this.userProperties = temp;
                }
                
                return this.userProperties;
            }
        }

        private string documentation;

        public string Documentation
        {
            get
            {
                // Returns a non-null string, since nothing else in the class ever sets the field.
                if (this.documentation == null)
                {
                    this.documentation = "";
                }
                
                return this.documentation;
            }
        }
    }
    
    /// <summary>
    /// Procedure IG_CreateSecurityData_Cards
    /// </summary>
    public class IgCreateSecurityDataCardsProcedure : Microsoft.Dexterity.Bridge.ProcedureBase
    {
        /// <summary>
        /// Shared instance of the Cards wrapper, set on the first read of _Instance.
        /// </summary>
        private static IgCreateSecurityDataCardsProcedure instance;
    
        /// <summary>
        /// Private constructor to prevent multiple instantiation.
        /// </summary>
        private IgCreateSecurityDataCardsProcedure()
        {
        }
    
        protected override Microsoft.Dexterity.Bridge.Script WrappedScript
        {
            get
            {
                // The script is found again by name on each access, so a missing name shows up
                // only when WrappedScript is read.
                return ((Microsoft.Dexterity.Bridge.BaseNamedCollection<Microsoft.Dexterity.Bridge.Script>)(root.Dictionary.Procedures))["IG_CreateSecurityData_Cards"];
            }
        }

        /// <summary>
        /// Invokes procedure IG_CreateSecurityData_Cards.
        /// </summary>
        public void Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NRoleId, ref Microsoft.Dexterity.Bridge.Field<short> NoFormList)
        {
            // Same two-slot layout as the Admin wrapper: the role id first, then the in/out form
            // count.
            Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
            arguments[0] = this.PrimitiveToArgument<string>(NRoleId);
            arguments[1] = this.PrimitiveToArgument<short>(NoFormList);
            this.WrappedScript.Invoke(arguments);
            // A NoFormList that is anchored is not assigned from slot 1 after the script returns.
            if (!NoFormList.IsAnchored)
            {
                NoFormList.Value = (short) arguments[1].Value;
            }
        
        }
        
        /// <summary>
        /// Converts the plain arguments to fields, delegates to the overload above, and copies f1
        /// back into the caller's short.
        /// </summary>
        public void Invoke(string NRoleId, ref short NoFormList)
        {
            Microsoft.Dexterity.Bridge.FieldReadOnly<string> f0 = NRoleId;
            Microsoft.Dexterity.Bridge.Field<short> f1 = NoFormList;
            this.Invoke(f0, ref f1);
            NoFormList = f1;
        }
        
        public event InvokeEventHandler InvokeBeforeOriginal
        {
            add
            {
                // Registered as a Before handler for this procedure's script only.
                AddEventHandler(value, Bridge.AttachType.Before);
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
                // Registered as an After handler. Removing it goes through the same delegate-only
                // call as removing a Before handler.
                AddEventHandler(value, Bridge.AttachType.After);
            }
            remove
            {
                RemoveEventHandler(value);
            }
        }

        protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
        {
            InvokeEventHandler realHandler = (InvokeEventHandler)handler;
            // Casts the stored delegate back to this class's handler type before calling it with a
            // new args object.
            realHandler(this, new InvokeEventArgs(args));
        }

        public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

        public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs
        {
            private string _NRoleId;
            private short _NoFormList;

            internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : base(args)
            {
                // Both slots are converted once, here. Later changes to the array are not seen by
                // the getters unless they go through the setter of inoutParam2.
                this._NRoleId = ((string) (System.Convert.ChangeType(args[0].Value, typeof(string))));
                this._NoFormList = ((short) (System.Convert.ChangeType(args[1].Value, typeof(short))));
            }

            public virtual string inParam1
            {
                get
                {
                    return _NRoleId;
                }
            }

            public virtual short inoutParam2
            {
                get
                {
                    return _NoFormList;
                }
                set
                {
                    _NoFormList = value;
                    // Keeps the argument slot in step with the cached field, so a handler's change
                    // is stored in the array and not only in this object.
                    _arguments[1].Value = value;
                }
            }
        }
        
        [System.CLSCompliant(false)]
        public static IgCreateSecurityDataCardsProcedure _Instance
        {
            get
            {
                // Creates the wrapper only if none exists yet.
                if (instance == null)
                {
                    instance = new IgCreateSecurityDataCardsProcedure();
                }
                
                return instance;
            }
        }

        private System.Collections.Generic.Dictionary<string, string> userProperties;

        public System.Collections.Generic.Dictionary<string, string> UserProperties
        {
            get
            {
                // Created lazily, so wrappers that never use properties never allocate a
                // dictionary.
                if (this.userProperties == null)
                {
                    System.Collections.Generic.Dictionary<string, string> temp = new System.Collections.Generic.Dictionary<string, string>();
                    this.userProperties = temp;
                }
                
                return this.userProperties;
            }
        }

        private string documentation;

        public string Documentation
        {
            get
            {
                if (this.documentation == null)
                {
                    // Null is replaced on first read, and the same string is returned after that.
                    this.documentation = "";
                }
                
                return this.documentation;
            }
        }
    }
    
    /// <summary>
    /// Procedure IG_CreateSecurityData_Inquiry
    /// </summary>
    public class IgCreateSecurityDataInquiryProcedure : Microsoft.Dexterity.Bridge.ProcedureBase
    {
        /// <summary>
        /// Shared instance of the Inquiry wrapper, independent of the other six.
        /// </summary>
        private static IgCreateSecurityDataInquiryProcedure instance;
    
        /// <summary>
        /// Private constructor to prevent multiple instantiation.
        /// </summary>
        private IgCreateSecurityDataInquiryProcedure()
        {
        }
    
        protected override Microsoft.Dexterity.Bridge.Script WrappedScript
        {
            get
            {
                // Looks up the Inquiry script by name at the moment of use.
                return ((Microsoft.Dexterity.Bridge.BaseNamedCollection<Microsoft.Dexterity.Bridge.Script>)(root.Dictionary.Procedures))["IG_CreateSecurityData_Inquiry"];
            }
        }

        /// <summary>
        /// Invokes procedure IG_CreateSecurityData_Inquiry.
        /// </summary>
        public void Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NRoleId, ref Microsoft.Dexterity.Bridge.Field<short> NoFormList)
        {
            // The argument order must match the script: the role id in slot 0, and the form count
            // in slot 1.
            Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
            arguments[0] = this.PrimitiveToArgument<string>(NRoleId);
            arguments[1] = this.PrimitiveToArgument<short>(NoFormList);
            this.WrappedScript.Invoke(arguments);
            // Unanchored fields receive the value the script left in slot 1. Anchored fields are
            // left unchanged by this method.
            if (!NoFormList.IsAnchored)
            {
                NoFormList.Value = (short) arguments[1].Value;
            }
        
        }
        
        /// <summary>
        /// Plain-value overload: implicit conversions wrap the values, and the result is copied
        /// back through the ref parameter.
        /// </summary>
        public void Invoke(string NRoleId, ref short NoFormList)
        {
            Microsoft.Dexterity.Bridge.FieldReadOnly<string> f0 = NRoleId;
            Microsoft.Dexterity.Bridge.Field<short> f1 = NoFormList;
            this.Invoke(f0, ref f1);
            NoFormList = f1;
        }
        
        public event InvokeEventHandler InvokeBeforeOriginal
        {
            add
            {
                // Handlers added through this event run as Before handlers of the Inquiry script.
                AddEventHandler(value, Bridge.AttachType.Before);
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
                // Handlers added through this event run as After handlers of the Inquiry script.
                AddEventHandler(value, Bridge.AttachType.After);
            }
            remove
            {
                RemoveEventHandler(value);
            }
        }

        protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
        {
            InvokeEventHandler realHandler = (InvokeEventHandler)handler;
            // The handler receives this wrapper as sender, together with typed access to the
            // arguments.
            realHandler(this, new InvokeEventArgs(args));
        }

        public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

        public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs
        {
            private string _NRoleId;
            private short _NoFormList;

            internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : base(args)
            {
                // A value in slot 1 that cannot be converted to short makes this constructor throw
                // before the handler is called.
                this._NRoleId = ((string) (System.Convert.ChangeType(args[0].Value, typeof(string))));
                this._NoFormList = ((short) (System.Convert.ChangeType(args[1].Value, typeof(short))));
            }

            public virtual string inParam1
            {
                get
                {
                    return _NRoleId;
                }
            }

            public virtual short inoutParam2
            {
                get
                {
                    return _NoFormList;
                }
                set
                {
                    _NoFormList = value;
                    // Sets the shared argument slot as well as the local copy, so the two stay the
                    // same.
                    _arguments[1].Value = value;
                }
            }
        }
        
        [System.CLSCompliant(false)]
        public static IgCreateSecurityDataInquiryProcedure _Instance
        {
            get
            {
                // Lazily builds the single Inquiry wrapper.
                if (instance == null)
                {
                    instance = new IgCreateSecurityDataInquiryProcedure();
                }
                
                return instance;
            }
        }

        private System.Collections.Generic.Dictionary<string, string> userProperties;

        public System.Collections.Generic.Dictionary<string, string> UserProperties
        {
            get
            {
                // Builds an empty dictionary on first access and reuses it afterward.
                if (this.userProperties == null)
                {
                    System.Collections.Generic.Dictionary<string, string> temp = new System.Collections.Generic.Dictionary<string, string>();
                    this.userProperties = temp;
                }
                
                return this.userProperties;
            }
        }

        private string documentation;

        public string Documentation
        {
            get
            {
                if (this.documentation == null)
                {
                    // Keeps Documentation from ever returning null.
                    this.documentation = "";
                }
                
                return this.documentation;
            }
        }
    }
    
    /// <summary>
    /// Procedure IG_CreateSecurityData_Rpts
    /// </summary>
    public class IgCreateSecurityDataRptsProcedure : Microsoft.Dexterity.Bridge.ProcedureBase
    {
        /// <summary>
        /// Shared instance of the Rpts wrapper, created through the private constructor.
        /// </summary>
        private static IgCreateSecurityDataRptsProcedure instance;
    
        /// <summary>
        /// Private constructor to prevent multiple instantiation.
        /// </summary>
        private IgCreateSecurityDataRptsProcedure()
        {
        }
    
        protected override Microsoft.Dexterity.Bridge.Script WrappedScript
        {
            get
            {
                // Resolves the Rpts script from the procedure collection by name on each access.
                return ((Microsoft.Dexterity.Bridge.BaseNamedCollection<Microsoft.Dexterity.Bridge.Script>)(root.Dictionary.Procedures))["IG_CreateSecurityData_Rpts"];
            }
        }

        /// <summary>
        /// Invokes procedure IG_CreateSecurityData_Rpts.
        /// </summary>
        public void Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NRoleId, ref Microsoft.Dexterity.Bridge.Field<short> NoFormList)
        {
            // Same two-slot packing as the other role-based wrappers.
            Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
            arguments[0] = this.PrimitiveToArgument<string>(NRoleId);
            arguments[1] = this.PrimitiveToArgument<short>(NoFormList);
            this.WrappedScript.Invoke(arguments);
            // Copies back only for unanchored fields. The cast requires slot 1 to hold a boxed
            // short.
            if (!NoFormList.IsAnchored)
            {
                NoFormList.Value = (short) arguments[1].Value;
            }
        
        }
        
        /// <summary>
        /// Wraps the plain values in fields and unwraps f1 afterward, so the caller sees any count
        /// the script returned.
        /// </summary>
        public void Invoke(string NRoleId, ref short NoFormList)
        {
            Microsoft.Dexterity.Bridge.FieldReadOnly<string> f0 = NRoleId;
            Microsoft.Dexterity.Bridge.Field<short> f1 = NoFormList;
            this.Invoke(f0, ref f1);
            NoFormList = f1;
        }
        
        public event InvokeEventHandler InvokeBeforeOriginal
        {
            add
            {
                // Before-attachment for the Rpts script.
                AddEventHandler(value, Bridge.AttachType.Before);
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
                // After-attachment for the Rpts script.
                AddEventHandler(value, Bridge.AttachType.After);
            }
            remove
            {
                RemoveEventHandler(value);
            }
        }

        protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
        {
            InvokeEventHandler realHandler = (InvokeEventHandler)handler;
            // Casting back to InvokeEventHandler fails for any delegate of another type that
            // reaches this method.
            realHandler(this, new InvokeEventArgs(args));
        }

        public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

        public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs
        {
            private string _NRoleId;
            private short _NoFormList;

            internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : base(args)
            {
                // The string and the short are converted from the argument slots at construction
                // time.
                this._NRoleId = ((string) (System.Convert.ChangeType(args[0].Value, typeof(string))));
                this._NoFormList = ((short) (System.Convert.ChangeType(args[1].Value, typeof(short))));
            }

            public virtual string inParam1
            {
                get
                {
                    return _NRoleId;
                }
            }

            public virtual short inoutParam2
            {
                get
                {
                    return _NoFormList;
                }
                set
                {
                    _NoFormList = value;
                    // Updates slot 1 so that the changed count is stored in the argument array as
                    // well as in the cached field.
                    _arguments[1].Value = value;
                }
            }
        }
        
        [System.CLSCompliant(false)]
        public static IgCreateSecurityDataRptsProcedure _Instance
        {
            get
            {
                // The instance is built on first use and reused after that.
                if (instance == null)
                {
                    instance = new IgCreateSecurityDataRptsProcedure();
                }
                
                return instance;
            }
        }

        private System.Collections.Generic.Dictionary<string, string> userProperties;

        public System.Collections.Generic.Dictionary<string, string> UserProperties
        {
            get
            {
                // Lazily created per-instance dictionary.
                if (this.userProperties == null)
                {
                    System.Collections.Generic.Dictionary<string, string> temp = new System.Collections.Generic.Dictionary<string, string>();
                    this.userProperties = temp;
                }
                
                return this.userProperties;
            }
        }

        private string documentation;

        public string Documentation
        {
            get
            {
                if (this.documentation == null)
                {
                    // Substitutes a literal when the field is null, so the getter never returns
                    // null.
                    this.documentation = "";
                }
                
                return this.documentation;
            }
        }
    }
    
    /// <summary>
    /// Procedure IG_CreateSecurityData_Setup
    /// </summary>
    public class IgCreateSecurityDataSetupProcedure : Microsoft.Dexterity.Bridge.ProcedureBase
    {
        /// <summary>
        /// Shared instance of the Setup wrapper.
        /// </summary>
        private static IgCreateSecurityDataSetupProcedure instance;
    
        /// <summary>
        /// Private constructor to prevent multiple instantiation.
        /// </summary>
        private IgCreateSecurityDataSetupProcedure()
        {
        }
    
        protected override Microsoft.Dexterity.Bridge.Script WrappedScript
        {
            get
            {
                // Finds the Setup script by name at each read.
                return ((Microsoft.Dexterity.Bridge.BaseNamedCollection<Microsoft.Dexterity.Bridge.Script>)(root.Dictionary.Procedures))["IG_CreateSecurityData_Setup"];
            }
        }

        /// <summary>
        /// Invokes procedure IG_CreateSecurityData_Setup.
        /// </summary>
          public void Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NRoleId, ref Microsoft.Dexterity.Bridge.Field<short> NoFormList)
        {
            // Slot 0 holds the role id and slot 1 the in/out count, in the order the script takes
            // its parameters.
            Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
            arguments[0] = this.PrimitiveToArgument<string>(NRoleId);
            arguments[1] = this.PrimitiveToArgument<short>(NoFormList);
            this.WrappedScript.Invoke(arguments);
            // Anchored fields are not written back here. Unanchored ones take the unboxed short
            // from slot 1.
            if (!NoFormList.IsAnchored)
            {
                NoFormList.Value = (short) arguments[1].Value;
            }
        
        }
        
        /// <summary>
        /// Converts the plain values to fields, calls the field-based overload, and assigns the
        /// result back to the ref short.
        /// </summary>
        public void Invoke(string NRoleId, ref short NoFormList)
        {
            Microsoft.Dexterity.Bridge.FieldReadOnly<string> f0 = NRoleId;
            Microsoft.Dexterity.Bridge.Field<short> f1 = NoFormList;
            this.Invoke(f0, ref f1);
            NoFormList = f1;
        }
        
        public event InvokeEventHandler InvokeBeforeOriginal
        {
            add
            {
                // Registers a Before handler with the base class.
                AddEventHandler(value, Bridge.AttachType.Before);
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
                // Registers an After handler with the base class.
                AddEventHandler(value, Bridge.AttachType.After);
            }
            remove
            {
                RemoveEventHandler(value);
            }
        }

        protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
        {
            InvokeEventHandler realHandler = (InvokeEventHandler)handler;
            // Calls the handler with a fresh typed view of the arguments.
            realHandler(this, new InvokeEventArgs(args));
        }

        public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

        public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs
        {
            private string _NRoleId;
            private short _NoFormList;

            internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : base(args)
            {
                // ChangeType accepts any convertible numeric type in slot 1, but throws when the
                // value does not fit in a short.
                this._NRoleId = ((string) (System.Convert.ChangeType(args[0].Value, typeof(string))));
                this._NoFormList = ((short) (System.Convert.ChangeType(args[1].Value, typeof(short))));
            }

            public virtual string inParam1
            {
                get
                {
                    return _NRoleId;
                }
            }

            public virtual short inoutParam2
            {
                get
                {
                    return _NoFormList;
                }
                set
                {
                    _NoFormList = value;
                    // Writing through this setter changes both the cached value and the argument
                    // slot.
                    _arguments[1].Value = value;
                }
            }
        }
        
        [System.CLSCompliant(false)]
        public static IgCreateSecurityDataSetupProcedure _Instance
        {
            get
            {
                if (instance == null)
                {
                    // Creates the Setup wrapper only once.
                    instance = new IgCreateSecurityDataSetupProcedure();
                }
                
                return instance;
            }
        }

        private System.Collections.Generic.Dictionary<string, string> userProperties;

        public System.Collections.Generic.Dictionary<string, string> UserProperties
        {
            get
            {
                if (this.userProperties == null)
                {
                    // Allocated on first read, and empty until a caller adds entries.
                    System.Collections.Generic.Dictionary<string, string> temp = new System.Collections.Generic.Dictionary<string, string>();
                    this.userProperties = temp;
                }
                
                return this.userProperties;
            }
        }

        private string documentation;

        public string Documentation
        {
            get
            {
                if (this.documentation == null)
                {
                    // Never left null after the first read.
                    this.documentation = "";
                }
                
                return this.documentation;
            }
        }
    }
    
    /// <summary>
    /// Procedure IG_CreateSecurityData_Trxs
    /// </summary>
    public class IgCreateSecurityDataTrxsProcedure : Microsoft.Dexterity.Bridge.ProcedureBase
    {
        /// <summary>
        /// Shared instance of the Trxs wrapper, the last of the seven.
        /// </summary>
        private static IgCreateSecurityDataTrxsProcedure instance;
    
        /// <summary>
        /// Private constructor to prevent multiple instantiation.
        /// </summary>
        private IgCreateSecurityDataTrxsProcedure()
        {
        }
    
        protected override Microsoft.Dexterity.Bridge.Script WrappedScript
        {
            get
            {
                // Looks up the Trxs script by name on every access.
                return ((Microsoft.Dexterity.Bridge.BaseNamedCollection<Microsoft.Dexterity.Bridge.Script>)(root.Dictionary.Procedures))["IG_CreateSecurityData_Trxs"];
            }
        }

        /// <summary>
        /// Invokes procedure IG_CreateSecurityData_Trxs.
        /// </summary>
        public void Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NRoleId, ref Microsoft.Dexterity.Bridge.Field<short> NoFormList)
        {
            // Uses the same parameter order as the other role-based procedures: the role id first,
            // then the count.
            Microsoft.Dexterity.Bridge.Argument[] arguments = new Microsoft.Dexterity.Bridge.Argument[2];
            arguments[0] = this.PrimitiveToArgument<string>(NRoleId);
            arguments[1] = this.PrimitiveToArgument<short>(NoFormList);
            this.WrappedScript.Invoke(arguments);
            // Writes the returned count into NoFormList only when it is not anchored. The cast
            // needs a boxed short in slot 1.
            if (!NoFormList.IsAnchored)
            {
                NoFormList.Value = (short) arguments[1].Value;
            }
        }
        
        
        /// <summary>
        /// Plain-value overload. For example, passing a count of 3 and getting back 8 from the
        /// script leaves the caller's variable at 8, provided f1 was not anchored.
        /// </summary>
        public void Invoke(string NRoleId, ref short NoFormList)
        {
            Microsoft.Dexterity.Bridge.FieldReadOnly<string> f0 = NRoleId;
            Microsoft.Dexterity.Bridge.Field<short> f1 = NoFormList;
            this.Invoke(f0, ref f1);
            NoFormList = f1;
        }
        
        public event InvokeEventHandler InvokeBeforeOriginal
        {
            add
            {
                // Before handler for the Trxs script.
                AddEventHandler(value, Bridge.AttachType.Before);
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
                // After handler for the Trxs script. Removal again passes only the delegate.
                AddEventHandler(value, Bridge.AttachType.After);
            }
            remove
            {
                RemoveEventHandler(value);
            }
        }

        protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
        {
            InvokeEventHandler realHandler = (InvokeEventHandler)handler;
            // Casts the stored Delegate back to InvokeEventHandler and calls it with typed
            // arguments.
            realHandler(this, new InvokeEventArgs(args));
        }

        public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

        public class InvokeEventArgs : Microsoft.Dexterity.Bridge.ProcedureEventArgs
        {
            private string _NRoleId;
            private short _NoFormList;

            internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args) : base(args)
            {
                // Reads the role id and the count once, converting each slot to its declared type.
                this._NRoleId = ((string) (System.Convert.ChangeType(args[0].Value, typeof(string))));
                this._NoFormList = ((short) (System.Convert.ChangeType(args[1].Value, typeof(short))));
            }

            public virtual string inParam1
            {
                get
                {
                    return _NRoleId;
                }
            }

            public virtual short inoutParam2
            {
                get
                {
                    return _NoFormList;
                }
                set
                {
                    _NoFormList = value;
                    // Updates both the cached count and slot 1 of the shared argument array.
                    _arguments[1].Value = value;
                }
            }
        }
        
        [System.CLSCompliant(false)]
        public static IgCreateSecurityDataTrxsProcedure _Instance
        {
            get
            {
                if (instance == null)
                {
                    // The first read builds the Trxs wrapper, and later reads return it.
                    instance = new IgCreateSecurityDataTrxsProcedure();
                }
                
                return instance;
            }
        }

        private System.Collections.Generic.Dictionary<string, string> userProperties;

        public System.Collections.Generic.Dictionary<string, string> UserProperties
        {
            get
            {
                if (this.userProperties == null)
                {
                    // Per-instance dictionary, created when first needed.
                    System.Collections.Generic.Dictionary<string, string> temp = new System.Collections.Generic.Dictionary<string, string>();
                    this.userProperties = temp;
                }
                
                return this.userProperties;
            }
        }

        private string documentation;

        public string Documentation
        {
            get
            {
                if (this.documentation == null)
                {
                    // Gives a non-null default the first time Documentation is read.
                    this.documentation = "";
                }
                
                return this.documentation;
            }
        }
    }
}
#pragma warning restore 1591

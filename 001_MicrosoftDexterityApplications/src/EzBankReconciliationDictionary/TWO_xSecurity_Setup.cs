/*
 * Wraps one dictionary form, its window of two list fields, and five form-level functions so that
 * .NET code can call those functions or hook their calls. Every proxy looks up its resource by
 * name through root.Dictionary.Forms, and each lookup uses the same form name. The form and each
 * function wrapper are lazily created static singletons. A call to a function's Invoke packs a
 * result slot and the inputs into an argument array, runs the wrapped script, and copies written
 * values back. Handlers attached before or after the script get an InvokeEventArgs built from the
 * same values, and its setters can change the result or the in-out values.
 */
#region Using Directives
using Dex = Microsoft.Dexterity.Bridge;
using System.Runtime.InteropServices;
using System;
using System.Collections.Generic;
using System.Diagnostics.CodeAnalysis;
using local=Microsoft.Dexterity.Applications.EzBankReconciliationDictionary;
using Microsoft.Dexterity.Applications;
using Microsoft.Dexterity.Applications.EzBankReconciliationDictionary; 
using Microsoft.Dexterity.Applications.DynamicsDictionary;


#endregion
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{

	/// <summary>
	/// Exposes the form's window and its function, procedure, table and command groups, and removes
	/// the form entry from the dictionary on Dispose.
	/// </summary>
	[Dex.OriginalNameAttribute("TWO_xSecurity_Setup")]
	public class TwoXSecuritySetupForm : Dex.FormProxy, IDisposable 
	{
	#region Private Members
	/// <summary>
	/// Shared by every caller of Instance; Dispose resets it to null so the next access builds a
	/// new proxy.
	/// </summary>
	private static TwoXSecuritySetupForm instance;
	private bool disposed;
	/// <summary>
	/// Built on first access to TwoXSecuritySetup and then reused for the life of this form proxy.
	/// </summary>
	private TwoXSecuritySetupWindow _TwoXSecuritySetup;
	#endregion
	#region IDisposable Members
	/// <summary>
	/// Passes true so the cleanup branch in the protected overload runs; a second call does nothing
	/// because Disposed_ is already set.
	/// </summary>
	public void Dispose()
	{
		Dispose(true);
	}

	/// <summary>
	/// Cleanup runs only when managedResources is true and this instance has not been disposed yet;
	/// a call with false changes nothing.
	/// </summary>
	protected virtual void Dispose(bool managedResources)
	{
		if (managedResources && (!Disposed_))
		{
			// Looks the form up by name again and removes that entry from the dictionary's Forms
			// collection before marking this proxy disposed.
			root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_xSecurity_Setup"]);
			Disposed_ = true;
			// Clearing the static field means Instance will build a fresh TwoXSecuritySetupForm on
			// its next use, with its own disposed flag set to false.
			instance = null;
		}
	}
	#endregion
	/// <summary>
	/// The four group objects are built once per form proxy in the field initializers below, so
	/// these getters always return the same objects for this instance.
	/// </summary>
	public FormProcedures Procedures { get { return procedures; } }
	public FormFunctions Functions { get { return functions; } }
	public FormTables Tables { get { return tables; } }
	public FormCommands Commands { get { return commands; } }
	private FormProcedures procedures = new FormProcedures();
	private FormFunctions functions = new FormFunctions();
	private FormTables tables = new FormTables();
	private FormCommands commands = new FormCommands();
	/// <summary>
	/// Binds the proxy to the form named "TWO_xSecurity_Setup"; the constructor is protected, so
	/// outside code reaches it through Instance.
	/// </summary>
	protected TwoXSecuritySetupForm() : base(root.Dictionary.Forms["TWO_xSecurity_Setup"])
	{
	}
	#region Properties
	/// <summary>
	/// Creates the form proxy on the first read, when the field is null, and returns the same
	/// object after that until Dispose clears it.
	/// </summary>
	internal static TwoXSecuritySetupForm Instance { get { if(instance == null) instance = new TwoXSecuritySetupForm(); return instance; } }
	private bool Disposed_{ get { return disposed; } set { disposed = value; } }
	/// <summary>
	/// The window proxy is created on first read and cached in _TwoXSecuritySetup, so repeated
	/// reads return one object.
	/// </summary>
	[Dex.OriginalNameAttribute("TWO_xSecurity_Setup")]
	public TwoXSecuritySetupWindow TwoXSecuritySetup { get { if (_TwoXSecuritySetup == null) _TwoXSecuritySetup = new TwoXSecuritySetupWindow(); return _TwoXSecuritySetup; } }
	#endregion
	#region Windows
	/// <summary>
	/// Window proxy for the window of the same name inside the form; its two list properties reach
	/// the fields through fresh name lookups.
	/// </summary>
	[Dex.OriginalNameAttribute("TWO_xSecurity_Setup")]
	public class TwoXSecuritySetupWindow : Dex.WindowProxy
	{
	protected internal TwoXSecuritySetupWindow() : base(root.Dictionary.Forms["TWO_xSecurity_Setup"].Windows["TWO_xSecurity_Setup"])
	{
	}
	#region Fields
	/// <summary>
	/// Each read looks the field up by name again and casts it to a single-select list with short
	/// values; a field of another type makes the cast throw InvalidCastException.
	/// </summary>
	[Dex.OriginalNameAttribute("(L) Display_Names")]
	public Dex.SingleSelectList<short> LocalDisplayNames { get { return (Dex.SingleSelectList<short>)root.Dictionary.Forms["TWO_xSecurity_Setup"].Windows["TWO_xSecurity_Setup"].Fields["(L) Display_Names"]; } }
	/// <summary>
	/// Same lookup and cast as LocalDisplayNames, for the second list field on the same window.
	/// </summary>
	[Dex.OriginalNameAttribute("(L) Tech_Names")]
	public Dex.SingleSelectList<short> LocalTechNames { get { return (Dex.SingleSelectList<short>)root.Dictionary.Forms["TWO_xSecurity_Setup"].Windows["TWO_xSecurity_Setup"].Fields["(L) Tech_Names"]; } }
	#endregion
	}
	#endregion
	/// <summary>
	/// Holds no members, so the Procedures property offers nothing to call.
	/// </summary>
	public class FormProcedures
	{
	protected internal FormProcedures()
	{
	}
	}
	#region Functions
	/// <summary>
	/// 		INPUTS       - report (form) name
	/// 			     - dict id
	/// 			     - product id
	/// 			     - resource id
	/// 
	/// 		RETURN       - MBS error code
	/// 	
	/// </summary>
	public class FnAltReportSecurityFunction : Dex.FunctionBase
	{
		/// <summary>
		/// One wrapper per process; _Instance creates it on first read, and FormFunctions hands out
		/// this same object.
		/// </summary>
		private static FnAltReportSecurityFunction instance;
		private Dictionary<string, string> userProperties;
		private string documentation;
		#region Events
		/// <summary>
		/// Handlers added here run before the wrapped script and those added to InvokeAfterOriginal
		/// run after it; both go through AddEventHandler with the matching attach type.
		/// </summary>
		public event InvokeEventHandler InvokeBeforeOriginal { add { AddEventHandler(value, Dex.AttachType.Before); } remove { RemoveEventHandler(value); } }
		public event InvokeEventHandler InvokeAfterOriginal { add { AddEventHandler(value, Dex.AttachType.After); } remove { RemoveEventHandler(value); } }
		#endregion
		#region Constructor
		private FnAltReportSecurityFunction(): base()
		{
		}
		#endregion
		/// <summary>
		/// Each read fetches the script named "fn_alt_report_security" from the form's Functions
		/// collection.
		/// </summary>
		protected override Dex.Script WrappedScript { get { return root.Dictionary.Forms["TWO_xSecurity_Setup"].Functions["fn_alt_report_security"]; } }
		#region Properties
		[CLSCompliant(false)]
		public static FnAltReportSecurityFunction _Instance { get { if(instance == null) instance = new FnAltReportSecurityFunction(); return instance; } }
		/// <summary>
		/// Created empty on first read and kept for the life of the singleton, so values stored
		/// here are shared by every user of the wrapper.
		/// </summary>
		public Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new Dictionary<string, string>(); return userProperties; } }
		/// <summary>
		/// Nothing in this code assigns documentation, so the getter returns an empty string.
		/// </summary>
		public string Documentation {get{ if(documentation == null) documentation = ""; return documentation;}}
		#endregion
		#region Methods
		/// <summary>
		/// Each call builds a new InvokeEventArgs from the current argument values, so a handler
		/// sees the values left by any earlier setter calls on the same arguments.
		/// </summary>
		protected override void FireInvokeEvent(Dex.Argument[] args, Dex.Argument returnValue, Delegate handler)
		{
			InvokeEventHandler typedHandler = (InvokeEventHandler)handler;
			typedHandler(this, new InvokeEventArgs(args, returnValue));
		}
		/// <summary>
		/// Argument slot 0 holds the result and the four inputs follow in order. For example, a
		/// name with dictionary id 0 gives slots [0]=0, [1]=name, [2]=0, [3] and [4] from the
		/// optional fields.
		/// </summary>
		public short Invoke(Dex.FieldReadOnly<string> NFormName, Dex.FieldReadOnly<short> NDictId, [Optional] Dex.FieldReadOnly<short> NProductId, [Optional] Dex.FieldReadOnly<short> NResId)
		{
			Dex.Argument[] arguments = new Dex.Argument[5];
			// The result starts at 0 and is passed as slot 0 so the script can write its error
			// code into it.
			Dex.Field<short> OErr = (short) 0;
			arguments[0] = (PrimitiveToArgument(OErr));
			arguments[1] = (PrimitiveToArgument(NFormName));
			arguments[2] = (PrimitiveToArgument(NDictId));
			arguments[3] = (PrimitiveToArgument(NProductId));
			arguments[4] = (PrimitiveToArgument(NResId));
			WrappedScript.Invoke(arguments);
			// The result is read back from slot 0 only when the field is not anchored; the cast
			// needs that slot to hold a short.
			if(!OErr.IsAnchored) OErr.Value = (short)arguments[0].Value;
			return OErr;
		}
		#endregion
		#region Event Handling
		/// <summary>
		/// The event's args array holds only the inputs, without the result slot. Its index 0 is
		/// the form name, while the same value sits in slot 1 of the array that Invoke builds.
		/// </summary>
		public class InvokeEventArgs : Dex.FunctionEventArgs
		{
			private short _OErr;
			private string _NFormName;
			private short _NDictId;
			private short _NProductId;
			private short _NResId;
			internal InvokeEventArgs(Dex.Argument[] args, Dex.Argument returnValue):
			base(args, returnValue)
			{
				// Convert.ChangeType throws when asked to turn a null value into a short, so each
				// of these reads needs a value in its slot.
				_OErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
				_NFormName = (string)Convert.ChangeType(args[0].Value, typeof(string));
				_NDictId = (short)Convert.ChangeType(args[1].Value, typeof(short));
				_NProductId = (short)Convert.ChangeType(args[2].Value, typeof(short));
				_NResId = (short)Convert.ChangeType(args[3].Value, typeof(short));
			}
			/// <summary>
			/// Setting result also writes to the underlying return value, so a handler can replace
			/// the code the caller gets back; the input properties are read-only.
			/// </summary>
			public virtual short result {get{return _OErr;}set{_OErr = value; _returnValue.Value = value;}}
			public virtual string inParam1 {get{return _NFormName;}}
			public virtual short inParam2 {get{return _NDictId;}}
			public virtual short inOptionalParam3 {get{return _NProductId;}}
			public virtual short inOptionalParam4 {get{return _NResId;}}
		}
		public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		#endregion
	}
	/// <summary>
	/// 		INPUTS       - form name
	/// 			     - dict id
	/// 			     - product id
	/// 			     - resource id
	/// 
	/// 		RETURN       - MBS error code
	/// 	
	/// </summary>
	public class FnAltWindowSecurityFunction : Dex.FunctionBase
	{
		/// <summary>
		/// Lazily created single instance, shared through FormFunctions like the other function
		/// wrappers.
		/// </summary>
		private static FnAltWindowSecurityFunction instance;
		private Dictionary<string, string> userProperties;
		private string documentation;
		#region Events
		public event InvokeEventHandler InvokeBeforeOriginal { add { AddEventHandler(value, Dex.AttachType.Before); } remove { RemoveEventHandler(value); } }
		public event InvokeEventHandler InvokeAfterOriginal { add { AddEventHandler(value, Dex.AttachType.After); } remove { RemoveEventHandler(value); } }
		#endregion
		#region Constructor
		private FnAltWindowSecurityFunction(): base()
		{
		}
		#endregion
		/// <summary>
		/// Resolves "fn_alt_window_security" on each read; the Invoke layout and event mapping
		/// match the report wrapper above.
		/// </summary>
		protected override Dex.Script WrappedScript { get { return root.Dictionary.Forms["TWO_xSecurity_Setup"].Functions["fn_alt_window_security"]; } }
		#region Properties
		[CLSCompliant(false)]
		public static FnAltWindowSecurityFunction _Instance { get { if(instance == null) instance = new FnAltWindowSecurityFunction(); return instance; } }
		public Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new Dictionary<string, string>(); return userProperties; } }
		public string Documentation {get{ if(documentation == null) documentation = ""; return documentation;}}
		#endregion
		#region Methods
		protected override void FireInvokeEvent(Dex.Argument[] args, Dex.Argument returnValue, Delegate handler)
		{
			InvokeEventHandler typedHandler = (InvokeEventHandler)handler;
			typedHandler(this, new InvokeEventArgs(args, returnValue));
		}
		/// <summary>
		/// Slot 0 carries the error code and slots 1 to 4 carry the inputs; only slot 0 is copied
		/// back after the script runs.
		/// </summary>
		public short Invoke(Dex.FieldReadOnly<string> NFormName, Dex.FieldReadOnly<short> NDictId, [Optional] Dex.FieldReadOnly<short> NProductId, [Optional] Dex.FieldReadOnly<short> NResId)
		{
			Dex.Argument[] arguments = new Dex.Argument[5];
			Dex.Field<short> OErr = (short) 0;
			arguments[0] = (PrimitiveToArgument(OErr));
			arguments[1] = (PrimitiveToArgument(NFormName));
			arguments[2] = (PrimitiveToArgument(NDictId));
			arguments[3] = (PrimitiveToArgument(NProductId));
			arguments[4] = (PrimitiveToArgument(NResId));
			WrappedScript.Invoke(arguments);
			if(!OErr.IsAnchored) OErr.Value = (short)arguments[0].Value;
			return OErr;
		}
		#endregion
		#region Event Handling
		public class InvokeEventArgs : Dex.FunctionEventArgs
		{
			private short _OErr;
			private string _NFormName;
			private short _NDictId;
			private short _NProductId;
			private short _NResId;
			internal InvokeEventArgs(Dex.Argument[] args, Dex.Argument returnValue):
			base(args, returnValue)
			{
				// Reads the result from returnValue and the inputs from args indexes 0 to 3, one
				// lower than their slots in Invoke.
				_OErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
				_NFormName = (string)Convert.ChangeType(args[0].Value, typeof(string));
				_NDictId = (short)Convert.ChangeType(args[1].Value, typeof(short));
				_NProductId = (short)Convert.ChangeType(args[2].Value, typeof(short));
				_NResId = (short)Convert.ChangeType(args[3].Value, typeof(short));
			}
			public virtual short result {get{return _OErr;}set{_OErr = value; _returnValue.Value = value;}}
			public virtual string inParam1 {get{return _NFormName;}}
			public virtual short inParam2 {get{return _NDictId;}}
			public virtual short inOptionalParam3 {get{return _NProductId;}}
			public virtual short inOptionalParam4 {get{return _NResId;}}
		}
		public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		#endregion
	}
	/// <summary>
	/// 		INPUTS	- resource ID for form or report
	/// 			- procedure or 0 if not applicable
	/// 
	/// 		RETURN	- BOOLEAN TRUE  		the user has access to the resource
	/// 			  FALSE 		the user does not have access to the resource
	/// 	
	/// </summary>
	public class FnCheckSecurityFunction : Dex.FunctionBase
	{
		/// <summary>
		/// Single shared instance, created on first read of _Instance.
		/// </summary>
		private static FnCheckSecurityFunction instance;
		private Dictionary<string, string> userProperties;
		private string documentation;
		#region Events
		public event InvokeEventHandler InvokeBeforeOriginal { add { AddEventHandler(value, Dex.AttachType.Before); } remove { RemoveEventHandler(value); } }
		public event InvokeEventHandler InvokeAfterOriginal { add { AddEventHandler(value, Dex.AttachType.After); } remove { RemoveEventHandler(value); } }
		#endregion
		#region Constructor
		private FnCheckSecurityFunction(): base()
		{
		}
		#endregion
		protected override Dex.Script WrappedScript { get { return root.Dictionary.Forms["TWO_xSecurity_Setup"].Functions["fn_check_security"]; } }
		#region Properties
		[CLSCompliant(false)]
		public static FnCheckSecurityFunction _Instance { get { if(instance == null) instance = new FnCheckSecurityFunction(); return instance; } }
		public Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new Dictionary<string, string>(); return userProperties; } }
		public string Documentation {get{ if(documentation == null) documentation = ""; return documentation;}}
		#endregion
		#region Methods
		protected override void FireInvokeEvent(Dex.Argument[] args, Dex.Argument returnValue, Delegate handler)
		{
			InvokeEventHandler typedHandler = (InvokeEventHandler)handler;
			typedHandler(this, new InvokeEventArgs(args, returnValue));
		}
		/// <summary>
		/// Takes a resource id and a type and returns the script's boolean answer, using a
		/// three-slot array with the result in slot 0.
		/// </summary>
		public bool Invoke(Dex.FieldReadOnly<short> NResId, Dex.FieldReadOnly<short> NResType)
		{
			Dex.Argument[] arguments = new Dex.Argument[3];
			// Starts as false, so the caller gets false unless the script writes true into slot 0
			// and the field is not anchored.
			Dex.Field<bool> BResult = (bool) false;
			arguments[0] = (PrimitiveToArgument(BResult));
			arguments[1] = (PrimitiveToArgument(NResId));
			arguments[2] = (PrimitiveToArgument(NResType));
			WrappedScript.Invoke(arguments);
			if(!BResult.IsAnchored) BResult.Value = (bool)arguments[0].Value;
			return BResult;
		}
		#endregion
		#region Event Handling
		public class InvokeEventArgs : Dex.FunctionEventArgs
		{
			private bool _BResult;
			private short _NResId;
			private short _NResType;
			internal InvokeEventArgs(Dex.Argument[] args, Dex.Argument returnValue):
			base(args, returnValue)
			{
				// Convert.ChangeType turns the return value into a bool; the two inputs come from
				// args indexes 0 and 1.
				_BResult = (bool)Convert.ChangeType(returnValue.Value, typeof(bool));
				_NResId = (short)Convert.ChangeType(args[0].Value, typeof(short));
				_NResType = (short)Convert.ChangeType(args[1].Value, typeof(short));
			}
			/// <summary>
			/// A handler can set result to change the boolean the caller receives.
			/// </summary>
			public virtual bool result {get{return _BResult;}set{_BResult = value; _returnValue.Value = value;}}
			public virtual short inParam1 {get{return _NResId;}}
			public virtual short inParam2 {get{return _NResType;}}
		}
		public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		#endregion
	}
	/// <summary>
	/// 		INPUTS       - dictionary id
	/// 			     - resource id
	/// 			     - resource type
	/// 			     - no alias if form override
	/// 
	/// 		RETURN       - MBS error code
	/// 	
	/// </summary>
	public class FnCheckSecurity10Function : Dex.FunctionBase
	{
		/// <summary>
		/// Single shared instance of the wrapper for "fn_check_security_10".
		/// </summary>
		private static FnCheckSecurity10Function instance;
		private Dictionary<string, string> userProperties;
		private string documentation;
		#region Events
		public event InvokeEventHandler InvokeBeforeOriginal { add { AddEventHandler(value, Dex.AttachType.Before); } remove { RemoveEventHandler(value); } }
		public event InvokeEventHandler InvokeAfterOriginal { add { AddEventHandler(value, Dex.AttachType.After); } remove { RemoveEventHandler(value); } }
		#endregion
		#region Constructor
		private FnCheckSecurity10Function(): base()
		{
		}
		#endregion
		protected override Dex.Script WrappedScript { get { return root.Dictionary.Forms["TWO_xSecurity_Setup"].Functions["fn_check_security_10"]; } }
		#region Properties
		[CLSCompliant(false)]
		public static FnCheckSecurity10Function _Instance { get { if(instance == null) instance = new FnCheckSecurity10Function(); return instance; } }
		public Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new Dictionary<string, string>(); return userProperties; } }
		public string Documentation {get{ if(documentation == null) documentation = ""; return documentation;}}
		#endregion
		#region Methods
		protected override void FireInvokeEvent(Dex.Argument[] args, Dex.Argument returnValue, Delegate handler)
		{
			InvokeEventHandler typedHandler = (InvokeEventHandler)handler;
			typedHandler(this, new InvokeEventArgs(args, returnValue));
		}
		/// <summary>
		/// The dictionary id and the alias string are in-out: both go into slots 1 and 4 and are
		/// copied back into the caller's fields after the script runs.
		/// </summary>
		public short Invoke(ref Dex.Field<short> NDictId, Dex.FieldReadOnly<short> NResId, Dex.FieldReadOnly<short> NResType, [Optional] ref Dex.Field<string> NoAlias)
		{
			Dex.Argument[] arguments = new Dex.Argument[5];
			Dex.Field<short> OErr = (short) 0;
			arguments[0] = (PrimitiveToArgument(OErr));
			arguments[1] = (PrimitiveToArgument(NDictId));
			arguments[2] = (PrimitiveToArgument(NResId));
			arguments[3] = (PrimitiveToArgument(NResType));
			arguments[4] = (PrimitiveToArgument(NoAlias));
			WrappedScript.Invoke(arguments);
			// Each in-out value is written back only when its field is not anchored; an anchored
			// field keeps whatever value it holds.
			if(!NoAlias.IsAnchored) NoAlias.Value = (string)arguments[4].Value;
			if(!NDictId.IsAnchored) NDictId.Value = (short)arguments[1].Value;
			if(!OErr.IsAnchored) OErr.Value = (short)arguments[0].Value;
			return OErr;
		}
		/// <summary>
		/// Convenience overload for plain values: it wraps them in fields, calls the field
		/// overload, then copies the dictionary id and alias back through ref.
		/// </summary>
		public short Invoke(ref short NDictId, short NResId, short NResType, [Optional] ref string NoAlias)
		{
			Dex.Field<short> arg0 = NDictId;
			Dex.FieldReadOnly<short> arg1 = NResId;
			Dex.FieldReadOnly<short> arg2 = NResType;
			// The alias is wrapped in a writable field so the script's change can be returned; the
			// id and type are wrapped read-only because they are only inputs.
			Dex.Field<string> arg4 = NoAlias;
			// The field overload updates arg0 and arg4 in place, and they are then assigned back
			// to the caller's variables.
			short returnValue = Invoke(ref arg0, arg1, arg2, ref arg4);
			NDictId = arg0;
			NoAlias = arg4;
			return returnValue;
		}
		#endregion
		#region Event Handling
		public class InvokeEventArgs : Dex.FunctionEventArgs
		{
			private short _OErr;
			private short _NDictId;
			private short _NResId;
			private short _NResType;
			private string _NoAlias;
			internal InvokeEventArgs(Dex.Argument[] args, Dex.Argument returnValue):
			base(args, returnValue)
			{
				_OErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
				_NDictId = (short)Convert.ChangeType(args[0].Value, typeof(short));
				_NResId = (short)Convert.ChangeType(args[1].Value, typeof(short));
				_NResType = (short)Convert.ChangeType(args[2].Value, typeof(short));
				_NoAlias = (string)Convert.ChangeType(args[3].Value, typeof(string));
			}
			public virtual short result {get{return _OErr;}set{_OErr = value; _returnValue.Value = value;}}
			/// <summary>
			/// Setting the dictionary id writes to args index 0, which is the script's slot 1, so a
			/// handler can change the value the script and caller see.
			/// </summary>
			public virtual short inoutParam1 {get{return _NDictId;}set{_NDictId = value; _arguments[0].Value = value;}}
			public virtual short inParam2 {get{return _NResId;}}
			public virtual short inParam3 {get{return _NResType;}}
			/// <summary>
			/// Writes to args index 3, which matches slot 4 in Invoke, so a handler can replace the
			/// alias string.
			/// </summary>
			public virtual string inoutOptionalParam4 {get{return _NoAlias;}set{_NoAlias = value; _arguments[3].Value = value;}}
		}
		public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		#endregion
	}
	/// <summary>
	/// 		INPUTS	- task id
	/// 		- role
	/// 		- product id
	/// 		- window form = 1
	/// 		  report  = 2
	/// 		  other   = 0
	/// 
	/// 		RETURN	- MBS error code
	/// 	
	/// </summary>
	public class FnSetupSecurityTaskFunction : Dex.FunctionBase
	{
		/// <summary>
		/// Single shared instance of the wrapper for "fn_setup_security_task".
		/// </summary>
		private static FnSetupSecurityTaskFunction instance;
		private Dictionary<string, string> userProperties;
		private string documentation;
		#region Events
		public event InvokeEventHandler InvokeBeforeOriginal { add { AddEventHandler(value, Dex.AttachType.Before); } remove { RemoveEventHandler(value); } }
		public event InvokeEventHandler InvokeAfterOriginal { add { AddEventHandler(value, Dex.AttachType.After); } remove { RemoveEventHandler(value); } }
		#endregion
		#region Constructor
		private FnSetupSecurityTaskFunction(): base()
		{
		}
		#endregion
		protected override Dex.Script WrappedScript { get { return root.Dictionary.Forms["TWO_xSecurity_Setup"].Functions["fn_setup_security_task"]; } }
		#region Properties
		[CLSCompliant(false)]
		public static FnSetupSecurityTaskFunction _Instance { get { if(instance == null) instance = new FnSetupSecurityTaskFunction(); return instance; } }
		public Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new Dictionary<string, string>(); return userProperties; } }
		public string Documentation {get{ if(documentation == null) documentation = ""; return documentation;}}
		#endregion
		#region Methods
		protected override void FireInvokeEvent(Dex.Argument[] args, Dex.Argument returnValue, Delegate handler)
		{
			InvokeEventHandler typedHandler = (InvokeEventHandler)handler;
			typedHandler(this, new InvokeEventArgs(args, returnValue));
		}
		/// <summary>
		/// Four read-only inputs fill slots 1 to 4, and the ref list value fills slot 5; the error
		/// code comes back from slot 0.
		/// </summary>
		public short Invoke(Dex.FieldReadOnly<string> NTaskId, Dex.FieldReadOnly<string> NRoleId, Dex.FieldReadOnly<short> NProdId, Dex.FieldReadOnly<short> NResType, ref Dex.Field<short> NFormList)
		{
			Dex.Argument[] arguments = new Dex.Argument[6];
			Dex.Field<short> OErr = (short) 0;
			arguments[0] = (PrimitiveToArgument(OErr));
			arguments[1] = (PrimitiveToArgument(NTaskId));
			arguments[2] = (PrimitiveToArgument(NRoleId));
			arguments[3] = (PrimitiveToArgument(NProdId));
			arguments[4] = (PrimitiveToArgument(NResType));
			arguments[5] = (PrimitiveToArgument(NFormList));
			WrappedScript.Invoke(arguments);
			// The in-out value from slot 5 is copied back before the error code, and each copy
			// happens only when its field is not anchored.
			if(!NFormList.IsAnchored) NFormList.Value = (short)arguments[5].Value;
			if(!OErr.IsAnchored) OErr.Value = (short)arguments[0].Value;
			return OErr;
		}
		/// <summary>
		/// Plain-value overload: wraps the strings and shorts in fields, delegates to the field
		/// overload, and returns the updated list value through ref.
		/// </summary>
		public short Invoke(string NTaskId, string NRoleId, short NProdId, short NResType, ref short NFormList)
		{
			Dex.FieldReadOnly<string> arg0 = NTaskId;
			Dex.FieldReadOnly<string> arg1 = NRoleId;
			Dex.FieldReadOnly<short> arg2 = NProdId;
			Dex.FieldReadOnly<short> arg3 = NResType;
			Dex.Field<short> arg4 = NFormList;
			short returnValue = Invoke(arg0, arg1, arg2, arg3, ref arg4);
			NFormList = arg4;
			return returnValue;
		}
		#endregion
		#region Event Handling
		public class InvokeEventArgs : Dex.FunctionEventArgs
		{
			private short _OErr;
			private string _NTaskId;
			private string _NRoleId;
			private short _NProdId;
			private short _NResType;
			private short _NFormList;
			internal InvokeEventArgs(Dex.Argument[] args, Dex.Argument returnValue):
			base(args, returnValue)
			{
				// Maps args indexes 0 to 4 onto the task, role, product, resource type and list
				// values, one index lower than the Invoke slots.
				_OErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
				_NTaskId = (string)Convert.ChangeType(args[0].Value, typeof(string));
				_NRoleId = (string)Convert.ChangeType(args[1].Value, typeof(string));
				_NProdId = (short)Convert.ChangeType(args[2].Value, typeof(short));
				_NResType = (short)Convert.ChangeType(args[3].Value, typeof(short));
				_NFormList = (short)Convert.ChangeType(args[4].Value, typeof(short));
			}
			public virtual short result {get{return _OErr;}set{_OErr = value; _returnValue.Value = value;}}
			public virtual string inParam1 {get{return _NTaskId;}}
			public virtual string inParam2 {get{return _NRoleId;}}
			public virtual short inParam3 {get{return _NProdId;}}
			public virtual short inParam4 {get{return _NResType;}}
			/// <summary>
			/// Setting this writes to args index 4, which is slot 5 in Invoke, so a handler can
			/// change the list value returned to the caller.
			/// </summary>
			public virtual short inoutParam5 {get{return _NFormList;}set{_NFormList = value; _arguments[4].Value = value;}}
		}
		public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		#endregion
	}
	#endregion
	/// <summary>
	/// Groups the five function wrappers; each property returns that wrapper's static singleton, so
	/// every FormFunctions object shares the same wrappers and their event handlers.
	/// </summary>
	public class FormFunctions
	{
	protected internal FormFunctions()
	{
	}
	/// <summary>
	/// The attribute records the dictionary name of the function behind each property.
	/// </summary>
	[Dex.OriginalNameAttribute("fn_alt_report_security")]
	public FnAltReportSecurityFunction FnAltReportSecurity { get { return FnAltReportSecurityFunction._Instance; } }
	[Dex.OriginalNameAttribute("fn_alt_window_security")]
	public FnAltWindowSecurityFunction FnAltWindowSecurity { get { return FnAltWindowSecurityFunction._Instance; } }
	[Dex.OriginalNameAttribute("fn_check_security")]
	public FnCheckSecurityFunction FnCheckSecurity { get { return FnCheckSecurityFunction._Instance; } }
	[Dex.OriginalNameAttribute("fn_check_security_10")]
	public FnCheckSecurity10Function FnCheckSecurity10 { get { return FnCheckSecurity10Function._Instance; } }
	[Dex.OriginalNameAttribute("fn_setup_security_task")]
	public FnSetupSecurityTaskFunction FnSetupSecurityTask { get { return FnSetupSecurityTaskFunction._Instance; } }
	}
	/// <summary>
	/// Holds no members, so Tables exposes nothing.
	/// </summary>
	public class FormTables
	{
	protected internal FormTables()
	{
	}
	}
	/// <summary>
	/// Holds no members, so Commands exposes nothing.
	/// </summary>
	public class FormCommands
	{
	protected internal FormCommands()
	{
	}
	}
	}
}
#pragma warning restore 1591

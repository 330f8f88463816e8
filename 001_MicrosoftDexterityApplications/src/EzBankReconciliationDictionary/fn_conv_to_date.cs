#pragma warning disable 1591
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	#region Global Functions
	#region fn_conv_to_date
	public class FnConvToDateFunction :
		Microsoft.Dexterity.Bridge.FunctionBase
	{
		private static FnConvToDateFunction instance = null;
		
		private FnConvToDateFunction() {}
		
		protected override Microsoft.Dexterity.Bridge.Script WrappedScript
		{
			get
			{
				return root.Dictionary.Functions["fn_conv_to_date"];
			}
		}
		
		/// <summary>
		/// Represents an instance of this function that can be shared between forms in this dictionary.
		/// </summary>
		/// <remarks>In FORTÉ, this would not technically be considered a singleton. This class does no bookkeeping between multiple instances in an application. However it exposes an instance member for those projects that wish to use it</remarks>
		[System.CLSCompliant(false)]
		public static FnConvToDateFunction _Instance
		{ 
			get
			{ 
				if (instance == null)
					instance = new FnConvToDateFunction();
				
				return instance;
			}
		}
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		public System.Collections.Generic.Dictionary<string, string> UserProperties
		{
			get
			{
				if (userProperties == null)
					userProperties = new System.Collections.Generic.Dictionary<string, string>();
				return userProperties;
			}
		}
		
		private string documentation;
		public string Documentation
		{
			get
			{
				if (documentation == null)
					documentation = "";
				return documentation;
			}
		}
		
		protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
		{
			InvokeEventHandler h = (InvokeEventHandler)handler;
			h(this, new FnConvToDateFunction.InvokeEventArgs(args, returnValue));
		}
		
		/// <summary>
		/// This delegate provides an abstraction of the arguments to this function. This type may not be instantiated by user code. The class instances are provided to attached event handlers at execution time.
		/// Provides accessor methods for the return value and all parameters that are readable and/or writable from the execution logic of the wrapped function.
		/// </summary>
		/// <seealso doc="B06684" />
		public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs
		{
			private System.DateTime _LNewDate;
			private string _LInString;
			private string _LFormat;
			private string _LSearchChar;
			private short _IFormatType;
			
			internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
			{
				_LNewDate = (System.DateTime)System.Convert.ChangeType(returnValue.Value,typeof(System.DateTime));
				
				_LInString = (string)System.Convert.ChangeType(args[0].Value, typeof(string));
				_LFormat = (string)System.Convert.ChangeType(args[1].Value, typeof(string));
				_LSearchChar = (string)System.Convert.ChangeType(args[2].Value, typeof(string));
				_IFormatType = (short)System.Convert.ChangeType(args[3].Value, typeof(short));
				
			}
			/// <value>The value to be returned from the call to this function, as set by the caller, by this function, or by a user event handler</value>
			public virtual System.DateTime result
			{
				get
				{
					return this._LNewDate;
				}
				set
				{
					this._LNewDate = value;
					_returnValue.Value = value;
				}
			}
			
			/// <value>Reflects the value set in the caller or supplied by the default binding. Writing to the property will override the caller&apos;s view de facto, the function&apos;s return value de jure. Reading returns the current value that will be returned from the function.</value>
			/// <remarks>This property is used to access &apos;inoutParam1&apos; in the wrapped dictionary function.</remarks>
			public virtual string inoutParam1
			{
				get
				{
					return this._LInString;
				}
				set
				{
					this._LInString = value;
					_arguments[0].Value = value;
				}
			}
			
			/// <value>Provides a means for retrieving the value supplied by the caller or the procedure&apos;s logic. </value>
			/// <remarks>This property is used to access &apos;inParam2&apos; in the wrapped dictionary function.</remarks>
			public virtual string inParam2
			{
				get
				{
					return this._LFormat;
				}
			}
			
			/// <value>Provides a means for retrieving the value supplied by the caller or the procedure&apos;s logic. </value>
			/// <remarks>This property is used to access &apos;inParam3&apos; in the wrapped dictionary function.</remarks>
			public virtual string inParam3
			{
				get
				{
					return this._LSearchChar;
				}
			}
			
			/// <value>Provides a means for retrieving the value supplied by the caller or the procedure&apos;s logic. </value>
			/// <remarks>This property is used to access &apos;inParam4&apos; in the wrapped dictionary function.</remarks>
			public virtual short inParam4
			{
				get
				{
					return this._IFormatType;
				}
			}
			
		}
		/// <summary>
		/// Represents the signature for event handler delegates on this function.
		/// </summary>
		/// <seealso doc="B06684" />
		public delegate void InvokeEventHandler(object sender, FnConvToDateFunction.InvokeEventArgs e);
		/// <summary>
		/// Adding an event handler for this event will insert its logic prior to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02155" doc-typeid="16005" />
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
		
		/// <summary>
		/// Adding an event handler for this event will insert its logic after to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02086" doc-typeid="16005" />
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
		/// Invokes this function.
		/// </summary>
		/// <remarks>At execution time in FORTÉ, the base logic defined in the function will execute subject to whatever insertion or suppression of logic has occurred internal or external to this dictionary. </remarks>
		/// <seealso doc="B01806" doc-typeid="13689" />
		public System.DateTime Invoke(ref Microsoft.Dexterity.Bridge.Field<string> LInString, Microsoft.Dexterity.Bridge.FieldReadOnly<string> LFormat, Microsoft.Dexterity.Bridge.FieldReadOnly<string> LSearchChar, Microsoft.Dexterity.Bridge.FieldReadOnly<short> IFormatType)
		{
			Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[5];
			
			Microsoft.Dexterity.Bridge.Field<System.DateTime> LNewDate = default(System.DateTime);
			
			args[0] = PrimitiveToArgument(LNewDate);
			args[1] = PrimitiveToArgument(LInString);
			args[2] = PrimitiveToArgument(LFormat);
			args[3] = PrimitiveToArgument(LSearchChar);
			args[4] = PrimitiveToArgument(IFormatType);
			
			
			WrappedScript.Invoke(args, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
			
			if(!LInString.IsAnchored)
				LInString.Value = (string)args[1].Value;
			if(!LNewDate.IsAnchored)
				LNewDate.Value = (System.DateTime)args[0].Value;
			
			return LNewDate;
			
			
		}
		/// <summary>
		/// Invokes this function.
		/// </summary>
		/// <remarks>At execution time in FORTÉ, the base logic defined in the function will execute subject to whatever insertion or suppression of logic has occurred internal or external to this dictionary. This overload provides for passing actual values when a reference is not required.</remarks>
		/// <seealso doc="B01806" doc-typeid="13689" />
		public System.DateTime Invoke(ref string LInString, string LFormat, string LSearchChar, short IFormatType)
		{
			Microsoft.Dexterity.Bridge.Field<string> _LInString = LInString;
			Microsoft.Dexterity.Bridge.FieldReadOnly<string> _LFormat = LFormat;
			Microsoft.Dexterity.Bridge.FieldReadOnly<string> _LSearchChar = LSearchChar;
			Microsoft.Dexterity.Bridge.FieldReadOnly<short> _IFormatType = IFormatType;
			
			System.DateTime _e__ReturnValue = this.Invoke(ref _LInString, _LFormat, _LSearchChar, _IFormatType);
			LInString = _LInString;
			return _e__ReturnValue;
		}
	}
	#endregion
	#region fn_get_acct_str
	public class FnGetAcctStrFunction :
		Microsoft.Dexterity.Bridge.FunctionBase
	{
		private static FnGetAcctStrFunction instance = null;
		
		private FnGetAcctStrFunction() {}
		
		protected override Microsoft.Dexterity.Bridge.Script WrappedScript
		{
			get
			{
				return root.Dictionary.Functions["fn_get_acct_str"];
			}
		}
		
		/// <summary>
		/// Represents an instance of this function that can be shared between forms in this dictionary.
		/// </summary>
		/// <remarks>In FORTÉ, this would not technically be considered a singleton. This class does no bookkeeping between multiple instances in an application. However it exposes an instance member for those projects that wish to use it</remarks>
		[System.CLSCompliant(false)]
		public static FnGetAcctStrFunction _Instance
		{ 
			get
			{ 
				if (instance == null)
					instance = new FnGetAcctStrFunction();
				
				return instance;
			}
		}
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		public System.Collections.Generic.Dictionary<string, string> UserProperties
		{
			get
			{
				if (userProperties == null)
					userProperties = new System.Collections.Generic.Dictionary<string, string>();
				return userProperties;
			}
		}
		
		private string documentation;
		public string Documentation
		{
			get
			{
				if (documentation == null)
					documentation = "";
				return documentation;
			}
		}
		
		protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
		{
			InvokeEventHandler h = (InvokeEventHandler)handler;
			h(this, new FnGetAcctStrFunction.InvokeEventArgs(args, returnValue));
		}
		
		/// <summary>
		/// This delegate provides an abstraction of the arguments to this function. This type may not be instantiated by user code. The class instances are provided to attached event handlers at execution time.
		/// Provides accessor methods for the return value and all parameters that are readable and/or writable from the execution logic of the wrapped function.
		/// </summary>
		/// <seealso doc="B06831" />
		public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs
		{
			private string _SAccountStr;
			private Microsoft.Dexterity.Applications.DynamicsDictionary.AccountNumberCompositeReadOnly _NAcctNumber;
			private int _NAcctIndex;
			
			internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
			{
				_SAccountStr = (string)System.Convert.ChangeType(returnValue.Value,typeof(string));
				
				_NAcctNumber = new Microsoft.Dexterity.Applications.DynamicsDictionary.AccountNumberCompositeReadOnly((Microsoft.Dexterity.Bridge.ComponentValueCollection)args[0].Value);
				_NAcctIndex = (int)System.Convert.ChangeType(args[1].Value, typeof(int));
				
			}
			/// <value>The value to be returned from the call to this function, as set by the caller, by this function, or by a user event handler</value>
			public virtual string result
			{
				get
				{
					return this._SAccountStr;
				}
				set
				{
					this._SAccountStr = value;
					_returnValue.Value = value;
				}
			}
			
			/// <value>Provides a means for retrieving the value supplied by the caller or the procedure&apos;s logic. The value may be unavailable when accessed from a caller supplied event handler. In that scenario the dictionary binding will not supply a value or event handler and will not be part of the call chain.</value>
			/// <remarks>This property is used to access &apos;NAcctNumber&apos; in the wrapped dictionary function.</remarks>
			public virtual Microsoft.Dexterity.Applications.DynamicsDictionary.AccountNumberCompositeReadOnly inOptionalParam1
			{
				get
				{
					return this._NAcctNumber;
				}
			}
			
			/// <value>Provides a means for retrieving the value supplied by the caller or the procedure&apos;s logic. The value may be unavailable when accessed from a caller supplied event handler. In that scenario the dictionary binding will not supply a value or event handler and will not be part of the call chain.</value>
			/// <remarks>This property is used to access &apos;NAcctIndex&apos; in the wrapped dictionary function.</remarks>
			public virtual int inOptionalParam2
			{
				get
				{
					return this._NAcctIndex;
				}
			}
			
		}
		/// <summary>
		/// Represents the signature for event handler delegates on this function.
		/// </summary>
		/// <seealso doc="B06831" />
		public delegate void InvokeEventHandler(object sender, FnGetAcctStrFunction.InvokeEventArgs e);
		/// <summary>
		/// Adding an event handler for this event will insert its logic prior to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02155" doc-typeid="16005" />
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
		
		/// <summary>
		/// Adding an event handler for this event will insert its logic after to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02086" doc-typeid="16005" />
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
		/// Invokes this function.
		/// </summary>
		/// <remarks>At execution time in FORTÉ, the base logic defined in the function will execute subject to whatever insertion or suppression of logic has occurred internal or external to this dictionary. </remarks>
		/// <seealso doc="B01806" doc-typeid="13689" />
		public string Invoke([System.Runtime.InteropServices.Optional] Microsoft.Dexterity.Applications.DynamicsDictionary.AccountNumberCompositeReadOnly NAcctNumber, [System.Runtime.InteropServices.Optional] Microsoft.Dexterity.Bridge.FieldReadOnly<int> NAcctIndex)
		{
			Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[3];
			
			Microsoft.Dexterity.Bridge.Field<string> SAccountStr = (string)null;
			
			args[0] = PrimitiveToArgument(SAccountStr);
			args[1] = NAcctNumber == null ? (Microsoft.Dexterity.Bridge.Argument)new Microsoft.Dexterity.Bridge.MissingArgument() : NAcctNumber.ToArgument();
			args[2] = PrimitiveToArgument(NAcctIndex);
			
			
			WrappedScript.Invoke(args, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
			
			
			if(!SAccountStr.IsAnchored)
				SAccountStr.Value = (string)args[0].Value;
			
			return SAccountStr;
			
		}
	}
	#endregion
	#region fn_instantiate_companyclass
	public class FnInstantiateCompanyclassFunction :
		Microsoft.Dexterity.Bridge.FunctionBase
	{
		private static FnInstantiateCompanyclassFunction instance = null;
		
		private FnInstantiateCompanyclassFunction() {}
		
		protected override Microsoft.Dexterity.Bridge.Script WrappedScript
		{
			get
			{
				return root.Dictionary.Functions["fn_instantiate_companyclass"];
			}
		}
		
		/// <summary>
		/// Represents an instance of this function that can be shared between forms in this dictionary.
		/// </summary>
		/// <remarks>In FORTÉ, this would not technically be considered a singleton. This class does no bookkeeping between multiple instances in an application. However it exposes an instance member for those projects that wish to use it</remarks>
		[System.CLSCompliant(false)]
		public static FnInstantiateCompanyclassFunction _Instance
		{ 
			get
			{ 
				if (instance == null)
					instance = new FnInstantiateCompanyclassFunction();
				
				return instance;
			}
		}
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		public System.Collections.Generic.Dictionary<string, string> UserProperties
		{
			get
			{
				if (userProperties == null)
					userProperties = new System.Collections.Generic.Dictionary<string, string>();
				return userProperties;
			}
		}
		
		private string documentation;
		public string Documentation
		{
			get
			{
				if (documentation == null)
					documentation = "";
				return documentation;
			}
		}
		
		protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
		{
			InvokeEventHandler h = (InvokeEventHandler)handler;
			h(this, new FnInstantiateCompanyclassFunction.InvokeEventArgs(args, returnValue));
		}
		
		/// <summary>
		/// This delegate provides an abstraction of the arguments to this function. This type may not be instantiated by user code. The class instances are provided to attached event handlers at execution time.
		/// Provides accessor methods for the return value and all parameters that are readable and/or writable from the execution logic of the wrapped function.
		/// </summary>
		/// <seealso doc="B06478" />
		public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs
		{
			private ECR.DataModel.Models.CompanyClass _MyClass;
			
			internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
			{
				_MyClass = (ECR.DataModel.Models.CompanyClass)System.Convert.ChangeType(returnValue.Value,typeof(ECR.DataModel.Models.CompanyClass));
				
			}
			/// <value>The value to be returned from the call to this function, as set by the caller, by this function, or by a user event handler</value>
			public virtual ECR.DataModel.Models.CompanyClass result
			{
				get
				{
					return this._MyClass;
				}
				set
				{
					this._MyClass = value;
					_returnValue.Value = value;
				}
			}
			
		}
		/// <summary>
		/// Represents the signature for event handler delegates on this function.
		/// </summary>
		/// <seealso doc="B06478" />
		public delegate void InvokeEventHandler(object sender, FnInstantiateCompanyclassFunction.InvokeEventArgs e);
		/// <summary>
		/// Adding an event handler for this event will insert its logic prior to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02155" doc-typeid="16005" />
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
		
		/// <summary>
		/// Adding an event handler for this event will insert its logic after to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02086" doc-typeid="16005" />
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
		/// Invokes this function.
		/// </summary>
		/// <remarks>At execution time in FORTÉ, the base logic defined in the function will execute subject to whatever insertion or suppression of logic has occurred internal or external to this dictionary. </remarks>
		/// <seealso doc="B01806" doc-typeid="13689" />
		public ECR.DataModel.Models.CompanyClass Invoke()
		{
			Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[1];
			
			Microsoft.Dexterity.Bridge.Field<ECR.DataModel.Models.CompanyClass> MyClass = default(ECR.DataModel.Models.CompanyClass);
			
			args[0] = PrimitiveToArgument(MyClass);
			
			
			WrappedScript.Invoke(args, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
			
			if(!MyClass.IsAnchored)
				MyClass.Value = (ECR.DataModel.Models.CompanyClass)args[0].Value;
			
			return MyClass;
			
			
		}
	}
	#endregion
	#endregion
}
#pragma warning restore 1591

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	/// <summary>
	/// Represents the wrapper class for the global function rw_substitute_word.
	/// </summary>
	/// <remarks>rwSubstituteWord (LPSTR NString, LPSTR NReplaceMe, LPSTR NReplacedWith) LPSTR
/*----------------------------------------------------
Function:  rw_substitute_word3
Parameters:	NString		String in the form of "cvsSTD&CLASS;GPS BIG 2.5M <%SampleCast SLASH>."
		NReplaceMe	"&CLASS;"
		NReplacedWith	String2 ="GPS BIG 2.5M <%SampleCast SLASH>."
Returns:	String
		
Description:	The SINGLE occurance of NReplaceMe (ncReplaceMe) will be REPLACED with 			NReplacedWith (ncReplacedWith). 
----------------------------------------------------*/ ///</remarks>
	public class RwSubstituteWordFunction : Microsoft.Dexterity.Bridge.FunctionBase
	{
		
		private static RwSubstituteWordFunction instance;
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		
		private string documentation;
		
		/// <summary>
		/// Occurs before the function rw_substitute_word is invoked.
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
		/// Occurs after the function rw_substitute_word is invoked.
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
		
		private RwSubstituteWordFunction()
		{
		}
		
		protected override Microsoft.Dexterity.Bridge.Script WrappedScript
		{
			get
			{
				return root.Dictionary.Functions["rw_substitute_word"];
			}
		}
		
		/// <summary>
		/// Represents the one and only instance of the function.
		/// </summary>
		[System.CLSCompliant(false)]
		public static RwSubstituteWordFunction _Instance
		{
			get
			{
				if ((instance == null))
				{
					instance = new RwSubstituteWordFunction();
				}
				return instance;
			}
		}
		
		/// <summary>
		/// Gets user properties stored with the function.
		/// </summary>
		public System.Collections.Generic.Dictionary<string, string> UserProperties
		{
			get
			{
				if ((this.userProperties == null))
				{
					System.Collections.Generic.Dictionary<string, string> emptyPropertyBag = new System.Collections.Generic.Dictionary<string, string>(0);
					this.userProperties = emptyPropertyBag;
				}
				return this.userProperties;
			}
		}
		
		/// <summary>
		/// Gets the documentation for the function.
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
		
		protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler)
		{
			// Get the strongly-typed handler 
			InvokeEventHandler strongHandler = ((InvokeEventHandler)(handler));
			
			// Invoke the strongly-typed handler providing the strongly-typed event arguments. 
			strongHandler(this, new InvokeEventArgs(args, returnValue));
		}
/// <summary>
/// rwSubstituteWord
/// </summary>
/// <returns>string</returns>
		public string Invoke(Microsoft.Dexterity.Bridge.FieldReadOnly<string> NString, Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReplaceMe, Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReplacedWith)
		{
			Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[4];
			Microsoft.Dexterity.Bridge.Field<string> SString = ((string)(null));
			args[0] = base.PrimitiveToArgument<string>(SString);
			args[1] = base.PrimitiveToArgument<string>(NString);
			args[2] = base.PrimitiveToArgument<string>(NReplaceMe);
			args[3] = base.PrimitiveToArgument<string>(NReplacedWith);
			this.WrappedScript.Invoke(args, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
			// Unanchored [Out] parameters need to be converted from Arguments to Fields.
			if ((SString.IsAnchored == false))
			{
				SString.Value = ((string)(args[0].Value));
			}
			return SString;
		}
		
		/// <summary>
		/// Represents the method that will handle one of the 
		/// .Net style events related to the function.
		/// </summary>
		public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		
		/// <summary>
		/// Represents the event args related to the function.
		/// </summary>
		public class InvokeEventArgs : Microsoft.Dexterity.Bridge.FunctionEventArgs
		{
			private string _SString;
			private string _NString;
			private string _NReplaceMe;
			private string _NReplacedWith;
			
			internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args, Microsoft.Dexterity.Bridge.Argument returnValue) : 
					base(args, returnValue)
			{
				this._SString = ((string)(System.Convert.ChangeType(returnValue.Value, typeof(string))));
				this._NString = ((string)(System.Convert.ChangeType(args[0].Value, typeof(string))));
				this._NReplaceMe = ((string)(System.Convert.ChangeType(args[1].Value, typeof(string))));
				this._NReplacedWith = ((string)(System.Convert.ChangeType(args[2].Value, typeof(string))));
			}
			
			/// <summary>
			/// Returns the return value of the function.
			/// </summary>
			/// <returns>Returns the result of the function.</returns>
			public virtual string result
			{
				get
				{
					return this._SString;
				}
				set
				{
					this._SString = value;
					this._returnValue.Value = value;
				}
			}
			
			/// <summary>
			/// Returns the function parameter: NString 
			/// </summary>
			/// <returns>Returns the value of NString</returns>
			public virtual string inParam1
			{
				get
				{
					return this._NString;
				}
			}
			
			/// <summary>
			/// Returns the function parameter: NReplaceMe 
			/// </summary>
			/// <returns>Returns the value of NReplaceMe</returns>
			public virtual string inParam2
			{
				get
				{
					return this._NReplaceMe;
				}
			}
			
			/// <summary>
			/// Returns the function parameter: NReplacedWith 
			/// </summary>
			/// <returns>Returns the value of NReplacedWith</returns>
			public virtual string inParam3
			{
				get
				{
					return this._NReplacedWith;
				}
			}
		}
	}
}

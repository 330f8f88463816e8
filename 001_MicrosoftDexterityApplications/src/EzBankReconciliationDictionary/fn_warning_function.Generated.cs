/*
 * Wraps the dictionary function fn_warning, which takes a short number and up to three optional
 * strings and returns a bool. Invoke always sends five slots: the result seeded false, then the
 * number, then the three strings, whether or not the caller supplied them. It runs the script
 * found by name and returns slot 0. Registered before and after handlers receive event args built
 * by FireInvokeEvent, which expose all four inputs and a settable result. Callers share one lazily
 * created instance.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using Microsoft.Dexterity.Bridge;
using InParam1 = Microsoft.Dexterity.Bridge.FieldReadOnly<short>;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class FnWarningFunction : FunctionBase
    {
        #region InvokeEvents
        public delegate void  InvokeEventHandler(object sender, InvokeEventArgs  e);       
        public event InvokeEventHandler  InvokeBeforeOriginal
        {
        	add { base.AddEventHandler(value, AttachType.Before); }
	        // Removal passes only the delegate, so use the same handler object that was added.
	        remove { base.RemoveEventHandler(value); }
        }
        
        public event InvokeEventHandler  InvokeAfterOriginal
        {
	        add { base.AddEventHandler(value, AttachType.After); }
	        remove { base.RemoveEventHandler(value); }
        }  
        
        public class InvokeEventArgs  : FunctionEventArgs
        {
			bool _BResult; short _InErrorNumber;string _InParm1;string _InParm2;string _InParm3;
			/// <summary>
			/// Index mapping: args[0] is the number, and args[1] through args[3] are the three
			/// strings. Convert.ChangeType turns null strings into null but throws if the number or
			/// result is null.
			/// </summary>
			internal InvokeEventArgs(Argument[] args, Argument returnValue)  : base(args, returnValue)
            {
				_BResult = (bool) Convert.ChangeType(returnValue.Value, typeof(bool));
_InErrorNumber = (short) Convert.ChangeType(args[0].Value, typeof(short));_InParm1 = (string) Convert.ChangeType(args[1].Value, typeof(string));_InParm2 = (string) Convert.ChangeType(args[2].Value, typeof(string));_InParm3 = (string) Convert.ChangeType(args[3].Value, typeof(string));
            }
            
			public virtual bool  result
            {
				get { return _BResult; } 
				// The setter writes through to the return Argument, so a handler can override the
				// bool the caller gets.
				set { _BResult = value; _returnValue.Value = value; }            
			}
			public virtual short  inParam1
            {
				get { return _InErrorNumber; }            
			}
			/// <summary>
			/// The accessor numbering is shifted by one from the fields: inOptionalParam2 returns
			/// _InParm1, inOptionalParam3 returns _InParm2, and inOptionalParam4 returns _InParm3,
			/// because inParam1 is the number.
			/// </summary>
			public virtual string  inOptionalParam2
            {
				get { return _InParm1; }            
			}
			public virtual string  inOptionalParam3
            {
				get { return _InParm2; }            
			}
			public virtual string  inOptionalParam4
            {
				get { return _InParm3; }            
			}
        }

        protected override void  FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
        {
	        InvokeEventHandler handlerTyped = (InvokeEventHandler)handler;
	        // The cast matches handlers added through the two events above, which only take this
	        // delegate type.
	        handlerTyped(this, new InvokeEventArgs(args, returnValue));  
        }
        #endregion
               
		#region Constructors
		// Constructors for singleton class
		FnWarningFunction () {}
        
		// Singleton class instance
		private static FnWarningFunction instance;
		[CLSCompliant(false)] public static FnWarningFunction  _Instance
		{
			get 
			{ 
				// Created once on first access and reused afterwards.
				if (instance == null) instance = new FnWarningFunction();
				return instance; 
			}
		}
		#endregion

        #region Class Infrastructure
		protected  override Script WrappedScript
		{
		    // Looked up by name on each access.
		    get { return root.Dictionary.Functions["fn_warning"]; }
		}		
		
		Dictionary<string, string> userProperties;
        public Dictionary<string, string> UserProperties
        {
		    get 
		    { 
		    	if (userProperties == null) 
		    	{
					Dictionary<string, string> _tmp = new Dictionary<string, string>();
		    		userProperties = _tmp;
		    	}			   
		    	return userProperties; 
		    }
		}
		
        string documentation;
		public string Documentation
        {
		    get 
		    { 
		    	if (documentation == null) 
		    	{
		    		documentation = @"";
		    	}			   
		    	return documentation; 
		    }
		}
	    #endregion
		
		#region Invoke
		/// <summary>
		/// [Optional] has no default value here, so C# passes default(FieldReadOnly&lt;string&gt;)
		/// for any string the caller omits, and that value is still packed into its slot.
		/// </summary>
		public bool Invoke(InParam1 InErrorNumber, 
			[Optional] FieldReadOnly<string> InParm1  ,
			[Optional] FieldReadOnly<string> InParm2  ,
			[Optional] FieldReadOnly<string> InParm3  )
		{
		 	Argument[] _args = new Argument[5];
		    _args[0]= PrimitiveToArgument<bool>((Field<bool>)false);
		    // Calling Invoke with 5 and "a" gives the array [false, 5, "a", default, default]. The
		    // result slot stays false unless the script sets it.
		    _args[1]= PrimitiveToArgument<short>(InErrorNumber);_args[2]= PrimitiveToArgument<string>(InParm1);_args[3]= PrimitiveToArgument<string>(InParm2);_args[4]= PrimitiveToArgument<string>(InParm3);
			WrappedScript.Invoke(_args);
			return (bool)_args[0].Value;
		}

		#endregion
    }
}

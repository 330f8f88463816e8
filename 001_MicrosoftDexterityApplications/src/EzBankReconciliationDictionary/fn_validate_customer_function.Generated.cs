/*
 * Wraps the dictionary function fn_validate_customer, which takes one string and returns a bool.
 * Invoke builds a two-slot array, with the result seeded false in slot 0 and the input string in
 * slot 1, then runs the named script and returns slot 0. Before and after handlers are registered
 * through the base class. FireInvokeEvent passes each handler args showing the input and a
 * writable result. The one instance is reached through _Instance.
 */
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;
using InParam1 = Microsoft.Dexterity.Bridge.FieldReadOnly<string>;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class FnValidateCustomerFunction : FunctionBase
    {
        #region InvokeEvents
        public delegate void  InvokeEventHandler(object sender, InvokeEventArgs  e);       
        public event InvokeEventHandler  InvokeBeforeOriginal
        {
        	add { base.AddEventHandler(value, AttachType.Before); }
	        remove { base.RemoveEventHandler(value); }
        }
        
        public event InvokeEventHandler  InvokeAfterOriginal
        {
	        add { base.AddEventHandler(value, AttachType.After); }
	        remove { base.RemoveEventHandler(value); }
        }  
        
        public class InvokeEventArgs  : FunctionEventArgs
        {
			bool _BResult; string _InCustId;
			/// <summary>
			/// args[0] is the input string and returnValue carries the bool. A null string converts
			/// to null, but a null result would make Convert.ChangeType throw, because bool is a
			/// value type.
			/// </summary>
			internal InvokeEventArgs(Argument[] args, Argument returnValue)  : base(args, returnValue)
            {
				_BResult = (bool) Convert.ChangeType(returnValue.Value, typeof(bool));
_InCustId = (string) Convert.ChangeType(args[0].Value, typeof(string));
            }
            
			public virtual bool  result
            {
				get { return _BResult; } 
				// Setting result also writes the shared return Argument, so a handler's verdict is
				// what Invoke's caller receives.
				set { _BResult = value; _returnValue.Value = value; }            
			}
			public virtual string  inParam1
            {
				get { return _InCustId; }            
			}
        }

        protected override void  FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
        {
	        // Handlers reach the base only through the two events, which accept only this delegate
	        // type, so the cast matches.
	        InvokeEventHandler handlerTyped = (InvokeEventHandler)handler;
	        handlerTyped(this, new InvokeEventArgs(args, returnValue));  
        }
        #endregion
               
		#region Constructors
		// Constructors for singleton class
		FnValidateCustomerFunction () {}
        
		// Singleton class instance
		private static FnValidateCustomerFunction instance;
		[CLSCompliant(false)] public static FnValidateCustomerFunction  _Instance
		{
			get 
			{ 
				// Made on first access; the private constructor keeps this as the only instance.
				if (instance == null) instance = new FnValidateCustomerFunction();
				return instance; 
			}
		}
		#endregion

        #region Class Infrastructure
		protected  override Script WrappedScript
		{
		    // Fetched by name from the dictionary each time.
		    get { return root.Dictionary.Functions["fn_validate_customer"]; }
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
		public bool Invoke(InParam1 InCustId)
		{
		 	Argument[] _args = new Argument[2];
		    // The result starts false and stays false unless the script sets it. An input of
		    // "C100" gives the array [false, "C100"].
		    _args[0]= PrimitiveToArgument<bool>((Field<bool>)false);
		    _args[1]= PrimitiveToArgument<string>(InCustId);
			WrappedScript.Invoke(_args);
			return (bool)_args[0].Value;
		}

		#endregion
    }
}

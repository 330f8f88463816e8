/*
 * Lets .NET code call the dictionary function GF_Security and hook each call. Invoke packs a bool
 * result slot and two short inputs into an Argument array, runs the script, and reads the result
 * back from slot 0. Handlers added to either event are kept by the base class with their attach
 * type. FireInvokeEvent gives each handler an InvokeEventArgs built from the call's inputs and
 * return value. One lazily created instance, reached through _Instance, carries it all.
 */
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;
using InParam1 = Microsoft.Dexterity.Bridge.FieldReadOnly<short>;
using InParam2 = Microsoft.Dexterity.Bridge.FieldReadOnly<short>;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class GfSecurityFunction : FunctionBase
    {
        #region InvokeEvents
        public delegate void  InvokeEventHandler(object sender, InvokeEventArgs  e);       
        public event InvokeEventHandler  InvokeBeforeOriginal
        {
        	add { base.AddEventHandler(value, AttachType.Before); }
	        // Removal passes only the delegate, not the attach type, so give remove the same
	        // handler object that was added.
	        remove { base.RemoveEventHandler(value); }
        }
        
        public event InvokeEventHandler  InvokeAfterOriginal
        {
	        add { base.AddEventHandler(value, AttachType.After); }
	        remove { base.RemoveEventHandler(value); }
        }  
        
        public class InvokeEventArgs  : FunctionEventArgs
        {
			bool _BResult; short _InResId;short _InResType;
			/// <summary>
			/// Here args[0] is the first input (the id) and args[1] the second, while the result
			/// arrives separately in returnValue. This differs from the array built in Invoke,
			/// where slot 0 is the result. Convert.ChangeType throws on a null value here, since
			/// bool and short are value types.
			/// </summary>
			internal InvokeEventArgs(Argument[] args, Argument returnValue)  : base(args, returnValue)
            {
				_BResult = (bool) Convert.ChangeType(returnValue.Value, typeof(bool));
_InResId = (short) Convert.ChangeType(args[0].Value, typeof(short));_InResType = (short) Convert.ChangeType(args[1].Value, typeof(short));
            }
            
			public virtual bool  result
            {
				get { return _BResult; } 
				// Setting result also writes the base class's return Argument, so a handler can
				// change what the call reports.
				set { _BResult = value; _returnValue.Value = value; }            
			}
			public virtual short  inParam1
            {
				get { return _InResId; }            
			}
			public virtual short  inParam2
            {
				get { return _InResType; }            
			}
        }

        protected override void  FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
        {
	        // The cast matches handlers added through the two events above, since those accept
	        // only this delegate type.
	        InvokeEventHandler handlerTyped = (InvokeEventHandler)handler;
	        handlerTyped(this, new InvokeEventArgs(args, returnValue));  
        }
        #endregion
               
		#region Constructors
		// Constructors for singleton class
		GfSecurityFunction () {}
        
		// Singleton class instance
		private static GfSecurityFunction instance;
		[CLSCompliant(false)] public static GfSecurityFunction  _Instance
		{
			get 
			{ 
				// Built on first access and then reused; the private constructor leaves this as
				// the only way to get an instance.
				if (instance == null) instance = new GfSecurityFunction();
				return instance; 
			}
		}
		#endregion

        #region Class Infrastructure
		protected  override Script WrappedScript
		{
		    // The script is looked up by name on every access, not cached.
		    get { return root.Dictionary.Functions["GF_Security"]; }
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
		public bool Invoke(InParam1 InResId, InParam2 InResType)
		{
		 	Argument[] _args = new Argument[3];
		    // Slot 0 holds the result and is seeded false, so false comes back unless the script
		    // sets it. Inputs 12 and 3 give the array [false, 12, 3].
		    _args[0]= PrimitiveToArgument<bool>((Field<bool>)false);
		    _args[1]= PrimitiveToArgument<short>(InResId);_args[2]= PrimitiveToArgument<short>(InResType);
			WrappedScript.Invoke(_args);
			return (bool)_args[0].Value;
		}

		#endregion
    }
}

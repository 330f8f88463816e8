/*
 * Wraps the dictionary function fn_zoom_form, which takes four strings and a short and returns a
 * bool. Invoke lays out six slots: the result seeded false, then the inputs in declared order. It
 * runs the script looked up by name and returns slot 0. Handlers added to InvokeBeforeOriginal or
 * InvokeAfterOriginal are stored by the base class with their attach type. FireInvokeEvent gives
 * each handler event args that copy all five inputs and expose a result it can overwrite. The only
 * instance comes from _Instance.
 */
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;
using InParam1 = Microsoft.Dexterity.Bridge.FieldReadOnly<string>;
using InParam2 = Microsoft.Dexterity.Bridge.FieldReadOnly<string>;
using InParam3 = Microsoft.Dexterity.Bridge.FieldReadOnly<string>;
using InParam4 = Microsoft.Dexterity.Bridge.FieldReadOnly<string>;
using InParam5 = Microsoft.Dexterity.Bridge.FieldReadOnly<short>;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class FnZoomFormFunction : FunctionBase
    {
        #region InvokeEvents
        public delegate void  InvokeEventHandler(object sender, InvokeEventArgs  e);       
        public event InvokeEventHandler  InvokeBeforeOriginal
        {
        	add { base.AddEventHandler(value, AttachType.Before); }
	        // Removal takes the delegate alone, so the same handler instance must be passed to
	        // remove it.
	        remove { base.RemoveEventHandler(value); }
        }
        
        public event InvokeEventHandler  InvokeAfterOriginal
        {
	        add { base.AddEventHandler(value, AttachType.After); }
	        remove { base.RemoveEventHandler(value); }
        }  
        
        public class InvokeEventArgs  : FunctionEventArgs
        {
			bool _BResult; string _InFormName;string _InWindowName;string _InControlCode;string _InControlInfo;short _InProductId;
			/// <summary>
			/// In these args the inputs start at index 0: form, window, control code, control info,
			/// then the short id at index 4. The result comes separately in returnValue.
			/// </summary>
			internal InvokeEventArgs(Argument[] args, Argument returnValue)  : base(args, returnValue)
            {
				_BResult = (bool) Convert.ChangeType(returnValue.Value, typeof(bool));
// Convert.ChangeType returns null for null strings but throws if the short or the result is null,
// since those are value types.
_InFormName = (string) Convert.ChangeType(args[0].Value, typeof(string));_InWindowName = (string) Convert.ChangeType(args[1].Value, typeof(string));_InControlCode = (string) Convert.ChangeType(args[2].Value, typeof(string));_InControlInfo = (string) Convert.ChangeType(args[3].Value, typeof(string));_InProductId = (short) Convert.ChangeType(args[4].Value, typeof(short));
            }
            
			public virtual bool  result
            {
				get { return _BResult; } 
				// Setting result also writes the base class's return Argument, so a handler's
				// value replaces the script's.
				set { _BResult = value; _returnValue.Value = value; }            
			}
			public virtual string  inParam1
            {
				get { return _InFormName; }            
			}
			public virtual string  inParam2
            {
				get { return _InWindowName; }            
			}
			public virtual string  inParam3
            {
				get { return _InControlCode; }            
			}
			public virtual string  inParam4
            {
				get { return _InControlInfo; }            
			}
			public virtual short  inParam5
            {
				// inParam5 is the only numeric input; inParam1 to inParam4 return the four strings
				// in order.
				get { return _InProductId; }            
			}
        }

        protected override void  FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
        {
	        InvokeEventHandler handlerTyped = (InvokeEventHandler)handler;
	        // The cast holds for handlers added through the two events, which accept only
	        // InvokeEventHandler.
	        handlerTyped(this, new InvokeEventArgs(args, returnValue));  
        }
        #endregion
               
		#region Constructors
		// Constructors for singleton class
		FnZoomFormFunction () {}
        
		// Singleton class instance
		private static FnZoomFormFunction instance;
		[CLSCompliant(false)] public static FnZoomFormFunction  _Instance
		{
			get 
			{ 
				// Lazily created on first read and then reused; the private constructor prevents
				// other instances.
				if (instance == null) instance = new FnZoomFormFunction();
				return instance; 
			}
		}
		#endregion

        #region Class Infrastructure
		protected  override Script WrappedScript
		{
		    // The script is found by name on every access rather than stored.
		    get { return root.Dictionary.Functions["fn_zoom_form"]; }
		}		
		
		Dictionary<string, string> userProperties;
        public Dictionary<string, string> UserProperties
        {
		    get 
		    { 
		    	if (userProperties == null) 
		    	{
					Dictionary<string, string> _tmp = new Dictionary<string, string>();
		    		// The dictionary is created empty on first read, so callers never get null.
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
		public bool Invoke(InParam1 InFormName, InParam2 InWindowName, InParam3 InControlCode, InParam4 InControlInfo, InParam5 InProductId)
		{
		 	Argument[] _args = new Argument[6];
		    // The result slot starts false and is returned as false unless the script changes it.
		    _args[0]= PrimitiveToArgument<bool>((Field<bool>)false);
		    // Inputs "F", "W", "C", "I" and 1 give the array [false, "F", "W", "C", "I", 1], with
		    // each input shifted one slot right of its position in the event args.
		    _args[1]= PrimitiveToArgument<string>(InFormName);_args[2]= PrimitiveToArgument<string>(InWindowName);_args[3]= PrimitiveToArgument<string>(InControlCode);_args[4]= PrimitiveToArgument<string>(InControlInfo);_args[5]= PrimitiveToArgument<short>(InProductId);
			WrappedScript.Invoke(_args);
			return (bool)_args[0].Value;
		}

		#endregion
    }
}

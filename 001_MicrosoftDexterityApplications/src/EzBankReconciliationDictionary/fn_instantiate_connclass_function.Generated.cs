/*
 * Wraps the dictionary function fn_instantiate_connclass, whose only parameter is an output of
 * type EvtaNex.Connection. Invoke sends a one-slot array seeded with null, runs the script looked
 * up by name, and returns whatever object the script left there. Handlers on the two events are
 * stored by the base class with their attach type. FireInvokeEvent passes each handler event args
 * that expose only that returned object. Callers use the lazily created _Instance.
 */
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;
using Field1 = Microsoft.Dexterity.Bridge.FieldReadOnly<EvtaNex.Connection>;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class FnInstantiateConnclassFunction  : FunctionBase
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
			EvtaNex.Connection _MyConn;
			/// <summary>
			/// Only returnValue is read here; with no inputs there is nothing in args to copy. A
			/// null return converts to null, because EvtaNex.Connection is used as a reference type
			/// throughout.
			/// </summary>
			internal InvokeEventArgs(Argument[] args, Argument returnValue)  : base(args, returnValue)
            {
				_MyConn = (EvtaNex.Connection) Convert.ChangeType(returnValue.Value, typeof(EvtaNex.Connection));
            }
            
			public virtual EvtaNex.Connection  result
            {
				get { return _MyConn; } 
				// Assigning result writes the base class's return Argument too, so a handler can
				// substitute a different connection object.
				set { _MyConn = value; _returnValue.Value = value; }            
			}
        }

        protected override void  FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
        {
	        InvokeEventHandler handlerTyped = (InvokeEventHandler)handler;
	        // The cast is valid for delegates registered through the events above, which only
	        // accept InvokeEventHandler.
	        handlerTyped(this, new InvokeEventArgs(args, returnValue));  
        }
        #endregion
               
		#region Constructors
		// Constructors for singleton class
		FnInstantiateConnclassFunction () {}
        
		// Singleton class instance
		private static FnInstantiateConnclassFunction instance;
		[CLSCompliant(false)] public static FnInstantiateConnclassFunction  _Instance
		{
			get 
			{ 
				// Created once on first access; the private constructor rules out other instances.
				if (instance == null) instance = new FnInstantiateConnclassFunction();
				return instance; 
			}
		}
		#endregion

        #region Class Infrastructure
		protected  override Script WrappedScript
		{
		    // Resolved by name each time the property is read.
		    get { return root.Dictionary.Functions["fn_instantiate_connclass"]; }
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
		    		// Documentation is never null: the field is filled with an empty string on
		    		// first read, and nothing else assigns it.
		    		documentation = @"";
		    	}			   
		    	return documentation; 
		    }
		}
	    #endregion
		
		#region Invoke
        // calls dictionary function "fn_instantiate_connclass(Connection)"
        // with one output ByRef parameter corresponding to [0] below.
        public EvtaNex.Connection Invoke() 
        {
            Argument[] _args = new Argument[1];
            // The inner cast gives the null literal a type so that it converts to
            // Field<EvtaNex.Connection>. Without a type, the call could not infer the generic
            // argument. The slot starts null.
            _args[0] = PrimitiveToArgument<EvtaNex.Connection>((Field<EvtaNex.Connection>)(EvtaNex.Connection)null);
            WrappedScript.Invoke(_args);
            // The call returns null unless the script stored a connection in the slot.
            return (EvtaNex.Connection)_args[0].Value;
        }

		#endregion
    }
}

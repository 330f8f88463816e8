/*
 * Wraps the dictionary function rw_QuoteInString, which takes one string and returns a string.
 * Invoke puts a null output slot ahead of the input, runs the script found by name, and returns
 * whatever the script left in slot 0. Before and after handlers are stored by the base class and
 * called through FireInvokeEvent. Each handler gets event args exposing the input and a settable
 * result. The single instance comes from _Instance.
 */
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;
using InParam1 = Microsoft.Dexterity.Bridge.FieldReadOnly<string>;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class RwQuoteInStringFunction : FunctionBase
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
			string _OString; string _NoStringField;
			/// <summary>
			/// args[0] is the one input, and the returned string comes through returnValue.
			/// Convert.ChangeType passes a null through as null for string, so neither field throws
			/// when the value is null.
			/// </summary>
			internal InvokeEventArgs(Argument[] args, Argument returnValue)  : base(args, returnValue)
            {
				_OString = (string) Convert.ChangeType(returnValue.Value, typeof(string));
_NoStringField = (string) Convert.ChangeType(args[0].Value, typeof(string));
            }
            
			public virtual string  result
            {
				get { return _OString; } 
				// Writing result also updates the shared return Argument, so a handler's string
				// replaces the script's.
				set { _OString = value; _returnValue.Value = value; }            
			}
			public virtual string  inParam1
            {
				get { return _NoStringField; }            
			}
        }

        protected override void  FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
        {
	        // The cast holds for handlers added through InvokeBeforeOriginal or
	        // InvokeAfterOriginal, which take only this delegate type.
	        InvokeEventHandler handlerTyped = (InvokeEventHandler)handler;
	        handlerTyped(this, new InvokeEventArgs(args, returnValue));  
        }
        #endregion
               
		#region Constructors
		// Constructors for singleton class
		RwQuoteInStringFunction () {}
        
		// Singleton class instance
		private static RwQuoteInStringFunction instance;
		[CLSCompliant(false)] public static RwQuoteInStringFunction  _Instance
		{
			get 
			{ 
				// Created lazily on first access and reused afterwards.
				if (instance == null) instance = new RwQuoteInStringFunction();
				return instance; 
			}
		}
		#endregion

        #region Class Infrastructure
		protected  override Script WrappedScript
		{
		    get { return root.Dictionary.Functions["rw_QuoteInString"]; }
		}		
		
		Dictionary<string, string> userProperties;
        public Dictionary<string, string> UserProperties
        {
		    get 
		    { 
		    	if (userProperties == null) 
		    	{
					Dictionary<string, string> _tmp = new Dictionary<string, string>();
		    		// Never returns null: an empty dictionary is made the first time it is read.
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
		public string Invoke(InParam1 NoStringField)
		{
		 	Argument[] _args = new Argument[2];
		    // The output slot starts as a null typed as Field<string>, so the call returns null if
		    // the script never assigns it. An input of "abc" gives the array [null, "abc"].
		    _args[0]= PrimitiveToArgument<string>((Field<string>)null);
		    _args[1]= PrimitiveToArgument<string>(NoStringField);
			WrappedScript.Invoke(_args);
			return (string)_args[0].Value;
		}

		#endregion
    }
}

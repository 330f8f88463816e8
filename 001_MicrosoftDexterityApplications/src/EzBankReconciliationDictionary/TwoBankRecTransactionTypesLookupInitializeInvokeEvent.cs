namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;

	using Microsoft.Dexterity.Bridge;
	using ProcedureArgument = Microsoft.Dexterity.Bridge.Argument;

#region Form Procedure Definition
#region Muliple Invoke Event args TWO_BankRec_TransactionTypes_Lookup Procedure INITIALIZE

	public partial class TwoBankRecTransactionTypesLookupForm
	{
	/// <summary>
	/// Procedure - <c>INITIALIZE</c> (Description: <c></c>).
	/// </summary>
	/// <remarks>
	/// Attach using this form:
	/// <code>
	/// TWO_BankRec_TransactionTypes_Lookup.Procedures.Initialize.InvokeBeforeOriginal += new InitializeProcedure.InvokeEventHandler(Initialize_Invoke);
	/// TWO_BankRec_TransactionTypes_Lookup.Procedures.Initialize.InvokeAfterOriginal += new InitializeProcedure.InvokeEventHandler(Initialize_Invoke);
	/// </code>
	/// Attach using the procedure singleton:
	/// <code>
	/// void Attach()
	/// {
	///     INITIALIZE.InvokeBeforeOriginal += new InitializeProcedure.InvokeEventHandler(Initialize_Invoke);
	/// }
	///
	/// void TWO_BankRec_TransactionTypes_LookupForm_No_Conflict_Initialize(object sender, InitializeProcedure.InvokeEventArgs e)
	/// {
	/// }
	/// </code>
	/// </remarks>
	public class InitializeProcedure : ProcedureBase
	{
		static InitializeProcedure instance;

		System.Collections.Generic.Dictionary<string, string> userProperties;
		string documentation;
		
		/// <summary>
		/// The event handler for the <see cref="InitializeProcedure"/> InvokeBeforeOriginal and InvokeAfterOriginal event.
		/// </summary>
		public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		
		/// <summary>
		/// InvokeBeforeOriginal event
		/// </summary>
		public event InvokeEventHandler InvokeBeforeOriginal
		{
			add
			{
                this.AddEventHandler(value, AttachType.Before);
			}
			remove
			{
                this.RemoveEventHandler(value);
			}
		}
		
		/// <summary>
		/// InvokeAfterOriginal event
		/// </summary>
		public event InvokeEventHandler InvokeAfterOriginal
		{
			add
			{
                this.AddEventHandler(value, AttachType.After);
			}
			remove
			{
                this.RemoveEventHandler(value);
			}
		}

        /// <summary>
        /// Constructor for InitializeProcedure.
        /// </summary>
        InitializeProcedure()
		{
		}
		
		/// <summary>
		/// The script that this scripted procedure wraps.
		/// </summary>
        protected override Script WrappedScript
		{
			get
			{
				return root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Procedures["INITIALIZE"];
			}
		}
		
		/// <summary>
		/// Get the procedure singleton instance.
		/// </summary>
		
		[CLSCompliant(false)]
		static public InitializeProcedure _Instance
		{
			get
			{
				if(instance == null)
					instance = new InitializeProcedure();
				return instance;
			}
		}
		
        /// <summary>
        /// Get the procedure user properties.
        /// </summary>
        public Dictionary<string, string> UserProperties
        {
            get
            {
                if (this.userProperties == null)
                {
                    Dictionary<string, string> proceduresUserProperties = new Dictionary<string, string>(); 
                    this.userProperties = proceduresUserProperties;
                }
                return this.userProperties;
            }
        }
        
        /// <summary>
        /// Get the procedure documentation.
        /// </summary>
        public string Documentation
        {
            get
            {
                if (this.documentation == null)
                {
                    this.documentation = "";
                }
                return this.documentation;
            }
        }

        /// <summary>
        /// Calls the procedure event handler.
        /// </summary>
        /// <param name="args">The arguments passed to the event handler.</param>
        /// <param name="handler">The existing event handler.</param>
        protected override void FireInvokeEvent(ProcedureArgument[] args, Delegate handler)
		{
            InvokeEventHandler invokeEvent = (InvokeEventHandler)handler;
            invokeEvent(this, new InvokeEventArgs(args));
		}
		
#region Invoke

        /// <summary>
        /// Invoke TWO_BankRec_TransactionTypes_LookupForm NO_Conflict.Initialize()
		/// </summary>
		/// <param name="NTrxTypeStr">NTrxTypeStr (may be read only).</param>
		/// <param name="NDescription">NDescription (may be read only).</param>
		/// <param name="NSortBy">NSortBy (may be read only).</param>
        public void Invoke(FieldReadOnly<string> NTrxTypeStr, FieldReadOnly<string> NDescription, FieldReadOnly<short> NSortBy)
		{
			ProcedureArgument[] arguments = new ProcedureArgument[3];
			arguments[0] = PrimitiveToArgument<string>(NTrxTypeStr);
			arguments[1] = PrimitiveToArgument<string>(NDescription);
			arguments[2] = PrimitiveToArgument<short>(NSortBy);

            this.WrappedScript.Invoke(arguments, InvokeOptions.Default);
		}
#endregion

		/// <summary>
		/// Initialize invoke event args.
		/// </summary>
		public class InvokeEventArgs : ProcedureEventArgs
		{
			string _NTrxTypeStr;
			string _NDescription;
			short _NSortBy;

            internal InvokeEventArgs(ProcedureArgument[] args) : base(args)
			{
				this._NTrxTypeStr = (string)Convert.ChangeType(args[0].Value, typeof(string));
				this._NDescription = (string)Convert.ChangeType(args[1].Value, typeof(string));
				this._NSortBy = (short)Convert.ChangeType(args[2].Value, typeof(short));
			}
			
			/// <summary>
			/// Access the NTrxTypeStr argument.
			/// </summary>
			public virtual string inParam1
			{
				get
				{
					return this._NTrxTypeStr;
				}
			}
			
			/// <summary>
			/// Access the NDescription argument.
			/// </summary>
			public virtual string inParam2
			{
				get
				{
					return this._NDescription;
				}
			}
			
			/// <summary>
			/// Access the NSortBy argument.
			/// </summary>
			public virtual short inParam3
			{
				get
				{
					return this._NSortBy;
				}
			}
		}
	}
	}
        #endregion
    #endregion
}

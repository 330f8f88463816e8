using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	/// <summary>
	/// Represents the TWO_Progress form in the EzBankReconciliation source dictionary.
	/// </summary>
	[OriginalName("TWO_Progress")]
	public class TwoProgressForm : FormProxy, IDisposable
	{
		private static TwoProgressForm instance;
		
		private bool disposed;
		
		private TwoProgressWindow _TwoProgress;
		
		public void Dispose()
		{
			Dispose(true);
		}
		
		protected virtual void Dispose(bool managedResources)
		{
			if (!managedResources)
				return;

			if (!Disposed_)
			{
				root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_Progress"]);
				Disposed_ = true;
				instance = null;
			}
		}
		
		private FormProcedures procedures = new FormProcedures();
		/// <summary>Gets a collection containing the procedures associated with the form.</summary>
		public FormProcedures Procedures { get { return procedures; } }
		
		private FormFunctions functions = new FormFunctions();
		/// <summary>Gets a collection containing the functions associated with the form.</summary>
		public FormFunctions Functions { get { return functions; } }
		
		private FormTables tables = new FormTables();
		/// <summary>Gets a collection containing the tables associated with the form.</summary>
		public FormTables Tables { get { return tables; } }
		
		private FormCommands commands = new FormCommands();
		/// <summary>Gets a collection containing the command tables associated with the form.</summary>
		public FormCommands Commands { get { return commands; } }
		
		/// <summary>Called by the constructor of derived classes to initialize the <see cref="FormProxy" />.</summary>
		protected TwoProgressForm() : 
				base(root.Dictionary.Forms["TWO_Progress"])
		{
		}
		
		/// <summary>Gets the single instance of the form.</summary>
		internal static TwoProgressForm Instance
		{
			get
			{
				if (instance == null)
				{
					instance = new TwoProgressForm();
				}
				return instance;
			}
		}
		
		private bool Disposed_
		{
			get { return disposed; }
			set { disposed = value; }
		}
		
		/// <summary>
		/// Gets the <see cref="TwoProgressWindow" /> associated with the form.
		/// </summary>
		[OriginalName("TWO_Progress")]
		public TwoProgressWindow TwoProgress
		{
			get
			{
				if (_TwoProgress == null)
				{
					_TwoProgress = new TwoProgressWindow();
				}
				return _TwoProgress;
			}
		}
		
		/// <summary>
		/// Represents the TWO_Progress window.
		/// </summary>
		[OriginalName("TWO_Progress")]
		public class TwoProgressWindow : WindowProxy
		{
			/// <summary>Called by the constructor of derived classes to initialize the <see cref="WindowProxy" />.</summary>
			protected internal TwoProgressWindow() : 
					base(root.Dictionary.Forms["TWO_Progress"].Windows["TWO_Progress"])
			{
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) txtMessage field.
			/// </summary>
			[OriginalName("(L) txtMessage")]
			public FieldWithEvents<string> LocalTxtMessage
			{
				get
				{
					return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_Progress"].Windows["TWO_Progress"].Fields["(L) txtMessage"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) Progress field.
			/// </summary>
			[OriginalName("(L) Progress")]
			public FieldWithEvents<short> LocalProgress
			{
				get
				{
					return (FieldWithEvents<short>)root.Dictionary.Forms["TWO_Progress"].Windows["TWO_Progress"].Fields["(L) Progress"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) RecordInfo field.
			/// </summary>
			[OriginalName("(L) RecordInfo")]
			public FieldWithEvents<string> LocalRecordInfo
			{
				get
				{
					return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_Progress"].Windows["TWO_Progress"].Fields["(L) RecordInfo"];
				}
			}
		} // class TwoProgressWindow
		
		/// <summary>Provides access to the procedures collection for the form.</summary>
		public class FormProcedures
		{
			/// <summary>Called by the constructor of derived classes to initialize the <see cref="FormProcedures" />.</summary>
			protected internal FormProcedures()
			{
			}
			
			/// <summary>
			/// Gets an instance of <see cref="ProgressProcedure" /> containing the static (global) methods of the Progress scripting class.
			/// </summary>
			[OriginalName("Progress")]
			public ProgressProcedure Progress { get { return ProgressProcedure._Instance; } }
		} // class FormProcedures
		
		/// <summary>Provides access to the functions collection for the form.</summary>
		public class FormFunctions
		{
			/// <summary>Called by the constructor of derived classes to initialize the <see cref="FormFunctions" />.</summary>
			protected internal FormFunctions()
			{
			}
		} // class FormFunctions
		
		/// <summary>Provides access to the Tables collection for the form.</summary>
		public class FormTables
		{
			/// <summary>Called by the constructor of derived classes to initialize the <see cref="FormTables" />.</summary>
			protected internal FormTables()
			{
			}
		} // class FormTables
		
		/// <summary>Provides access to the Command Tables collection for the form.</summary>
		public class FormCommands
		{
			/// <summary>Called by the constructor of derived classes to initialize the <see cref="FormCommands" />.</summary>
			protected internal FormCommands()
			{
			}
		} // class FormCommands

		/// <summary>
		///  Represents the procedural scripting class ProgressProcedure.
		/// </summary>
		/// <example>
		/// Use the _Instance property to obtain an instance of this class.
		/// <code>
		/// var proc = ProgressProcedure._Instance;
		/// </code>
		/// </example>
		public class ProgressProcedure : ProcedureBase
		{
			private static ProgressProcedure instance;
			private Dictionary<String, String> userProperties;
			
			/// <summary>Identifies the delegate that defines the signature of the <see cref="InvokeBeforeOriginal" /> and <see cref="InvokeAfterOriginal" /> event handlers.</summary>
			/// <param name="sender">The object that raised the event.</param>
			/// <param name="e">An <see cref="InvokeEventArgs" /> object that contains the event data.</param>
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			/// <summary>Occurs before the original procedural scripting method executes.</summary>
			/// <remarks>This event permits you to control execution of the original script. Set the <see cref="EventArgs.Cancel" /> parameter to <b>true</b> to prevent the original script from running. Set the <see cref="EventArgs.RunOriginal" /> parameter to false to only cause the original script to run in the <see cref="InvokeAfterOriginal" /> event handler.</remarks>
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}
			
			/// <summary>Occurs after the original procedural scripting method executes.</summary>
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}
			
			/// <summary>Provides event arguments for the the <see cref="InvokeBeforeOriginal" /> and <see cref="InvokeAfterOriginal" /> event handlers.</summary>
			public class InvokeEventArgs : ProcedureEventArgs
			{
				private String _NText;
				private String _NRecordInfo;
				private Decimal _NCount;
				private Decimal _NMax;
				
				internal InvokeEventArgs(Argument[] args) : base(args)
				{
					this._NText = (String)Convert.ChangeType(args[0].Value, typeof(String));
					this._NRecordInfo = (String)Convert.ChangeType(args[1].Value, typeof(String));
					this._NCount = (Decimal)Convert.ChangeType(args[2].Value, typeof(Decimal));
					this._NMax = (Decimal)Convert.ChangeType(args[3].Value, typeof(Decimal));
				}
				/// <summary>Gets the parameter passed to the corresponding script in the source dictionary.</summary>
				public virtual String inParam1
				{
					get
					{
						return _NText;
					}
				}
				/// <summary>Gets the parameter passed to the corresponding script in the source dictionary.</summary>
				public virtual String inParam2
				{
					get
					{
						return _NRecordInfo;
					}
				}
				/// <summary>Gets the parameter passed to the corresponding script in the source dictionary.</summary>
				public virtual Decimal inParam3
				{
					get
					{
						return _NCount;
					}
				}
				/// <summary>Gets the parameter passed to the corresponding script in the source dictionary.</summary>
				public virtual Decimal inParam4
				{
					get
					{
						return _NMax;
					}
				}
			} // InvokeEventArgs
			
			private ProgressProcedure() :
					base()
			{
			}
			
			/// <summary>
			/// Gets the WrappedScript value.
			/// </summary>
			protected override Script WrappedScript { get { return root.Dictionary.Forms["TWO_Progress"].Procedures["Progress"]; } }
			
			/// <summary>
			/// Gets an instance of this class that represents the container of global methods.
			/// </summary>
			/// <remarks>Global method, in this context, refer to globally declared methods in a Procedural Scripting Language (PSL) script file.</remarks>
			[CLSCompliant(false)]
			public static ProgressProcedure _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new ProgressProcedure();
					}
					return instance;
				}
			}
			
			/// <summary>Gets the user properties with which the procedural scripting method is marked.</summary>
			public Dictionary<String, String> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<String, String> values = new Dictionary<String, String>();
						
						userProperties = values;
					}
					return userProperties;
				}
			}
			
			private String documentation;
			/// <summary>Gets a string that identifies and describes the procedural scripting method.</summary>
			public String Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}
			
			/// <summary>
			/// Transfers control from the Dexterity runtime to the Invoke event handlers
			/// </summary>
			/// <param name="args">The list of arguments.</param>
			/// <param name="handler">The event handler to receive control.</param>
			protected override void FireInvokeEvent(Argument[] args, Delegate handler)
			{
				InvokeEventHandler typedHandler = (InvokeEventHandler)handler;
				typedHandler(this, new InvokeEventArgs(args));
			}

			/// <summary>
			/// Executes the original procedural scripting method written in the source form dictionary.
			/// </summary>
			/// <param name="NText">Parameter of type <see cref="String" /></param>
			/// <param name="NRecordInfo">Parameter of type <see cref="String" /></param>
			/// <param name="NCount">Parameter of type <see cref="Decimal" /></param>
			/// <param name="NMax">Parameter of type <see cref="Decimal" /></param>
			public void Invoke(FieldReadOnly<String> NText, FieldReadOnly<String> NRecordInfo, FieldReadOnly<Decimal> NCount, FieldReadOnly<Decimal> NMax)
			{
				Argument[] args = new Argument[4];
				args[0] = PrimitiveToArgument(NText);
				args[1] = PrimitiveToArgument(NRecordInfo);
				args[2] = PrimitiveToArgument(NCount);
				args[3] = PrimitiveToArgument(NMax);
				WrappedScript.Invoke(args, InvokeOptions.None);
			}
		} // class ProgressProcedure
	} // class TwoProgressForm
} // namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary

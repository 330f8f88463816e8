using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	/// <summary>
	/// Represents the TWO_Modified_Window_Security form in the EzBankReconciliation source dictionary.
	/// </summary>
	[OriginalName("TWO_Modified_Window_Security")]
	public class TwoModifiedWindowSecurityForm : FormProxy, IDisposable
	{
		private static TwoModifiedWindowSecurityForm instance;
		
		private bool disposed;
		
		private TwoModifiedWindowSecurityWindow _TwoModifiedWindowSecurity;
		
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
				root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_Modified_Window_Security"]);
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
		protected TwoModifiedWindowSecurityForm() : 
				base(root.Dictionary.Forms["TWO_Modified_Window_Security"])
		{
		}
		
		/// <summary>Gets the single instance of the form.</summary>
		internal static TwoModifiedWindowSecurityForm Instance
		{
			get
			{
				if (instance == null)
				{
					instance = new TwoModifiedWindowSecurityForm();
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
		/// Gets the <see cref="TwoModifiedWindowSecurityWindow" /> associated with the form.
		/// </summary>
		[OriginalName("TWO_Modified_Window_Security")]
		public TwoModifiedWindowSecurityWindow TwoModifiedWindowSecurity
		{
			get
			{
				if (_TwoModifiedWindowSecurity == null)
				{
					_TwoModifiedWindowSecurity = new TwoModifiedWindowSecurityWindow();
				}
				return _TwoModifiedWindowSecurity;
			}
		}
		
		/// <summary>
		/// Represents the TWO_Modified_Window_Security window.
		/// </summary>
		[OriginalName("TWO_Modified_Window_Security")]
		public class TwoModifiedWindowSecurityWindow : WindowProxy
		{
			/// <summary>Called by the constructor of derived classes to initialize the <see cref="WindowProxy" />.</summary>
			protected internal TwoModifiedWindowSecurityWindow() : 
					base(root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"])
			{
			}
			
			/// <summary>
			/// Gets a <see cref="SingleSelectList{T}" /> object associated with the (L) DDL_User_ID field.
			/// </summary>
			[OriginalName("(L) DDL_User_ID")]
			public SingleSelectList<short> LocalDdlUserId
			{
				get
				{
					return (SingleSelectList<short>)root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"].Fields["(L) DDL_User_ID"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) CB_GL_Transactions field.
			/// </summary>
			[OriginalName("(L) CB_GL_Transactions")]
			public FieldWithEvents<bool> LocalCbGlTransactions
			{
				get
				{
					return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"].Fields["(L) CB_GL_Transactions"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) CB_RM_Cash_Entry field.
			/// </summary>
			[OriginalName("(L) CB_RM_Cash_Entry")]
			public FieldWithEvents<bool> LocalCbRmCashEntry
			{
				get
				{
					return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"].Fields["(L) CB_RM_Cash_Entry"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) CB_Payables_Trx_Entry field.
			/// </summary>
			[OriginalName("(L) CB_Payables_Trx_Entry")]
			public FieldWithEvents<bool> LocalCbPayablesTrxEntry
			{
				get
				{
					return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"].Fields["(L) CB_Payables_Trx_Entry"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) CB_IV_Adjustments field.
			/// </summary>
			[OriginalName("(L) CB_IV_Adjustments")]
			public FieldWithEvents<bool> LocalCbIvAdjustments
			{
				get
				{
					return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"].Fields["(L) CB_IV_Adjustments"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) CB_SOP_Entry field.
			/// </summary>
			[OriginalName("(L) CB_SOP_Entry")]
			public FieldWithEvents<bool> LocalCbSopEntry
			{
				get
				{
					return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"].Fields["(L) CB_SOP_Entry"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) CB_POP_Entry field.
			/// </summary>
			[OriginalName("(L) CB_POP_Entry")]
			public FieldWithEvents<bool> LocalCbPopEntry
			{
				get
				{
					return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"].Fields["(L) CB_POP_Entry"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="PushButton" /> object associated with the OK Button K field.
			/// </summary>
			[OriginalName("OK Button K")]
			public PushButton OkButtonK
			{
				get
				{
					return (PushButton)root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"].Fields["OK Button K"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) CB_PM_Maintenance field.
			/// </summary>
			[OriginalName("(L) CB_PM_Maintenance")]
			public FieldWithEvents<bool> LocalCbPmMaintenance
			{
				get
				{
					return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"].Fields["(L) CB_PM_Maintenance"];
				}
			}
			
			/// <summary>
			/// Gets a <see cref="FieldWithEvents{T}" /> object associated with the (L) CB_Checkbook field.
			/// </summary>
			[OriginalName("(L) CB_Checkbook")]
			public FieldWithEvents<bool> LocalCbCheckbook
			{
				get
				{
					return (FieldWithEvents<bool>)root.Dictionary.Forms["TWO_Modified_Window_Security"].Windows["TWO_Modified_Window_Security"].Fields["(L) CB_Checkbook"];
				}
			}
		} // class TwoModifiedWindowSecurityWindow
		
		/// <summary>Provides access to the procedures collection for the form.</summary>
		public class FormProcedures
		{
			/// <summary>Called by the constructor of derived classes to initialize the <see cref="FormProcedures" />.</summary>
			protected internal FormProcedures()
			{
			}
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
			
			private SyUsersMstrTable syUsersMstr;
			/// <summary>Gets the <see cref="SyUsersMstrTable" /> table associated with the form.</summary>
			/// <remarks>Using this property is equivalent to referencing <c>Tables["SY_Users_MSTR"]</c>.</remarks>
			[OriginalName("SY_Users_MSTR")]
			public SyUsersMstrTable SyUsersMstr
			{
				get
				{
					if (syUsersMstr == null)
						syUsersMstr = new SyUsersMstrTable("TWO_Modified_Window_Security");
					return syUsersMstr;
				}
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
	} // class TwoModifiedWindowSecurityForm
} // namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;

	using Microsoft.Dexterity.Bridge;

#region Form Class Definition  
#region TWO_BankRec_TransactionTypes_Lookup Dictionary Form Proxy Object

/// <summary>
/// Form - <c>TWO_BankRec_TransactionTypes_Lookup</c> (Description: <c></c>).
/// </summary>
/// <remarks>
/// Form - <c>TWO_BankRec_TransactionTypes_Lookup</c> (Description: <c></c>).
/// Scripts:
/// <list type="bullet">
///   <item>INITIALIZE (Description: )</item>
/// </list>
/// Windows:
/// <list type="bullet">
///   <item>TWO_BankRec_TransactionTypes_Lookup (Description: Default window for form editing and display)</item>
/// </list>
/// Tables:
/// <list type="bullet">
///   <item>TWO_BankRec_Transaction_Types (Description: )</item>
/// </list>
/// </remarks>
[OriginalNameAttribute("TWO_BankRec_TransactionTypes_Lookup")]
public partial class TwoBankRecTransactionTypesLookupForm : FormProxy, System.IDisposable
{
    /// <summary>
    /// Get an instance of TWO_BankRec_TransactionTypes_Lookup.
    /// </summary>
	static TwoBankRecTransactionTypesLookupForm instance;
    
    #region Dose Lifecycle

    // used to detect calls to Dispose
    bool disposed = false;

	/// <summary>
	/// Remove the form from the forms collection.
	/// Call Instance again to reload this form.
	/// </summary>
	public void Dispose()
	{
		Dispose(true);
	}

	/// <summary>
	/// Perform the removal of the form.
    /// </summary>
    /// <param name="managedResources">Only dispose managed resources if true (always true in proxies).</param>
	protected virtual void Dispose(bool managedResources)
	{
		if(!managedResources)
            return;

		if(!this.Disposed_)
		{
			root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"]);
			
			this.Disposed_ = true;
		    instance = null;
		}
	}
    
    #endregion

	FormProcedures procedures = new FormProcedures();
	FormFunctions functions = new FormFunctions();
	FormTables tables = new FormTables();
    FormCommands commands = new FormCommands();

	/// <summary>
	/// Form Procedures.
	/// </summary>
	public FormProcedures Procedures
	{
		get
		{
			return this.procedures;
		}
	}

	/// <summary>
	/// Form Functions.
	/// </summary>
	public FormFunctions Functions
	{
		get
		{
			return this.functions;
		}
	}

	/// <summary>
	/// Form Tables.
	/// </summary>
	public FormTables Tables
	{
		get
		{
			return this.tables;
		}
	}

	/// <summary>
	/// Form Commands.
	/// </summary>
	public FormCommands Commands
	{
		get
		{
			return this.commands;
		}
	}

    /// <summary>
    /// Initializes a new instance of the TWO_BankRec_TransactionTypes_Lookup class.
    /// YOU CAN NOT CREATE A NEW FORM - THE PROXY IS AN ACCESSOR TO AN EXISTING FORM - CALL Instance
    /// </summary>
    protected TwoBankRecTransactionTypesLookupForm() : 
            base(root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"])
    {
        
    }
    
    /// <summary>
    /// Get an instance of TWO_BankRec_TransactionTypes_Lookup.
    /// </summary>
    static internal new TwoBankRecTransactionTypesLookupForm Instance
    {
        get
        {
            if(instance == null) 
                instance = new TwoBankRecTransactionTypesLookupForm();
            return instance;
        }
    }

	#region Get/Set Disposed

    bool Disposed_
	{
		get
		{
			return this.disposed;
		}
		set
		{
		    this.disposed = value;
		}
	}
	
	#endregion

#region Window Accessors

	TwoBankRecTransactionTypesLookupForm.TwoBankRecTransactionTypesLookupWindow _TwoBankRecTransactionTypesLookup;
	
	/// <summary>
	/// Window(Main) - <c>TWO_BankRec_TransactionTypes_Lookup</c> (Description: <c>Default window for form editing and display</c>).
	/// </summary>
	[OriginalNameAttribute("TWO_BankRec_TransactionTypes_Lookup")]
	public TwoBankRecTransactionTypesLookupForm.TwoBankRecTransactionTypesLookupWindow TwoBankRecTransactionTypesLookup
	{
		get
		{
			if(this._TwoBankRecTransactionTypesLookup == null)
			    this._TwoBankRecTransactionTypesLookup = new TwoBankRecTransactionTypesLookupForm.TwoBankRecTransactionTypesLookupWindow();
			return this._TwoBankRecTransactionTypesLookup;
		}
	}


	/// <summary>
	/// Window(Main) - <c>TWO_BankRec_TransactionTypes_Lookup</c> (Description: <c>Default window for form editing and display</c>).
	/// </summary>
	[OriginalNameAttribute("TWO_BankRec_TransactionTypes_Lookup")]
	public class TwoBankRecTransactionTypesLookupWindow : WindowProxy
	{
		TwoBankRecTransactionTypesLookupForm.TwoBankRecTransactionTypesLookupScrollScrollingWindow _TwoBankRecTransactionTypesLookupScroll;

		/// <summary>
		/// Constructor for WindowProxy.
		/// </summary>
        protected internal TwoBankRecTransactionTypesLookupWindow() : base(root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"])
		{

		}

	    /// <summary>
	    /// Scrolling window (for grid) -  (Description: <c></c>.
	    /// </summary>
	    [OriginalNameAttribute("TWO_BankRec_TransactionTypes_Lookup_Scroll")]
		public TwoBankRecTransactionTypesLookupForm.TwoBankRecTransactionTypesLookupScrollScrollingWindow TwoBankRecTransactionTypesLookupScroll
		{
			get
			{
				if(this._TwoBankRecTransactionTypesLookupScroll == null)
					this._TwoBankRecTransactionTypesLookupScroll = new TwoBankRecTransactionTypesLookupForm.TwoBankRecTransactionTypesLookupScrollScrollingWindow();
				return this._TwoBankRecTransactionTypesLookupScroll;
			}
		}

		/// <summary>
		/// Access the Select Button field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is Boolean.
		/// </value>
		[OriginalNameAttribute("Select Button")]
		public PushButton SelectButton
		{
			get
			{
				return (PushButton)root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"].Fields["Select Button"];
			}
		}
		/// <summary>
		/// Access the Cancel Button C field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is Boolean.
		/// </value>
		[OriginalNameAttribute("Cancel Button C")]
		public PushButton CancelButtonC
		{
			get
			{
				return (PushButton)root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"].Fields["Cancel Button C"];
			}
		}
		/// <summary>
		/// Access the Sort By field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is Integer.
		/// </value>
		[OriginalNameAttribute("Sort By")]
		public SingleSelectList<short> SortBy
		{
			get
			{
				return (SingleSelectList<short>)root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"].Fields["Sort By"];
			}
		}
		/// <summary>
		/// Access the (L) SearchCriteria field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is String[50].
		/// </value>
		[OriginalNameAttribute("(L) SearchCriteria")]
		public FieldWithEvents<string> LocalSearchCriteria
		{
			get
			{
				return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"].Fields["(L) SearchCriteria"];
			}
		}
		/// <summary>
		/// Access the (L) PB_Search field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is Boolean.
		/// </value>
		[OriginalNameAttribute("(L) PB_Search")]
		public PushButton LocalPbSearch
		{
			get
			{
				return (PushButton)root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"].Fields["(L) PB_Search"];
			}
		}
		/// <summary>
		/// Access the WindowHelp field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is Boolean.
		/// </value>
		[OriginalNameAttribute("WindowHelp")]
		public PushButton WindowHelp
		{
			get
			{
				return (PushButton)root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"].Fields["WindowHelp"];
			}
		}
		/// <summary>
		/// Access the Description field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is String[30].
		/// </value>
		[OriginalNameAttribute("Description")]
		public FieldWithEvents<string> Description
		{
			get
			{
				return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"].Fields["Description"];
			}
		}
		/// <summary>
		/// Access the Transaction Type String field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is String[11].
		/// </value>
		[OriginalNameAttribute("Transaction Type String")]
		public FieldWithEvents<string> TransactionTypeString
		{
			get
			{
				return (FieldWithEvents<string>)root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"].Fields["Transaction Type String"];
			}
		}
	}


    /// <summary>
    /// Scrolling window (for grid) -  (Description: <c></c>.
    /// </summary>
    [OriginalNameAttribute("TWO_BankRec_TransactionTypes_Lookup_Scroll")]
	public class TwoBankRecTransactionTypesLookupScrollScrollingWindow
	{
		/// <summary>
		/// Constructor for TwoBankRecTransactionTypesLookupScrollScrollingWindow.
		/// </summary>
        protected internal TwoBankRecTransactionTypesLookupScrollScrollingWindow()

		{
		}

		ScrollingWindow scroll
		{
			get
			{
				return root.Dictionary.Forms["TWO_BankRec_TransactionTypes_Lookup"].Windows["TWO_BankRec_TransactionTypes_Lookup"].ScrollingWindows["TWO_BankRec_TransactionTypes_Lookup_Scroll"];
			}
		}

		/// <summary>
		/// Handle the LineChange event that occurs before the original trigger.
		/// Description: The LineChange event occurs when an user has changed the value
		///  in a particular line in a grid.
		/// </summary>
		public event CancelEventHandler LineChangeBeforeOriginal
		{
			add
			{
				this.scroll.LineChangeBeforeOriginal += value;
			}
			remove
			{
				this.scroll.LineChangeBeforeOriginal -= value;
			}
		}

		/// <summary>
		/// Handle the LineChange event that occurs after the original trigger.
		/// Description: The LineChange event occurs when an user has changed the value
		///  in a particular line in a grid.
		/// </summary>
		public event System.EventHandler LineChangeAfterOriginal
		{
			add
			{
				this.scroll.LineChangeAfterOriginal += value;
			}
			remove
			{
				this.scroll.LineChangeAfterOriginal -= value;
			}
		}
		
		/// <summary>
		/// Handle the LineDelete event that occurs before the original trigger.
		/// Description: The LineDelete event is triggered if the user deletes a line
		///  in a grid.
		/// </summary>
		public event CancelEventHandler LineDeleteBeforeOriginal
		{
			add
			{
				this.scroll.LineDeleteBeforeOriginal += value;
			}
			remove
			{
				this.scroll.LineDeleteBeforeOriginal -= value;
			}
		}

		/// <summary>
		/// Handle the LineDelete event that occurs after the original trigger.
		/// Description: The LineDelete event is triggered if the user deletes a line
		///  in a grid.
		/// </summary>
		public event System.EventHandler LineDeleteAfterOriginal
		{
			add
			{
				this.scroll.LineDeleteAfterOriginal += value;
			}
			remove
			{
				this.scroll.LineDeleteAfterOriginal -= value;
			}
		}
		
		/// <summary>
		/// Handle the LineFill event that occurs before the original trigger.
		/// Description: The LineFill event occurs before each block of lines is populated
		///  (regardless if the values are from memory or re-read from the database).
		/// </summary>
		public event CancelEventHandler LineFillBeforeOriginal
		{
			add
			{
				this.scroll.LineFillBeforeOriginal += value;
			}
			remove
			{
				this.scroll.LineFillBeforeOriginal -= value;
			}
		}

		/// <summary>
		/// Handle the LineFill event that occurs after the original trigger.
		/// Description: The LineFill event occurs before each block of lines is populated
		///  (regardless if the values are from memory or re-read from the database).
		/// </summary>
		public event System.EventHandler LineFillAfterOriginal
		{
			add
			{
				this.scroll.LineFillAfterOriginal += value;
			}
			remove
			{
				this.scroll.LineFillAfterOriginal -= value;
			}
		}
		
		/// <summary>
		/// Handle the LineInsert event that occurs before the original trigger.
		/// Description: The LineInsert event is triggered if the user inserts a new
		///  line in a grid.
		/// </summary>
		public event CancelEventHandler LineInsertBeforeOriginal
		{
			add
			{
				this.scroll.LineInsertBeforeOriginal += value;
			}
			remove
			{
				this.scroll.LineInsertBeforeOriginal -= value;
			}
		}

		/// <summary>
		/// Handle the LineInsert event that occurs after the original trigger.
		/// Description: The LineInsert event is triggered if the user inserts a new
		///  line in a grid.
		/// </summary>
		public event System.EventHandler LineInsertAfterOriginal
		{
			add
			{
				this.scroll.LineInsertAfterOriginal += value;
			}
			remove
			{
				this.scroll.LineInsertAfterOriginal -= value;
			}
		}
		
		/// <summary>
		/// Handle the LineLeave event that occurs before the original trigger.
		/// Description: The LineLeave event is triggered when the user leaves a line
		///  (either by deselecting or exits the grid).
		/// </summary>
		public event CancelEventHandler LineLeaveBeforeOriginal
		{
			add
			{
				this.scroll.LineLeaveBeforeOriginal += value;
			}
			remove
			{
				this.scroll.LineLeaveBeforeOriginal -= value;
			}
		}

		/// <summary>
		/// Handle the LineLeave event that occurs after the original trigger.
		/// Description: The LineLeave event is triggered when the user leaves a line
		///  (either by deselecting or exits the grid).
		/// </summary>
		public event System.EventHandler LineLeaveAfterOriginal
		{
			add
			{
				this.scroll.LineLeaveAfterOriginal += value;
			}
			remove
			{
				this.scroll.LineLeaveAfterOriginal -= value;
			}
		}
		
		/// <summary>
		/// Handle the LineSelect (LineEnter) event that occurs before the original
		/// trigger.
		/// Description: The LineSelect event is triggered when the user selects a
		///  particular line.
		/// </summary>
		public event CancelEventHandler LineEnterBeforeOriginal
		{
			add
			{
				this.scroll.LineEnterBeforeOriginal += value;
			}
			remove
			{
				this.scroll.LineEnterBeforeOriginal -= value;
			}
		}

		/// <summary>
		/// Handle the LineSelect (LineEnter) event that occurs after the original
		/// trigger.
		/// Description: The LineSelect event is triggered when the user selects a
		///  particular line.
		/// </summary>
		public event System.EventHandler LineEnterAfterOriginal
		{
			add
			{
				this.scroll.LineEnterAfterOriginal += value;
			}
			remove
			{
				this.scroll.LineEnterAfterOriginal -= value;
			}
		}

		/// <summary>
		/// Set the window as modified or exit change state.
		/// </summary>
		public bool IsChanged
		{
			get
			{
				return this.scroll.IsChanged;
			}
			set
			{
				this.scroll.IsChanged = value;
			}
		}

		/// <summary>
		/// Access the Description field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is String[30].
		/// </value>
		[OriginalNameAttribute("Description")]
		public FieldWithEvents<string> Description
		{
			get
			{
				return (FieldWithEvents<string>)this.scroll.Fields["Description"];
			}
		}
		/// <summary>
		/// Access the Transaction Type String field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is String[11].
		/// </value>
		[OriginalNameAttribute("Transaction Type String")]
		public FieldWithEvents<string> TransactionTypeString
		{
			get
			{
				return (FieldWithEvents<string>)this.scroll.Fields["Transaction Type String"];
			}
		}
		/// <summary>
		/// Access the Description1 field.
		/// Description: .
		/// </summary>
		/// <value>
		/// The native type for this field is String[30].
		/// </value>
		[OriginalNameAttribute("Description1")]
		public FieldWithEvents<string> Description1
		{
			get
			{
				return (FieldWithEvents<string>)this.scroll.Fields["Description1"];
			}
		}
	}

    #endregion
    


    /// <summary>
	/// Form Procedures.
	/// </summary>
    public class FormProcedures
    {
        /// <summary>
        /// Constructor for FormProcedures.
        /// </summary>
        protected internal FormProcedures()
        {
        }

        /// <summary>
        /// Initialize Procedure - Description: .
        /// </summary>
        /// <remarks>
        /// Procedure - <c>INITIALIZE</c> (Description: <c></c>).
        /// </remarks>
        [OriginalNameAttribute("INITIALIZE")]
        public TwoBankRecTransactionTypesLookupForm.InitializeProcedure Initialize
        {
            get
            {
                return TwoBankRecTransactionTypesLookupForm.InitializeProcedure._Instance;
            }
        }
    }
	
	/// <summary>
	/// Form Functions.
	/// </summary>
	public class FormFunctions
	{
        /// <summary>
        /// Constructor for FormFunctions.
        /// </summary>
        protected internal FormFunctions()
        {
        }
	}

	/// <summary>
	/// Form Tables.
	/// </summary>
	public class FormTables
	{
        /// <summary>
        /// Constructor for FormTables.
        /// </summary>
        protected internal FormTables()
        {
        }
		TwoBankRecTransactionTypesTable _TwoBankRecTransactionTypes;

        /// <summary>
        /// Table - <c>TWO_BankRec_Transaction_Types</c>.
        /// Description: .
        /// </summary>
        [OriginalNameAttribute("TWO_BankRec_Transaction_Types")]
		public TwoBankRecTransactionTypesTable TwoBankRecTransactionTypes
		{
			get
			{
				if(this._TwoBankRecTransactionTypes == null)
				    this._TwoBankRecTransactionTypes = new TwoBankRecTransactionTypesTable("TWO_BankRec_TransactionTypes_Lookup");
					
				return this._TwoBankRecTransactionTypes;
			}
		}
	}

	/// <summary>
	/// Form Commands.
	/// </summary>
	public class FormCommands
	{
        /// <summary>
        /// Constructor for FormCommands.
        /// </summary>
        protected internal FormCommands()
        {
        }
	}
}
#endregion
#endregion
}

#pragma warning disable 1591

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	
	
	/// <summary>
	/// Provides access to the UPR_TRX_Batch_HDR table.
	/// </summary>
	public class UprTrxBatchHdrTable : Microsoft.Dexterity.Bridge.TableProxy {
		
		private string formName;
		
		private static UprTrxBatchHdrTable instance;
		
		private Microsoft.Dexterity.Bridge.Table wrappedTable;
		
		public UprTrxBatchHdrTable Clone() {
			UprTrxBatchHdrTable t = new UprTrxBatchHdrTable();
			t.wrappedTable = this.WrappedTable.Clone();
			return t;
		}
		
		public UprTrxBatchHdrTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
			UprTrxBatchHdrTable t = new UprTrxBatchHdrTable();
			t.wrappedTable = this.WrappedTable.Clone(arg);
			return t;
		}
		
		internal UprTrxBatchHdrTable(string formName) {
			this.formName = formName;
		}
		
		private UprTrxBatchHdrTable() {
		}
		
		protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
			get {
				if ((this.wrappedTable == null)) {
					if ((this.formName == null)) {
						this.wrappedTable = root.Dictionary.Tables["UPR_TRX_Batch_HDR"];
					}
					else {
						this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["UPR_TRX_Batch_HDR"];
					}
				}
				return this.wrappedTable;
			}
		}
		
		[System.CLSCompliant(false)]
		public static UprTrxBatchHdrTable _Instance {
			get {
				if ((instance == null)) {
					instance = new UprTrxBatchHdrTable();
				}
				return instance;
			}
		}
		
		/// <summary>
		/// Contains the reference to the Batch_Number field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Batch Number")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<string> BatchNumber {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["Batch Number"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the UPR_Batch_Origin field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("UPR Batch Origin")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<short> UprBatchOrigin {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["UPR Batch Origin"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Batch_Comment field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Batch Comment")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<string> BatchComment {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["Batch Comment"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the UPR_Batch_Frequency field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("UPR Batch Frequency")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<short> UprBatchFrequency {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["UPR Batch Frequency"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Posted_Date field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Posted Date")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime> PostedDate {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime>)(this.WrappedTable.Fields["Posted Date"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the UPR_Batch_Marked field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("UPR Batch Marked")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> UprBatchMarked {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(this.WrappedTable.Fields["UPR Batch Marked"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Marked_By_User field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Marked By User")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<string> MarkedByUser {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["Marked By User"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Misc_Batch_Days_To_Increment field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Misc Batch Days To Increment")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<short> MiscBatchDaysToIncrement {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["Misc Batch Days To Increment"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Recurring_Postings field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Recurring Postings")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<short> RecurringPostings {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["Recurring Postings"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Recurring_Last_Posted_Date field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Recurring Last Posted Date")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime> RecurringLastPostedDate {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime>)(this.WrappedTable.Fields["Recurring Last Posted Date"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Number_of_Postings field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Number of Postings")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<short> NumberOfPostings {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["Number of Postings"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Control_TRX_Count field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Control TRX Count")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<int> ControlTrxCount {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(this.WrappedTable.Fields["Control TRX Count"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Control_Employee_Count field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Control Employee Count")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<short> ControlEmployeeCount {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["Control Employee Count"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Approval field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Approval")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> Approval {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(this.WrappedTable.Fields["Approval"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Approval_Date field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Approval Date")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime> ApprovalDate {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime>)(this.WrappedTable.Fields["Approval Date"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Approval_User_ID field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Approval User ID")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ApprovalUserId {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["Approval User ID"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Note_Index field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Note Index")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> NoteIndex {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(this.WrappedTable.Fields["Note Index"]));
			}
		}
	}
}
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	
	
	/// <summary>
	/// Provides access to the UPR_Manual_Check_HDR table.
	/// </summary>
	public class UprManualCheckHdrTable : Microsoft.Dexterity.Bridge.TableProxy {
		
		private string formName;
		
		private static UprManualCheckHdrTable instance;
		
		private Microsoft.Dexterity.Bridge.Table wrappedTable;
		
		public UprManualCheckHdrTable Clone() {
			UprManualCheckHdrTable t = new UprManualCheckHdrTable();
			t.wrappedTable = this.WrappedTable.Clone();
			return t;
		}
		
		public UprManualCheckHdrTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
			UprManualCheckHdrTable t = new UprManualCheckHdrTable();
			t.wrappedTable = this.WrappedTable.Clone(arg);
			return t;
		}
		
		internal UprManualCheckHdrTable(string formName) {
			this.formName = formName;
		}
		
		private UprManualCheckHdrTable() {
		}
		
		protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
			get {
				if ((this.wrappedTable == null)) {
					if ((this.formName == null)) {
						this.wrappedTable = root.Dictionary.Tables["UPR_Manual_Check_HDR"];
					}
					else {
						this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["UPR_Manual_Check_HDR"];
					}
				}
				return this.wrappedTable;
			}
		}
		
		[System.CLSCompliant(false)]
		public static UprManualCheckHdrTable _Instance {
			get {
				if ((instance == null)) {
					instance = new UprManualCheckHdrTable();
				}
				return instance;
			}
		}
		
		/// <summary>
		/// Contains the reference to the Manual_Check_Type field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Manual Check Type")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<short> ManualCheckType {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(this.WrappedTable.Fields["Manual Check Type"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Payment_Adjustment_Number field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Payment/Adjustment Number")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<int> PaymentAdjustmentNumber {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(this.WrappedTable.Fields["Payment/Adjustment Number"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Batch_Number field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Batch Number")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<string> BatchNumber {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["Batch Number"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Checkbook_ID field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Checkbook ID")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<string> CheckbookId {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["Checkbook ID"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Check_Number field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Check Number")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<string> CheckNumber {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["Check Number"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Check_Date field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Check Date")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime> CheckDate {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime>)(this.WrappedTable.Fields["Check Date"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Posted_Date field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Posted Date")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime> PostedDate {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime>)(this.WrappedTable.Fields["Posted Date"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Employee_ID field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Employee ID")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<string> EmployeeId {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(this.WrappedTable.Fields["Employee ID"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Auto_Accrue_Vacation field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Auto Accrue Vacation")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> AutoAccrueVacation {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(this.WrappedTable.Fields["Auto Accrue Vacation"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Auto_Accrue_Sick field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Auto Accrue Sick")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> AutoAccrueSick {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(this.WrappedTable.Fields["Auto Accrue Sick"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Gross_Amount field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Gross Amount")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> GrossAmount {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(this.WrappedTable.Fields["Gross Amount"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Net_Amount field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Net Amount")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> NetAmount {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(this.WrappedTable.Fields["Net Amount"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Manual_Check_Printed field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Manual Check Printed")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> ManualCheckPrinted {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(this.WrappedTable.Fields["Manual Check Printed"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Manual_Check_Posted field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Manual Check Posted")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> ManualCheckPosted {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(this.WrappedTable.Fields["Manual Check Posted"]));
			}
		}
		
		/// <summary>
		/// Contains the reference to the Note_Index field
		/// </summary>
		[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Note Index")]
		public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> NoteIndex {
			get {
				return ((Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(this.WrappedTable.Fields["Note Index"]));
			}
		}
	}
}
#pragma warning restore 1591

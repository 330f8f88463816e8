/*
 * Gives typed access to the dictionary table TWO_BankTrxImports_WORK through TableProxy. The Table
 * is looked up by name the first time WrappedTable is read and then cached, either at dictionary
 * level or inside a named form's tables. Every field property goes through WrappedTable, so
 * reading any field can trigger that lookup. Clones wrap a clone of this instance's table instead
 * of looking one up by name.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	
	public class TwoBankTrxImportsWorkTable : TableProxy {
		/// <summary>
		/// Null for the shared _Instance and for clones; when set, WrappedTable searches this
		/// form's tables instead of the dictionary's.
		/// </summary>
		private string formName;
		private static TwoBankTrxImportsWorkTable instance;
		private Table wrappedTable;
		
		/// <summary>
		/// Reads WrappedTable first, so cloning an unused instance resolves its table before
		/// copying it.
		/// </summary>
		public TwoBankTrxImportsWorkTable Clone() {
			TwoBankTrxImportsWorkTable copy = new TwoBankTrxImportsWorkTable();
			copy.wrappedTable = this.WrappedTable.Clone();
			return copy;
		}
		
		/// <summary>
		/// Passes arg on to the wrapped table's own Clone; what arg selects is decided there, not
		/// here.
		/// </summary>
		public TwoBankTrxImportsWorkTable Clone(TableReferenceValue arg) {
			TwoBankTrxImportsWorkTable copy = new TwoBankTrxImportsWorkTable();
			copy.wrappedTable = this.WrappedTable.Clone(arg);
			return copy;
		}
		
		/// <summary>
		/// Binds the proxy to a form's copy of the table; the name is read only on the first
		/// WrappedTable access.
		/// </summary>
		internal TwoBankTrxImportsWorkTable(string formName) {
			this.formName = formName;
		}
		
		private TwoBankTrxImportsWorkTable() {
		}
		
		/// <summary>
		/// Once a non-null table is cached, formName is not consulted again.
		/// </summary>
		protected override Table WrappedTable {
			get {
				if ((this.wrappedTable == null)) {
					if ((this.formName == null)) {
						this.wrappedTable = root.Dictionary.Tables["TWO_BankTrxImports_WORK"];
					}
					else {
						this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_BankTrxImports_WORK"];
					}
				}
				return this.wrappedTable;
			}
		}
		
		[CLSCompliant(false)]
		public static TwoBankTrxImportsWorkTable _Instance {
			get {
				if ((instance == null)) {
					instance = new TwoBankTrxImportsWorkTable();
				}
				return instance;
			}
		}
		
		[OriginalNameAttribute("Import ID")]
		public FieldReadWrite<string> ImportId {
			get {
				return ((FieldReadWrite<string>)(this.WrappedTable.Fields["Import ID"]));
			}
		}
		
		[OriginalNameAttribute("Checkbook ID")]
		public FieldReadWrite<string> CheckbookId {
			get {
				return ((FieldReadWrite<string>)(this.WrappedTable.Fields["Checkbook ID"]));
			}
		}
		
		[OriginalNameAttribute("Sequence Number")]
		public FieldReadWrite<int> SequenceNumber {
			get {
				return ((FieldReadWrite<int>)(this.WrappedTable.Fields["Sequence Number"]));
			}
		}
		
		/// <summary>
		/// Kept as text here, while both reconciliation tables expose Transaction Type as a short.
		/// </summary>
		[OriginalNameAttribute("Transaction Type String")]
		public FieldReadWrite<string> TransactionTypeString {
			get {
				return ((FieldReadWrite<string>)(this.WrappedTable.Fields["Transaction Type String"]));
			}
		}
		
		[OriginalNameAttribute("Document Number")]
		public FieldReadWrite<string> DocumentNumber {
			get {
				return ((FieldReadWrite<string>)(this.WrappedTable.Fields["Document Number"]));
			}
		}
		
		[OriginalNameAttribute("TRX Date")]
		public FieldReadWrite<DateTime> TrxDate {
			get {
				return ((FieldReadWrite<DateTime>)(this.WrappedTable.Fields["TRX Date"]));
			}
		}
		
		[OriginalNameAttribute("Deposit Amount")]
		public FieldReadWrite<decimal> DepositAmount {
			get {
				return ((FieldReadWrite<decimal>)(this.WrappedTable.Fields["Deposit Amount"]));
			}
		}
		
		[OriginalNameAttribute("TRX Amount")]
		public FieldReadWrite<decimal> TrxAmount {
			get {
				return ((FieldReadWrite<decimal>)(this.WrappedTable.Fields["TRX Amount"]));
			}
		}
		
		[OriginalNameAttribute("Description")]
		public FieldReadWrite<string> Description {
			get {
				return ((FieldReadWrite<string>)(this.WrappedTable.Fields["Description"]));
			}
		}
		
		[OriginalNameAttribute("LinkID")]
		public FieldReadWrite<int> LinkId {
			get {
				return ((FieldReadWrite<int>)(this.WrappedTable.Fields["LinkID"]));
			}
		}
		
		[OriginalNameAttribute("Reconcile Status")]
		public FieldReadWrite<short> ReconcileStatus {
			get {
				return ((FieldReadWrite<short>)(this.WrappedTable.Fields["Reconcile Status"]));
			}
		}
		
		[OriginalNameAttribute("Ranking Value")]
		public FieldReadWrite<decimal> RankingValue {
			get {
				return ((FieldReadWrite<decimal>)(this.WrappedTable.Fields["Ranking Value"]));
			}
		}
	}
}

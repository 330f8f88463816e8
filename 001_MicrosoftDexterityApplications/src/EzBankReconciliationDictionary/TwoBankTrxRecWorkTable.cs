/*
 * Gives typed access to the dictionary table TWO_BankTrxRec_WORK. The table is found by name on
 * the first WrappedTable read, at dictionary level or inside the form passed to the internal
 * constructor, and then cached for all later field reads. Clones take a clone of this instance's
 * resolved table, so they are not bound by name again. Its fields match the history table's except
 * for VersionNumber, with Transaction Type held as a short rather than the import table's text.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	
	public class TwoBankTrxRecWorkTable : TableProxy {
		/// <summary>
		/// Null means the dictionary-level table; a value means the table with the same name inside
		/// that form.
		/// </summary>
		private string formName;
		private static TwoBankTrxRecWorkTable instance;
		/// <summary>
		/// The cache that every property reads through; a clone gets it assigned directly.
		/// </summary>
		private Table wrappedTable;
		
		/// <summary>
		/// Forces this instance's lookup before copying, because it reads WrappedTable rather than
		/// the field.
		/// </summary>
		public TwoBankTrxRecWorkTable Clone() {
			TwoBankTrxRecWorkTable copy = new TwoBankTrxRecWorkTable();
			copy.wrappedTable = this.WrappedTable.Clone();
			return copy;
		}
		
		/// <summary>
		/// Like the plain Clone, except that arg is forwarded to Table.Clone.
		/// </summary>
		public TwoBankTrxRecWorkTable Clone(TableReferenceValue arg) {
			TwoBankTrxRecWorkTable copy = new TwoBankTrxRecWorkTable();
			copy.wrappedTable = this.WrappedTable.Clone(arg);
			return copy;
		}
		
		/// <summary>
		/// Stores only the name, so the form is not looked up until a field is first used.
		/// </summary>
		internal TwoBankTrxRecWorkTable(string formName) {
			this.formName = formName;
		}
		
		private TwoBankTrxRecWorkTable() {
		}
		
		/// <summary>
		/// Resolves the table at most once per instance while the lookup returns non-null.
		/// </summary>
		protected override Table WrappedTable {
			get {
				if ((this.wrappedTable == null)) {
					if ((this.formName == null)) {
						this.wrappedTable = root.Dictionary.Tables["TWO_BankTrxRec_WORK"];
					}
					else {
						this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_BankTrxRec_WORK"];
					}
				}
				return this.wrappedTable;
			}
		}
		
		[CLSCompliant(false)]
		public static TwoBankTrxRecWorkTable _Instance {
			get {
				if ((instance == null)) {
					instance = new TwoBankTrxRecWorkTable();
				}
				return instance;
			}
		}
		
		/// <summary>
		/// Each field property looks the field up by name again on every access and casts it to
		/// FieldReadWrite of the declared type.
		/// </summary>
		[OriginalNameAttribute("Import ID")]
		public FieldReadWrite<string> ImportId {
			get {
				return ((FieldReadWrite<string>)(this.WrappedTable.Fields["Import ID"]));
			}
		}
		
		/// <summary>
		/// Decimal here, as in the matching and history tables, so a reconcile number can be copied
		/// between them without conversion.
		/// </summary>
		[OriginalNameAttribute("Reconcile Number")]
		public FieldReadWrite<decimal> ReconcileNumber {
			get {
				return ((FieldReadWrite<decimal>)(this.WrappedTable.Fields["Reconcile Number"]));
			}
		}
		
		[OriginalNameAttribute("Record Number")]
		public FieldReadWrite<decimal> RecordNumber {
			get {
				return ((FieldReadWrite<decimal>)(this.WrappedTable.Fields["Record Number"]));
			}
		}
		
		[OriginalNameAttribute("Sequence Number")]
		public FieldReadWrite<int> SequenceNumber {
			get {
				return ((FieldReadWrite<int>)(this.WrappedTable.Fields["Sequence Number"]));
			}
		}
		
		[OriginalNameAttribute("Checkbook ID")]
		public FieldReadWrite<string> CheckbookId {
			get {
				return ((FieldReadWrite<string>)(this.WrappedTable.Fields["Checkbook ID"]));
			}
		}
		
		[OriginalNameAttribute("Transaction Type")]
		public FieldReadWrite<short> TransactionType {
			get {
				return ((FieldReadWrite<short>)(this.WrappedTable.Fields["Transaction Type"]));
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
		
		[OriginalNameAttribute("Cleared Amount")]
		public FieldReadWrite<decimal> ClearedAmount {
			get {
				return ((FieldReadWrite<decimal>)(this.WrappedTable.Fields["Cleared Amount"]));
			}
		}
		
		[OriginalNameAttribute("Cleared Date")]
		public FieldReadWrite<DateTime> ClearedDate {
			get {
				return ((FieldReadWrite<DateTime>)(this.WrappedTable.Fields["Cleared Date"]));
			}
		}
		
		[OriginalNameAttribute("Ranking Value")]
		public FieldReadWrite<decimal> RankingValue {
			get {
				return ((FieldReadWrite<decimal>)(this.WrappedTable.Fields["Ranking Value"]));
			}
		}
		
		[OriginalNameAttribute("LinkID")]
		public FieldReadWrite<int> LinkId {
			get {
				return ((FieldReadWrite<int>)(this.WrappedTable.Fields["LinkID"]));
			}
		}
		
		/// <summary>
		/// Account Index and LinkID are int fields, and both also appear in the history table.
		/// </summary>
		[OriginalNameAttribute("Account Index")]
		public FieldReadWrite<int> AccountIndex {
			get {
				return ((FieldReadWrite<int>)(this.WrappedTable.Fields["Account Index"]));
			}
		}
	}
}

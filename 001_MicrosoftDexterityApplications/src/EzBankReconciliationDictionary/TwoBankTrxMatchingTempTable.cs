/*
 * Gives typed access to the dictionary table TWO_BankTrxMatching_TEMP, found by name on first use
 * and cached, either at dictionary level or within a named form. Its fields tie a LinkID to a
 * reconcile number, a record type and two sequence numbers.
 */
using System;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	
	public class TwoBankTrxMatchingTempTable : TableProxy {
		/// <summary>
		/// Stays null for _Instance and clones, which makes WrappedTable use the dictionary-level
		/// table.
		/// </summary>
		private string formName;
		private static TwoBankTrxMatchingTempTable instance;
		private Table wrappedTable;
		
		/// <summary>
		/// The copy's table comes from this instance, so the copy never needs a form name.
		/// </summary>
		public TwoBankTrxMatchingTempTable Clone() {
			TwoBankTrxMatchingTempTable copy = new TwoBankTrxMatchingTempTable();
			copy.wrappedTable = this.WrappedTable.Clone();
			return copy;
		}
		
		public TwoBankTrxMatchingTempTable Clone(TableReferenceValue arg) {
			TwoBankTrxMatchingTempTable copy = new TwoBankTrxMatchingTempTable();
			copy.wrappedTable = this.WrappedTable.Clone(arg);
			return copy;
		}
		
		internal TwoBankTrxMatchingTempTable(string formName) {
			this.formName = formName;
		}
		
		private TwoBankTrxMatchingTempTable() {
		}
		
		/// <summary>
		/// Checks the cache first; if the table is not found by name, the lookup runs again on the
		/// next call.
		/// </summary>
		protected override Table WrappedTable {
			get {
				if ((this.wrappedTable == null)) {
					if ((this.formName == null)) {
						this.wrappedTable = root.Dictionary.Tables["TWO_BankTrxMatching_TEMP"];
					}
					else {
						this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_BankTrxMatching_TEMP"];
					}
				}
				return this.wrappedTable;
			}
		}
		
		[CLSCompliant(false)]
		public static TwoBankTrxMatchingTempTable _Instance {
			get {
				if ((instance == null)) {
					instance = new TwoBankTrxMatchingTempTable();
				}
				return instance;
			}
		}
		
		/// <summary>
		/// LinkID is an int here and in the other three tables, so values can be compared across
		/// them without conversion.
		/// </summary>
		[OriginalNameAttribute("LinkID")]
		public FieldReadWrite<int> LinkId {
			get {
				return ((FieldReadWrite<int>)(this.WrappedTable.Fields["LinkID"]));
			}
		}
		
		[OriginalNameAttribute("Reconcile Number")]
		public FieldReadWrite<decimal> ReconcileNumber {
			get {
				return ((FieldReadWrite<decimal>)(this.WrappedTable.Fields["Reconcile Number"]));
			}
		}
		
		[OriginalNameAttribute("Record Type")]
		public FieldReadWrite<short> RecordType {
			get {
				return ((FieldReadWrite<short>)(this.WrappedTable.Fields["Record Type"]));
			}
		}
		
		/// <summary>
		/// Both sequence numbers are decimal here, while the import and reconciliation tables store
		/// Sequence Number as an int.
		/// </summary>
		[OriginalNameAttribute("GPSequenceNumber")]
		public FieldReadWrite<decimal> GpSequenceNumber {
			get {
				return ((FieldReadWrite<decimal>)(this.WrappedTable.Fields["GPSequenceNumber"]));
			}
		}
		
		[OriginalNameAttribute("BankSequenceNumber")]
		public FieldReadWrite<decimal> BankSequenceNumber {
			get {
				return ((FieldReadWrite<decimal>)(this.WrappedTable.Fields["BankSequenceNumber"]));
			}
		}
	}
}

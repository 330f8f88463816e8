/*
 * Gives typed access to the UPR_Manual_Check_Detail table by wrapping a Dexterity Bridge Table
 * behind a TableProxy. The underlying table is looked up by name only on the first read of
 * WrappedTable and is then cached. The lookup uses one form's tables when a form name was
 * supplied, and the dictionary's table list otherwise. Every field property reads WrappedTable and
 * indexes its Fields collection by the exact field name, so no field lookup happens until a
 * property is read. Clones and the shared _Instance never use a form name: clones get their table
 * preassigned, and _Instance always resolves the dictionary-level table.
 */
using System;
using System.Runtime;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;
using Microsoft.Dexterity.Applications;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	public class UprManualCheckDetailTable : TableProxy {
		/// <summary>
		/// When null, the lookup uses the dictionary-wide table; otherwise it names the form whose
		/// own copy of the table is used.
		/// </summary>
		string formName;
		
		private static UprManualCheckDetailTable instance;
		
		/// <summary>
		/// Cached result of the lookup in WrappedTable; once set, formName is no longer read.
		/// </summary>
		Table wrappedTable;
		
		/// <summary>
		/// The proxy is built through the private constructor, so its formName is null. Because
		/// wrappedTable is assigned here, its getter returns the cloned table and never runs the
		/// name lookup.
		/// </summary>
		public UprManualCheckDetailTable Clone() {
			UprManualCheckDetailTable tableProxy = new UprManualCheckDetailTable();
			tableProxy.wrappedTable = WrappedTable.Clone();
			return tableProxy;
		}
		
		/// <summary>
		/// Same as Clone(), but passes the table reference value on to the wrapped table's Clone
		/// overload.
		/// </summary>
		public UprManualCheckDetailTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
			UprManualCheckDetailTable tableProxy = new UprManualCheckDetailTable();
			tableProxy.wrappedTable = WrappedTable.Clone(arg);
			return tableProxy;
		}
		
		/// <summary>
		/// Binds the proxy to a form's table; the name is kept and only used when WrappedTable is
		/// first read.
		/// </summary>
		internal UprManualCheckDetailTable(string formName) :
				base() {
			this.formName = formName;
		}
		
		private UprManualCheckDetailTable() :
				base() {
		}
		
		protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
			get {
				// The lookup runs once per proxy; if it throws, wrappedTable stays null, so the
				// next read tries again.
				if ((wrappedTable == null)) {
					if ((formName == null)) {
						wrappedTable = root.Dictionary.Tables["UPR_Manual_Check_Detail"];
					}
					else {
						wrappedTable = root.Dictionary.Forms[formName].Tables["UPR_Manual_Check_Detail"];
					}
				}
				return wrappedTable;
			}
		}
		
		[System.CLSCompliant(false)]
		public static UprManualCheckDetailTable _Instance {
			get {
				if ((instance == null)) {
					instance = new UprManualCheckDetailTable();
				}
				return instance;
			}
		}

		
		/// <summary>
		/// Each field getter indexes Fields by the same name as its OriginalName attribute and
		/// casts to FieldReadWrite of the declared type. If the object returned is not of that
		/// type, the cast throws InvalidCastException when the property is read.
		/// </summary>
		[OriginalName("Manual Check Type")]
		public FieldReadWrite<System.Int16> ManualCheckType {
			get {
				return ((FieldReadWrite<System.Int16>)(WrappedTable.Fields["Manual Check Type"]));
			}
		}
		
		[OriginalName("Payment/Adjustment Number")]
		public FieldReadWrite<System.Int32> PaymentAdjustmentNumber {
			get {
				return ((FieldReadWrite<System.Int32>)(WrappedTable.Fields["Payment/Adjustment Number"]));
			}
		}
		
		[OriginalName("Employee ID")]
		public FieldReadWrite<System.String> EmployeeId {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["Employee ID"]));
			}
		}
		
		[OriginalName("Manual TRX Number")]
		public FieldReadWrite<System.Int32> ManualTrxNumber {
			get {
				return ((FieldReadWrite<System.Int32>)(WrappedTable.Fields["Manual TRX Number"]));
			}
		}
		
		[OriginalName("Manual TRX Type")]
		public FieldReadWrite<System.Int16> ManualTrxType {
			get {
				return ((FieldReadWrite<System.Int16>)(WrappedTable.Fields["Manual TRX Type"]));
			}
		}
		
		[OriginalName("UPR TRX Code")]
		public FieldReadWrite<System.String> UprTrxCode {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["UPR TRX Code"]));
			}
		}
		
		[OriginalName("TRX Beginning Date")]
		public FieldReadWrite<System.DateTime> TrxBeginningDate {
			get {
				return ((FieldReadWrite<System.DateTime>)(WrappedTable.Fields["TRX Beginning Date"]));
			}
		}
		
		[OriginalName("TRX Ending Date")]
		public FieldReadWrite<System.DateTime> TrxEndingDate {
			get {
				return ((FieldReadWrite<System.DateTime>)(WrappedTable.Fields["TRX Ending Date"]));
			}
		}
		
		[OriginalName("Hourly Pay Rate")]
		public FieldReadWrite<System.Decimal> HourlyPayRate {
			get {
				return ((FieldReadWrite<System.Decimal>)(WrappedTable.Fields["Hourly Pay Rate"]));
			}
		}
		
		[OriginalName("Manual TRX Amount")]
		public FieldReadWrite<System.Decimal> ManualTrxAmount {
			get {
				return ((FieldReadWrite<System.Decimal>)(WrappedTable.Fields["Manual TRX Amount"]));
			}
		}
		
		[OriginalName("Manual TRX Hours")]
		public FieldReadWrite<System.Int32> ManualTrxHours {
			get {
				return ((FieldReadWrite<System.Int32>)(WrappedTable.Fields["Manual TRX Hours"]));
			}
		}
		
		[OriginalName("Taxable Wages")]
		public FieldReadWrite<System.Decimal> TaxableWages {
			get {
				return ((FieldReadWrite<System.Decimal>)(WrappedTable.Fields["Taxable Wages"]));
			}
		}
		
		[OriginalName("Receipts")]
		public FieldReadWrite<System.Decimal> Receipts {
			get {
				return ((FieldReadWrite<System.Decimal>)(WrappedTable.Fields["Receipts"]));
			}
		}
		
		[OriginalName("Department")]
		public FieldReadWrite<System.String> Department {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["Department"]));
			}
		}
		
		[OriginalName("Job Title")]
		public FieldReadWrite<System.String> JobTitle {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["Job Title"]));
			}
		}
		
		[OriginalName("State Code")]
		public FieldReadWrite<System.String> StateCode {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["State Code"]));
			}
		}
		
		[OriginalName("Local Tax")]
		public FieldReadWrite<System.String> LocalTax {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["Local Tax"]));
			}
		}
		
		[OriginalName("Workers Comp")]
		public FieldReadWrite<System.String> WorkersComp {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["Workers Comp"]));
			}
		}
		
		[OriginalName("Suta State")]
		public FieldReadWrite<System.String> SutaState {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["Suta State"]));
			}
		}
		
		[OriginalName("Days Worked")]
		public FieldReadWrite<System.Int32> DaysWorked {
			get {
				return ((FieldReadWrite<System.Int32>)(WrappedTable.Fields["Days Worked"]));
			}
		}
		
		[OriginalName("Weeks Worked")]
		public FieldReadWrite<System.Int32> WeeksWorked {
			get {
				return ((FieldReadWrite<System.Int32>)(WrappedTable.Fields["Weeks Worked"]));
			}
		}
		
		[OriginalName("Last User")]
		public FieldReadWrite<System.String> LastUser {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["Last User"]));
			}
		}
		
		[OriginalName("Last Date Edited")]
		public FieldReadWrite<System.DateTime> LastDateEdited {
			get {
				return ((FieldReadWrite<System.DateTime>)(WrappedTable.Fields["Last Date Edited"]));
			}
		}
		
		/// <summary>
		/// Note Index is typed as Decimal rather than an integer type, so code reading it works
		/// with a decimal value.
		/// </summary>
		[OriginalName("Note Index")]
		public FieldReadWrite<System.Decimal> NoteIndex {
			get {
				return ((FieldReadWrite<System.Decimal>)(WrappedTable.Fields["Note Index"]));
			}
		}
		
		[OriginalName("Shift Code")]
		public FieldReadWrite<System.String> ShiftCode {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["Shift Code"]));
			}
		}
		
		[OriginalName("Shift Premium")]
		public FieldReadWrite<System.Decimal> ShiftPremium {
			get {
				return ((FieldReadWrite<System.Decimal>)(WrappedTable.Fields["Shift Premium"]));
			}
		}
		
		/// <summary>
		/// Last field in this proxy; a new field needs the exact table field name in both the
		/// attribute and the Fields lookup.
		/// </summary>
		[OriginalName("EFIC Amount")]
		public FieldReadWrite<System.Decimal> EficAmount {
			get {
				return ((FieldReadWrite<System.Decimal>)(WrappedTable.Fields["EFIC Amount"]));
			}
		}
	}
}

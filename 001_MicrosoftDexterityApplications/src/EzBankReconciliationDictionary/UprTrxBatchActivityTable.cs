/*
 * Wraps the UPR_TRX_Batch_Activity table in a TableProxy with typed accessors for its five fields.
 * The table is resolved by name on the first WrappedTable read and then cached. It comes from a
 * form's tables when a form name was given, and from the dictionary otherwise. Clones reuse a
 * cloned table instead of looking it up, and _Instance has no form name.
 */
using System;
using System.Runtime;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;
using Microsoft.Dexterity.Applications;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	public class UprTrxBatchActivityTable : TableProxy {
		string formName;
		
		private static UprTrxBatchActivityTable instance;
		
		Table wrappedTable;
		
		/// <summary>
		/// The clone's wrappedTable is set directly, so its null formName is never used for a
		/// lookup.
		/// </summary>
		public UprTrxBatchActivityTable Clone() {
			UprTrxBatchActivityTable tableProxy = new UprTrxBatchActivityTable();
			tableProxy.wrappedTable = WrappedTable.Clone();
			return tableProxy;
		}
		
		public UprTrxBatchActivityTable Clone(Microsoft.Dexterity.Bridge.TableReferenceValue arg) {
			UprTrxBatchActivityTable tableProxy = new UprTrxBatchActivityTable();
			tableProxy.wrappedTable = WrappedTable.Clone(arg);
			return tableProxy;
		}
		
		internal UprTrxBatchActivityTable(string formName) :
				base() {
			this.formName = formName;
		}
		
		private UprTrxBatchActivityTable() :
				base() {
		}
		
		protected override Microsoft.Dexterity.Bridge.Table WrappedTable {
			get {
				// Resolves once; later reads return the cached table.
				if ((wrappedTable == null)) {
					if ((formName == null)) {
						wrappedTable = root.Dictionary.Tables["UPR_TRX_Batch_Activity"];
					}
					else {
						wrappedTable = root.Dictionary.Forms[formName].Tables["UPR_TRX_Batch_Activity"];
					}
				}
				return wrappedTable;
			}
		}
		
		[System.CLSCompliant(false)]
		public static UprTrxBatchActivityTable _Instance {
			get {
				// Shared proxy with no form name, created on first access.
				if ((instance == null)) {
					instance = new UprTrxBatchActivityTable();
				}
				return instance;
			}
		}

		
		/// <summary>
		/// Field getters look up by exact name on every read and cast to the declared
		/// FieldReadWrite type.
		/// </summary>
		[OriginalName("Company ID")]
		public FieldReadWrite<System.Int16> CompanyId {
			get {
				return ((FieldReadWrite<System.Int16>)(WrappedTable.Fields["Company ID"]));
			}
		}
		
		[OriginalName("Batch Number")]
		public FieldReadWrite<System.String> BatchNumber {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["Batch Number"]));
			}
		}
		
		[OriginalName("UPR Batch Origin")]
		public FieldReadWrite<System.Int16> UprBatchOrigin {
			get {
				return ((FieldReadWrite<System.Int16>)(WrappedTable.Fields["UPR Batch Origin"]));
			}
		}
		
		[OriginalName("User ID")]
		public FieldReadWrite<System.String> UserId {
			get {
				return ((FieldReadWrite<System.String>)(WrappedTable.Fields["User ID"]));
			}
		}
		
		/// <summary>
		/// Exposed as Int16, like the batch origin.
		/// </summary>
		[OriginalName("UPR Batch Status")]
		public FieldReadWrite<System.Int16> UprBatchStatus {
			get {
				return ((FieldReadWrite<System.Int16>)(WrappedTable.Fields["UPR Batch Status"]));
			}
		}
	}
}

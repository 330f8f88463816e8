using System;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.CompilerServices;
using Microsoft.Dexterity.Bridge;
using Microsoft.Dexterity.Applications;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	/// <summary>
	/// Table wrapper for table TWO_Tolerance_Fields<br/>
	/// User-defined table
	/// </summary>
	public class TwoToleranceFieldsTable : TableProxy
	{
		
		#region Constructors
		
		/// <summary>
		/// Initializes a new copy of TwoToleranceFieldsTable class on the specified row
		/// </summary>
		/// <remarks>Parameterless constructor is not available for TwoToleranceFieldsTable because it is a RM only table</remarks>
		public TwoToleranceFieldsTable Clone()
		{
			TwoToleranceFieldsTable proxy = new TwoToleranceFieldsTable();
			proxy.wrappedTable = WrappedTable.Clone();
			return proxy;
		}
		
		/// <summary>
		/// Initializes a new copy of TwoToleranceFieldsTable class and assigns the row reference.
		/// </summary>
		/// <param name="arg">the row reference to assign</param>
		/// <remarks>Parameterless constructor is not available for TwoToleranceFieldsTable because it is a RM only table</remarks>
		public TwoToleranceFieldsTable Clone(TableReferenceValue arg)
		{
			TwoToleranceFieldsTable proxy = new TwoToleranceFieldsTable();
			proxy.wrappedTable = WrappedTable.Clone(arg);
			return proxy;
		}
		
		internal TwoToleranceFieldsTable(string formName)
		{
			this.formName = formName;
		}
		
		private TwoToleranceFieldsTable()
		{
		}
		
		#endregion
		
		#region Internal storage
		
		private string formName;
		
		protected override Table WrappedTable
		{
			get
			{
				if (this.wrappedTable == null)
				{
					if (this.formName == null)
					{
						this.wrappedTable = root.Dictionary.Tables["TWO_Tolerance_Fields"];
					}
					else
					{
						this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_Tolerance_Fields"];
					}
				}
				return this.wrappedTable;
			}
		}
		
		private static TwoToleranceFieldsTable instance;
		
		[System.CLSCompliant(false)]
		public static TwoToleranceFieldsTable _Instance
		{
			get
			{
				if (instance == null)
				{
					instance = new TwoToleranceFieldsTable();
				}
				return instance;
			}
		}
		
		private Table wrappedTable;
		
		#endregion
		
		/// <summary>Wrapper for "Import ID"</summary>
		[OriginalName("Import ID")]
		public FieldReadWrite<string> ImportId
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Import ID"];
			}
		}
		
		/// <summary>Wrapper for "Transaction Type String"</summary>
		[OriginalName("Transaction Type String")]
		public FieldReadWrite<string> TransactionTypeString
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Transaction Type String"];
			}
		}
		
		/// <summary>Wrapper for "Record Type"</summary>
		[OriginalName("Record Type")]
		public FieldReadWrite<short> RecordType
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Record Type"];
			}
		}
		
		/// <summary>Wrapper for "Sequence Number"</summary>
		[OriginalName("Sequence Number")]
		public FieldReadWrite<int> SequenceNumber
		{
			get
			{
				return (FieldReadWrite<int>)WrappedTable.Fields["Sequence Number"];
			}
		}
		
		/// <summary>Wrapper for "Bank GP Field Name"</summary>
		[OriginalName("Bank GP Field Name")]
		public FieldReadWrite<string> BankGpFieldName
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Bank GP Field Name"];
			}
		}
		
		/// <summary>Wrapper for "Bank Bank Field Number"</summary>
		[OriginalName("Bank Bank Field Number")]
		public FieldReadWrite<short> BankBankFieldNumber
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Bank Bank Field Number"];
			}
		}
		
		/// <summary>Wrapper for "Ranking Value"</summary>
		[OriginalName("Ranking Value")]
		public FieldReadWrite<decimal> RankingValue
		{
			get
			{
				return (FieldReadWrite<decimal>)WrappedTable.Fields["Ranking Value"];
			}
		}
		
		/// <summary>Wrapper for "Text Field"</summary>
		[OriginalName("Text Field")]
		public FieldReadWrite<string> TextField
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Text Field"];
			}
		}
	}
}

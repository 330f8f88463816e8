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
	/// Table wrapper for table TWO_Tolerances_MSTR<br/>
	/// User-defined table
	/// </summary>
	public class TwoTolerancesMstrTable : TableProxy
	{
		
		#region Constructors
		
		/// <summary>
		/// Initializes a new copy of TwoTolerancesMstrTable class on the specified row
		/// </summary>
		/// <remarks>Parameterless constructor is not available for TwoTolerancesMstrTable because it is a RM only table</remarks>
		public TwoTolerancesMstrTable Clone()
		{
			TwoTolerancesMstrTable proxy = new TwoTolerancesMstrTable();
			proxy.wrappedTable = WrappedTable.Clone();
			return proxy;
		}
		
		/// <summary>
		/// Initializes a new copy of TwoTolerancesMstrTable class and assigns the row reference.
		/// </summary>
		/// <param name="arg">the row reference to assign</param>
		/// <remarks>Parameterless constructor is not available for TwoTolerancesMstrTable because it is a RM only table</remarks>
		public TwoTolerancesMstrTable Clone(TableReferenceValue arg)
		{
			TwoTolerancesMstrTable proxy = new TwoTolerancesMstrTable();
			proxy.wrappedTable = WrappedTable.Clone(arg);
			return proxy;
		}
		
		internal TwoTolerancesMstrTable(string formName)
		{
			this.formName = formName;
		}
		
		private TwoTolerancesMstrTable()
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
						this.wrappedTable = root.Dictionary.Tables["TWO_Tolerances_MSTR"];
					}
					else
					{
						this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_Tolerances_MSTR"];
					}
				}
				return this.wrappedTable;
			}
		}
		
		private static TwoTolerancesMstrTable instance;
		
		[System.CLSCompliant(false)]
		public static TwoTolerancesMstrTable _Instance
		{
			get
			{
				if (instance == null)
				{
					instance = new TwoTolerancesMstrTable();
				}
				return instance;
			}
		}
		
		private Table wrappedTable;
		
		#endregion
		
		/// <summary>Wrapper for "Transaction Type String"</summary>
		[OriginalName("Transaction Type String")]
		public FieldReadWrite<string> TransactionTypeString
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Transaction Type String"];
			}
		}
		
		/// <summary>Wrapper for "INT_BankDaysTolerance"</summary>
		[OriginalName("INT_BankDaysTolerance")]
		public FieldReadWrite<short> IntBankDaysTolerance
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["INT_BankDaysTolerance"];
			}
		}
		
		/// <summary>Wrapper for "Bank Amount Tolerance"</summary>
		[OriginalName("Bank Amount Tolerance")]
		public FieldReadWrite<decimal> BankAmountTolerance
		{
			get
			{
				return (FieldReadWrite<decimal>)WrappedTable.Fields["Bank Amount Tolerance"];
			}
		}
		
		/// <summary>Wrapper for "Bank String Match"</summary>
		[OriginalName("Bank String Match")]
		public FieldReadWrite<short> BankStringMatch
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Bank String Match"];
			}
		}
		
		/// <summary>Wrapper for "Bank Matching Rank String"</summary>
		[OriginalName("Bank Matching Rank String")]
		public FieldReadWrite<short> BankMatchingRankString
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Bank Matching Rank String"];
			}
		}
		
		/// <summary>Wrapper for "Bank Matching Rank Numeric"</summary>
		[OriginalName("Bank Matching Rank Numeric")]
		public FieldReadWrite<short> BankMatchingRankNumeric
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Bank Matching Rank Numeric"];
			}
		}
		
		/// <summary>Wrapper for "Bank Matching Rank Date"</summary>
		[OriginalName("Bank Matching Rank Date")]
		public FieldReadWrite<short> BankMatchingRankDate
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Bank Matching Rank Date"];
			}
		}
		
	}
}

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
	/// Table wrapper for table TWO_Virtual_Tables_MSTR<br/>
	/// User-defined table
	/// </summary>
	public class TwoVirtualTablesMstrTable : TableProxy
	{
		
		#region Constructors
		
		/// <summary>
		/// Initializes a new copy of TwoVirtualTablesMstrTable class on the specified row
		/// </summary>
		/// <remarks>Parameterless constructor is not available for TwoVirtualTablesMstrTable because it is a RM only table</remarks>
		public TwoVirtualTablesMstrTable Clone()
		{
			TwoVirtualTablesMstrTable proxy = new TwoVirtualTablesMstrTable();
			proxy.wrappedTable = WrappedTable.Clone();
			return proxy;
		}
		
		/// <summary>
		/// Initializes a new copy of TwoVirtualTablesMstrTable class and assigns the row reference.
		/// </summary>
		/// <param name="arg">the row reference to assign</param>
		/// <remarks>Parameterless constructor is not available for TwoVirtualTablesMstrTable because it is a RM only table</remarks>
		public TwoVirtualTablesMstrTable Clone(TableReferenceValue arg)
		{
			TwoVirtualTablesMstrTable proxy = new TwoVirtualTablesMstrTable();
			proxy.wrappedTable = WrappedTable.Clone(arg);
			return proxy;
		}
		
		internal TwoVirtualTablesMstrTable(string formName)
		{
			this.formName = formName;
		}
		
		private TwoVirtualTablesMstrTable()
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
						this.wrappedTable = root.Dictionary.Tables["TWO_Virtual_Tables_MSTR"];
					}
					else
					{
						this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_Virtual_Tables_MSTR"];
					}
				}
				return this.wrappedTable;
			}
		}
		
		private static TwoVirtualTablesMstrTable instance;
		
		[System.CLSCompliant(false)]
		public static TwoVirtualTablesMstrTable _Instance
		{
			get
			{
				if (instance == null)
				{
					instance = new TwoVirtualTablesMstrTable();
				}
				return instance;
			}
		}
		
		private Table wrappedTable;
		
		#endregion
		
		/// <summary>Wrapper for "Table Alias Name"</summary>
		[OriginalName("Table Alias Name")]
		public FieldReadWrite<string> TableAliasName
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Table Alias Name"];
			}
		}
		
		/// <summary>Wrapper for "Table Description"</summary>
		[OriginalName("Table Description")]
		public FieldReadWrite<string> TableDescription
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Table Description"];
			}
		}
		
		/// <summary>Wrapper for "Data Pathname"</summary>
		[OriginalName("Data Pathname")]
		public FieldReadWrite<string> DataPathname
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Data Pathname"];
			}
		}
		
		/// <summary>Wrapper for "Data Source Type"</summary>
		[OriginalName("Data Source Type")]
		public FieldReadWrite<short> DataSourceType
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Data Source Type"];
			}
		}
		
		/// <summary>Wrapper for "SkipHeader"</summary>
		[OriginalName("SkipHeader")]
		public FieldReadWrite<bool> SkipHeader
		{
			get
			{
				return (FieldReadWrite<bool>)WrappedTable.Fields["SkipHeader"];
			}
		}
		
		/// <summary>Wrapper for "Data Source Name"</summary>
		[OriginalName("Data Source Name")]
		public FieldReadWrite<string> DataSourceName
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Data Source Name"];
			}
		}
		
		/// <summary>Wrapper for "Use Nt Authentication"</summary>
		[OriginalName("Use Nt Authentication")]
		public FieldReadWrite<bool> UseNtAuthentication
		{
			get
			{
				return (FieldReadWrite<bool>)WrappedTable.Fields["Use Nt Authentication"];
			}
		}
		
		/// <summary>Wrapper for "Login"</summary>
		[OriginalName("Login")]
		public FieldReadWrite<string> Login
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Login"];
			}
		}
		
		/// <summary>Wrapper for "Password"</summary>
		[OriginalName("Password")]
		public FieldReadWrite<string> Password
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Password"];
			}
		}
		
		/// <summary>Wrapper for "Allow Duplicates"</summary>
		[OriginalName("Allow Duplicates")]
		public FieldReadWrite<bool> AllowDuplicates
		{
			get
			{
				return (FieldReadWrite<bool>)WrappedTable.Fields["Allow Duplicates"];
			}
		}
		
		/// <summary>Wrapper for "Table Technical Name"</summary>
		[OriginalName("Table Technical Name")]
		public FieldReadWrite<string> TableTechnicalName
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Table Technical Name"];
			}
		}
		
		/// <summary>Wrapper for "SQL Statement"</summary>
		[OriginalName("SQL Statement")]
		public FieldReadWrite<string> SqlStatement
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["SQL Statement"];
			}
		}
	}
}

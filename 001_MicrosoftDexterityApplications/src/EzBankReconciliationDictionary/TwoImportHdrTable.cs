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
	/// Table wrapper for table TWO_Import_HDR<br/>
	/// User-defined table
	/// </summary>
	public class TwoImportHdrTable : TableProxy
	{
		
		#region Constructors
		
		/// <summary>
		/// Initializes a new copy of TwoImportHdrTable class on the specified row
		/// </summary>
		/// <remarks>Parameterless constructor is not available for TwoImportHdrTable because it is a RM only table</remarks>
		public TwoImportHdrTable Clone()
		{
			TwoImportHdrTable proxy = new TwoImportHdrTable();
			proxy.wrappedTable = WrappedTable.Clone();
			return proxy;
		}
		
		/// <summary>
		/// Initializes a new copy of TwoImportHdrTable class and assigns the row reference.
		/// </summary>
		/// <param name="arg">the row reference to assign</param>
		/// <remarks>Parameterless constructor is not available for TwoImportHdrTable because it is a RM only table</remarks>
		public TwoImportHdrTable Clone(TableReferenceValue arg)
		{
			TwoImportHdrTable proxy = new TwoImportHdrTable();
			proxy.wrappedTable = WrappedTable.Clone(arg);
			return proxy;
		}
		
		internal TwoImportHdrTable(string formName)
		{
			this.formName = formName;
		}
		
		private TwoImportHdrTable()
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
						this.wrappedTable = root.Dictionary.Tables["TWO_Import_HDR"];
					}
					else
					{
						this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_Import_HDR"];
					}
				}
				return this.wrappedTable;
			}
		}
		
		private static TwoImportHdrTable instance;
		
		[System.CLSCompliant(false)]
		public static TwoImportHdrTable _Instance
		{
			get
			{
				if (instance == null)
				{
					instance = new TwoImportHdrTable();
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
		
		/// <summary>Wrapper for "Record Type"</summary>
		[OriginalName("Record Type")]
		public FieldReadWrite<short> RecordType
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Record Type"];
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
		
		/// <summary>Wrapper for "eConnect Pathname"</summary>
		[OriginalName("eConnect Pathname")]
		public FieldReadWrite<string> EConnectPathname
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["eConnect Pathname"];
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
		
		/// <summary>Wrapper for "xmlEORMarker"</summary>
		[OriginalName("xmlEORMarker")]
		public FieldReadWrite<string> XmlEorMarker
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["xmlEORMarker"];
			}
		}
	}
}

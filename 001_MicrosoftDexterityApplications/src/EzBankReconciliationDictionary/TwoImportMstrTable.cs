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
	/// Table wrapper for table TWO_Import_MSTR<br/>
	/// User-defined table
	/// </summary>
	public class TwoImportMstrTable : TableProxy
	{
		
		#region Constructors
		
		/// <summary>
		/// Initializes a new copy of TwoImportMstrTable class on the specified row
		/// </summary>
		/// <remarks>Parameterless constructor is not available for TwoImportMstrTable because it is a RM only table</remarks>
		public TwoImportMstrTable Clone()
		{
			TwoImportMstrTable proxy = new TwoImportMstrTable();
			proxy.wrappedTable = WrappedTable.Clone();
			return proxy;
		}
		
		/// <summary>
		/// Initializes a new copy of TwoImportMstrTable class and assigns the row reference.
		/// </summary>
		/// <param name="arg">the row reference to assign</param>
		/// <remarks>Parameterless constructor is not available for TwoImportMstrTable because it is a RM only table</remarks>
		public TwoImportMstrTable Clone(TableReferenceValue arg)
		{
			TwoImportMstrTable proxy = new TwoImportMstrTable();
			proxy.wrappedTable = WrappedTable.Clone(arg);
			return proxy;
		}
		
		internal TwoImportMstrTable(string formName)
		{
			this.formName = formName;
		}
		
		private TwoImportMstrTable()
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
						this.wrappedTable = root.Dictionary.Tables["TWO_Import_MSTR"];
					}
					else
					{
						this.wrappedTable = root.Dictionary.Forms[this.formName].Tables["TWO_Import_MSTR"];
					}
				}
				return this.wrappedTable;
			}
		}
		
		private static TwoImportMstrTable instance;
		
		[System.CLSCompliant(false)]
		public static TwoImportMstrTable _Instance
		{
			get
			{
				if (instance == null)
				{
					instance = new TwoImportMstrTable();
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
		
		/// <summary>Wrapper for "FieldName"</summary>
		[OriginalName("FieldName")]
		public FieldReadWrite<string> FieldName
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["FieldName"];
			}
		}
		
		/// <summary>Wrapper for "Field Physical Name"</summary>
		[OriginalName("Field Physical Name")]
		public FieldReadWrite<string> FieldPhysicalName
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Field Physical Name"];
			}
		}
		
		/// <summary>Wrapper for "Field Number"</summary>
		[OriginalName("Field Number")]
		public FieldReadWrite<short> FieldNumber
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Field Number"];
			}
		}
		
		/// <summary>Wrapper for "Field Status"</summary>
		[OriginalName("Field Status")]
		public FieldReadWrite<short> FieldStatus
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Field Status"];
			}
		}
		
		/// <summary>Wrapper for "DataType"</summary>
		[OriginalName("DataType")]
		public FieldReadWrite<short> DataType
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["DataType"];
			}
		}
		
		/// <summary>Wrapper for "Translated"</summary>
		[OriginalName("Translated")]
		public FieldReadWrite<short> Translated
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Translated"];
			}
		}
		
		/// <summary>Wrapper for "String 132"</summary>
		[OriginalName("String 132")]
		public FieldReadWrite<string> String132
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["String 132"];
			}
		}
		
		/// <summary>Wrapper for "Node ID"</summary>
		[OriginalName("Node ID")]
		public FieldReadWrite<int> NodeId
		{
			get
			{
				return (FieldReadWrite<int>)WrappedTable.Fields["Node ID"];
			}
		}
		
		/// <summary>Wrapper for "Node Type"</summary>
		[OriginalName("Node Type")]
		public FieldReadWrite<short> NodeType
		{
			get
			{
				return (FieldReadWrite<short>)WrappedTable.Fields["Node Type"];
			}
		}
		
		/// <summary>Wrapper for "Node Name"</summary>
		[OriginalName("Node Name")]
		public FieldReadWrite<string> NodeName
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Node Name"];
			}
		}
		
		/// <summary>Wrapper for "Node Parent Name"</summary>
		[OriginalName("Node Parent Name")]
		public FieldReadWrite<string> NodeParentName
		{
			get
			{
				return (FieldReadWrite<string>)WrappedTable.Fields["Node Parent Name"];
			}
		}
		
		/// <summary>Wrapper for "Node Depth"</summary>
		[OriginalName("Node Depth")]
		public FieldReadWrite<int> NodeDepth
		{
			get
			{
				return (FieldReadWrite<int>)WrappedTable.Fields["Node Depth"];
			}
		}
	}
}

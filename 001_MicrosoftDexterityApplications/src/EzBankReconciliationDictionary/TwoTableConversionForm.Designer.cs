using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{

	[OriginalNameAttribute("TWO_TableConversion")]
	public class TwoTableConversionForm : FormProxy, IDisposable 
	{

		#region TwoTableConversionForm members

		protected 
		TwoTableConversionForm() : base(root.Dictionary.Forms["TWO_TableConversion"])
		{
		}

		static TwoTableConversionForm instance = null;
		internal static
		TwoTableConversionForm Instance
		{
			get
			{	if(instance == null)
				{	instance = new TwoTableConversionForm();
				}
				return instance;
			}
		}

		bool disposed = false;

		bool Disposed_
		{	get{	return disposed;	}
			set{	disposed = value;	}
		}
        public void Dispose() 
		{
			Dispose(true);
		}

		protected 
		virtual void Dispose(bool managedResources) 
		{
			if (managedResources)	
			{	if (Disposed_ == false)	
				{	root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_TableConversion"]);
					Disposed_ = true;
					instance = null;	
				}
			}
		}
		#endregion TwoTableConversionForm members
		private TwoTableConversionForm.TwoTableConversionWindow _TwoTableConversion; 
		[OriginalName("TWO_TableConversion")]
		public TwoTableConversionForm.TwoTableConversionWindow TwoTableConversion
		{
			get
			{
				if(_TwoTableConversion == null)
				{	_TwoTableConversion = new TwoTableConversionForm.TwoTableConversionWindow();
				}
				return _TwoTableConversion;
			}
		}
		[OriginalName("TWO_TableConversion")]
		public class TwoTableConversionWindow : WindowProxy
		{
			protected internal
			TwoTableConversionWindow() : base(root.Dictionary.Forms["TWO_TableConversion"].Windows["TWO_TableConversion"])
			{
			}

			[OriginalName("(L) Progress_Table")]
			public FieldWithEvents<System.Int16> LocalProgressTable
			{
				get{	return (FieldWithEvents<System.Int16>)root.Dictionary.Forms["TWO_TableConversion"].Windows["TWO_TableConversion"].Fields["(L) Progress_Table"];	}
			}

			[OriginalName("(L) Progress_Total")]
			public FieldWithEvents<System.Int16> LocalProgressTotal
			{
				get{	return (FieldWithEvents<System.Int16>)root.Dictionary.Forms["TWO_TableConversion"].Windows["TWO_TableConversion"].Fields["(L) Progress_Total"];	}
			}

			[OriginalName("Text Field")]
			public FieldWithEvents<System.String> TextField
			{
				get{	return (FieldWithEvents<System.String>)root.Dictionary.Forms["TWO_TableConversion"].Windows["TWO_TableConversion"].Fields["Text Field"];	}
			}

			[OriginalName("String Array[1]")]
			public FieldWithEvents<System.String> StringArray1
			{
				get{	return (FieldWithEvents<System.String>)root.Dictionary.Forms["TWO_TableConversion"].Windows["TWO_TableConversion"].Fields["String Array[1]"];	}
			}

			[OriginalName("String Array[2]")]
			public FieldWithEvents<System.String> StringArray2
			{
				get{	return (FieldWithEvents<System.String>)root.Dictionary.Forms["TWO_TableConversion"].Windows["TWO_TableConversion"].Fields["String Array[2]"];	}
			}

			[OriginalName("gpCommonField")]
			public SingleSelectList<System.Int16> GpCommonField
			{
				get{	return (SingleSelectList<System.Int16>)root.Dictionary.Forms["TWO_TableConversion"].Windows["TWO_TableConversion"].Fields["gpCommonField"];	}
			}

			[OriginalName("gpNewFieldList")]
			public SingleSelectList<System.Int16> GpNewFieldList
			{
				get{	return (SingleSelectList<System.Int16>)root.Dictionary.Forms["TWO_TableConversion"].Windows["TWO_TableConversion"].Fields["gpNewFieldList"];	}
			}

			[OriginalName("gpOldFieldList")]
			public SingleSelectList<System.Int16> GpOldFieldList
			{
				get{	return (SingleSelectList<System.Int16>)root.Dictionary.Forms["TWO_TableConversion"].Windows["TWO_TableConversion"].Fields["gpOldFieldList"];	}
			}
		}

		public class ConvertTablesProcedure : ProcedureBase
		{
			#region Implementation
			private static TwoTableConversionForm.ConvertTablesProcedure instance = null;
			[CLSCompliant(false)]
			public static TwoTableConversionForm.ConvertTablesProcedure _Instance
			{
				get
				{	if(instance == null)
					{	instance = new TwoTableConversionForm.ConvertTablesProcedure();
					}
					return instance;
				}
			}
			#endregion Implementation
			public delegate void InvokeEventHandler(object sender, TwoTableConversionForm.ConvertTablesProcedure.InvokeEventArgs e);
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add{	AddEventHandler(value, AttachType.Before);		}
				remove{	RemoveEventHandler(value);	}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add{	AddEventHandler(value, AttachType.After);		}
				remove{	RemoveEventHandler(value);	}
			}
			private
			ConvertTablesProcedure() : base()
			{
			}
            private System.Collections.Generic.Dictionary<string, string> userProperties;

            private string documentation;

            public System.Collections.Generic.Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new System.Collections.Generic.Dictionary<string, string>(); return userProperties; } }

            public string Documentation { get { if(documentation == null) documentation = ""; return documentation; } }

            protected override Script WrappedScript
			{	get{	return root.Dictionary.Forms["TWO_TableConversion"].Procedures["ConvertTables"];	}
			}
			protected override 
			void FireInvokeEvent(Argument[] args, Delegate handler)
			{
				InvokeEventHandler del = (InvokeEventHandler)handler;
				del(this, new InvokeEventArgs(args));
			}
			public 
			void Invoke(
			    FieldReadOnly<string> TableName, 
			    FieldReadOnly<System.Int16> DictId)
			{	Argument[] args = new Argument[2];
				args[0] = PrimitiveToArgument(TableName);
				args[1] = PrimitiveToArgument(DictId);
				WrappedScript.Invoke(args);
			}
			public
			class InvokeEventArgs : ProcedureEventArgs
			{
				private System.String _TableName;
				private System.Int16 _DictId;
				internal InvokeEventArgs(Argument[] args) : base(args)
				{	
					_TableName = (System.String)System.Convert.ChangeType(args[0].Value, typeof(System.String));
					_DictId = (System.Int16)System.Convert.ChangeType(args[1].Value, typeof(System.Int16));
				}
				public virtual 
				System.String inParam1
				{
					get{	return _TableName;	}
				}
				public virtual 
				System.Int16 inParam2
				{
					get{	return _DictId;	}
				}
			}
		}

		public class ProgressProcedure : ProcedureBase
		{
			#region Implementation
			private static TwoTableConversionForm.ProgressProcedure instance = null;
			[CLSCompliant(false)]
			public static TwoTableConversionForm.ProgressProcedure _Instance
			{
				get
				{	if(instance == null)
					{	instance = new TwoTableConversionForm.ProgressProcedure();
					}
					return instance;
				}
			}
			#endregion Implementation
			public delegate void InvokeEventHandler(object sender, TwoTableConversionForm.ProgressProcedure.InvokeEventArgs e);
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add{	AddEventHandler(value, AttachType.Before);		}
				remove{	RemoveEventHandler(value);	}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add{	AddEventHandler(value, AttachType.After);		}
				remove{	RemoveEventHandler(value);	}
			}
			private
			ProgressProcedure() : base()
			{
			}
            private System.Collections.Generic.Dictionary<string, string> userProperties;

            private string documentation;

            public System.Collections.Generic.Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new System.Collections.Generic.Dictionary<string, string>(); return userProperties; } }

            public string Documentation { get { if(documentation == null) documentation = ""; return documentation; } }

            protected override Script WrappedScript
			{	get{	return root.Dictionary.Forms["TWO_TableConversion"].Procedures["Progress"];	}
			}
			protected override 
			void FireInvokeEvent(Argument[] args, Delegate handler)
			{
				InvokeEventHandler del = (InvokeEventHandler)handler;
				del(this, new InvokeEventArgs(args));
			}
			public 
			void Invoke(
			    FieldReadOnly<string> NText, 
			    FieldReadOnly<string> NTotalString, 
			    FieldReadOnly<string> NTableString, 
			    FieldReadOnly<int> NCurrentTtlCount, 
			    FieldReadOnly<int> NTtlProcessCount, 
			    FieldReadOnly<int> NCurrentTableCount, 
			    FieldReadOnly<int> NTablesRecordCount)
			{	Argument[] args = new Argument[7];
				args[0] = PrimitiveToArgument(NText);
				args[1] = PrimitiveToArgument(NTotalString);
				args[2] = PrimitiveToArgument(NTableString);
				args[3] = PrimitiveToArgument(NCurrentTtlCount);
				args[4] = PrimitiveToArgument(NTtlProcessCount);
				args[5] = PrimitiveToArgument(NCurrentTableCount);
				args[6] = PrimitiveToArgument(NTablesRecordCount);
				WrappedScript.Invoke(args);
			}
			public
			class InvokeEventArgs : ProcedureEventArgs
			{
				private System.String _NText;
				private System.String _NTotalString;
				private System.String _NTableString;
				private System.Int32 _NCurrentTtlCount;
				private System.Int32 _NTtlProcessCount;
				private System.Int32 _NCurrentTableCount;
				private System.Int32 _NTablesRecordCount;
				internal InvokeEventArgs(Argument[] args) : base(args)
				{	
					_NText = (System.String)System.Convert.ChangeType(args[0].Value, typeof(System.String));
					_NTotalString = (System.String)System.Convert.ChangeType(args[1].Value, typeof(System.String));
					_NTableString = (System.String)System.Convert.ChangeType(args[2].Value, typeof(System.String));
					_NCurrentTtlCount = (System.Int32)System.Convert.ChangeType(args[3].Value, typeof(System.Int32));
					_NTtlProcessCount = (System.Int32)System.Convert.ChangeType(args[4].Value, typeof(System.Int32));
					_NCurrentTableCount = (System.Int32)System.Convert.ChangeType(args[5].Value, typeof(System.Int32));
					_NTablesRecordCount = (System.Int32)System.Convert.ChangeType(args[6].Value, typeof(System.Int32));
				}
				public virtual 
				System.String inParam1
				{
					get{	return _NText;	}
				}
				public virtual 
				System.String inParam2
				{
					get{	return _NTotalString;	}
				}
				public virtual 
				System.String inParam3
				{
					get{	return _NTableString;	}
				}
				public virtual 
				System.Int32 inParam4
				{
					get{	return _NCurrentTtlCount;	}
				}
				public virtual 
				System.Int32 inParam5
				{
					get{	return _NTtlProcessCount;	}
				}
				public virtual 
				System.Int32 inParam6
				{
					get{	return _NCurrentTableCount;	}
				}
				public virtual 
				System.Int32 inParam7
				{
					get{	return _NTablesRecordCount;	}
				}
			}
		}

		public class FormProcedures
		{
			protected 
			internal FormProcedures() 
			{
			}
			[OriginalName("ConvertTables")]
			public TwoTableConversionForm.ConvertTablesProcedure ConvertTables
			{	get{	return TwoTableConversionForm.ConvertTablesProcedure._Instance;	}
			}
			[OriginalName("Progress")]
			public TwoTableConversionForm.ProgressProcedure Progress
			{	get{	return TwoTableConversionForm.ProgressProcedure._Instance;	}
			}
		}

		public class FnCheckForBinaryToTextFunction : FunctionBase
		{
			#region Implementation
			private static TwoTableConversionForm.FnCheckForBinaryToTextFunction instance = null;
			[CLSCompliant(false)]
			public static TwoTableConversionForm.FnCheckForBinaryToTextFunction _Instance
			{
				get
				{	if(instance == null)
					{	instance = new TwoTableConversionForm.FnCheckForBinaryToTextFunction();
					}
					return instance;
				}
			}
			#endregion Implementation
			public delegate void InvokeEventHandler(object sender, TwoTableConversionForm.FnCheckForBinaryToTextFunction.InvokeEventArgs e);
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add{	AddEventHandler(value, AttachType.Before);		}
				remove{	RemoveEventHandler(value);	}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add{	AddEventHandler(value, AttachType.After);		}
				remove{	RemoveEventHandler(value);	}
			}
			private
			FnCheckForBinaryToTextFunction() : base()
			{
			}
            private System.Collections.Generic.Dictionary<string, string> userProperties;

            private string documentation;

            public System.Collections.Generic.Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new System.Collections.Generic.Dictionary<string, string>(); return userProperties; } }

            public string Documentation { get { if(documentation == null) documentation = ""; return documentation; } }

            protected override Script WrappedScript
			{	get{	return root.Dictionary.Forms["TWO_TableConversion"].Functions["fn_checkForBinaryToText"];	}
			}
			protected override 
			void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler del = (InvokeEventHandler)handler;
				del(this, new InvokeEventArgs(args, returnValue));
			}
			public 
			System.Int16 Invoke(
			    ref Field< System.Int16> Dest, 
			    ref Field< System.Int16> Src, 
			    FieldReadOnly<System.Int16> Pos)
			{	Argument[] args = new Argument[4];
				Field<System.Int16> iFieldPosition = (Field<System.Int16>) 0;
				args[0] = PrimitiveToArgument(iFieldPosition);
				args[1] = PrimitiveToArgument(Dest);
				args[2] = PrimitiveToArgument(Src);
				args[3] = PrimitiveToArgument(Pos);
				WrappedScript.Invoke(args);
				if (Src.IsAnchored == false)
				{	Src.Value = (System.Int16)args[2].Value;
				}
				if (Dest.IsAnchored == false)
				{	Dest.Value = (System.Int16)args[1].Value;
				}
				if (iFieldPosition.IsAnchored == false)
				{	iFieldPosition.Value = (System.Int16)args[0].Value;
				}
				return (System.Int16)iFieldPosition;
			}
			public 
			System.Int16 Invoke(
			    ref System.Int16 Dest, 
			    ref System.Int16 Src, 
			    System.Int16 Pos)
			{
				Field<System.Int16> tmpDest = (Field<System.Int16>)Dest;
				Field<System.Int16> tmpSrc = (Field<System.Int16>)Src;
				FieldReadOnly<System.Int16> tmpPos = (FieldReadOnly<System.Int16>)Pos;
				System.Int16 result = Invoke(ref tmpDest, ref tmpSrc, tmpPos);
				Dest = (System.Int16)tmpDest;
				Src = (System.Int16)tmpSrc;
				return result;
			}
			public
			class InvokeEventArgs : FunctionEventArgs
			{
				private System.Int16 _IFieldPosition;
				private System.Int16 _Dest;
				private System.Int16 _Src;
				private System.Int16 _Pos;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : base(args, returnValue)
				{	
					_IFieldPosition = (System.Int16)System.Convert.ChangeType(returnValue.Value, typeof(System.Int16));
					_Dest = (System.Int16)System.Convert.ChangeType(args[0].Value, typeof(System.Int16));
					_Src = (System.Int16)System.Convert.ChangeType(args[1].Value, typeof(System.Int16));
					_Pos = (System.Int16)System.Convert.ChangeType(args[2].Value, typeof(System.Int16));
				}
				public virtual 
				System.Int16 result
				{
					get{	return _IFieldPosition;	}
					set{	_IFieldPosition = value;	
					_returnValue.Value = value;}
				}
				public virtual 
				System.Int16 inoutParam1
				{
					get{	return _Dest;	}
					set{	_Dest = value;	
					_arguments[0].Value = value;}
				}
				public virtual 
				System.Int16 inoutParam2
				{
					get{	return _Src;	}
					set{	_Src = value;	
					_arguments[1].Value = value;}
				}
				public virtual 
				System.Int16 inParam3
				{
					get{	return _Pos;	}
				}
			}
		}

		public class FnCheckForTextToBinaryFunction : FunctionBase
		{
			#region Implementation
			private static TwoTableConversionForm.FnCheckForTextToBinaryFunction instance = null;
			[CLSCompliant(false)]
			public static TwoTableConversionForm.FnCheckForTextToBinaryFunction _Instance
			{
				get
				{	if(instance == null)
					{	instance = new TwoTableConversionForm.FnCheckForTextToBinaryFunction();
					}
					return instance;
				}
			}
			#endregion Implementation
			public delegate void InvokeEventHandler(object sender, TwoTableConversionForm.FnCheckForTextToBinaryFunction.InvokeEventArgs e);
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add{	AddEventHandler(value, AttachType.Before);		}
				remove{	RemoveEventHandler(value);	}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add{	AddEventHandler(value, AttachType.After);		}
				remove{	RemoveEventHandler(value);	}
			}
			private
			FnCheckForTextToBinaryFunction() : base()
			{
			}
            private System.Collections.Generic.Dictionary<string, string> userProperties;

            private string documentation;

            public System.Collections.Generic.Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new System.Collections.Generic.Dictionary<string, string>(); return userProperties; } }

            public string Documentation { get { if(documentation == null) documentation = ""; return documentation; } }

            protected override Script WrappedScript
			{	get{	return root.Dictionary.Forms["TWO_TableConversion"].Functions["fn_checkForTextToBinary"];	}
			}
			protected override 
			void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler del = (InvokeEventHandler)handler;
				del(this, new InvokeEventArgs(args, returnValue));
			}
			public 
			System.Int16 Invoke(
			    ref Field< System.Int16> Dest, 
			    ref Field< System.Int16> Src, 
			    FieldReadOnly<System.Int16> Pos)
			{	Argument[] args = new Argument[4];
				Field<System.Int16> iFieldPosition = (Field<System.Int16>) 0;
				args[0] = PrimitiveToArgument(iFieldPosition);
				args[1] = PrimitiveToArgument(Dest);
				args[2] = PrimitiveToArgument(Src);
				args[3] = PrimitiveToArgument(Pos);
				WrappedScript.Invoke(args);
				if (Src.IsAnchored == false)
				{	Src.Value = (System.Int16)args[2].Value;
				}
				if (Dest.IsAnchored == false)
				{	Dest.Value = (System.Int16)args[1].Value;
				}
				if (iFieldPosition.IsAnchored == false)
				{	iFieldPosition.Value = (System.Int16)args[0].Value;
				}
				return (System.Int16)iFieldPosition;
			}
			public 
			System.Int16 Invoke(
			    ref System.Int16 Dest, 
			    ref System.Int16 Src, 
			    System.Int16 Pos)
			{
				Field<System.Int16> tmpDest = (Field<System.Int16>)Dest;
				Field<System.Int16> tmpSrc = (Field<System.Int16>)Src;
				FieldReadOnly<System.Int16> tmpPos = (FieldReadOnly<System.Int16>)Pos;
				System.Int16 result = Invoke(ref tmpDest, ref tmpSrc, tmpPos);
				Dest = (System.Int16)tmpDest;
				Src = (System.Int16)tmpSrc;
				return result;
			}
			public
			class InvokeEventArgs : FunctionEventArgs
			{
				private System.Int16 _IFieldPosition;
				private System.Int16 _Dest;
				private System.Int16 _Src;
				private System.Int16 _Pos;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : base(args, returnValue)
				{	
					_IFieldPosition = (System.Int16)System.Convert.ChangeType(returnValue.Value, typeof(System.Int16));
					_Dest = (System.Int16)System.Convert.ChangeType(args[0].Value, typeof(System.Int16));
					_Src = (System.Int16)System.Convert.ChangeType(args[1].Value, typeof(System.Int16));
					_Pos = (System.Int16)System.Convert.ChangeType(args[2].Value, typeof(System.Int16));
				}
				public virtual 
				System.Int16 result
				{
					get{	return _IFieldPosition;	}
					set{	_IFieldPosition = value;	
					_returnValue.Value = value;}
				}
				public virtual 
				System.Int16 inoutParam1
				{
					get{	return _Dest;	}
					set{	_Dest = value;	
					_arguments[0].Value = value;}
				}
				public virtual 
				System.Int16 inoutParam2
				{
					get{	return _Src;	}
					set{	_Src = value;	
					_arguments[1].Value = value;}
				}
				public virtual 
				System.Int16 inParam3
				{
					get{	return _Pos;	}
				}
			}
		}

		public class FnGetFieldListFunction : FunctionBase
		{
			#region Implementation
			private static TwoTableConversionForm.FnGetFieldListFunction instance = null;
			[CLSCompliant(false)]
			public static TwoTableConversionForm.FnGetFieldListFunction _Instance
			{
				get
				{	if(instance == null)
					{	instance = new TwoTableConversionForm.FnGetFieldListFunction();
					}
					return instance;
				}
			}
			#endregion Implementation
			public delegate void InvokeEventHandler(object sender, TwoTableConversionForm.FnGetFieldListFunction.InvokeEventArgs e);
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add{	AddEventHandler(value, AttachType.Before);		}
				remove{	RemoveEventHandler(value);	}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add{	AddEventHandler(value, AttachType.After);		}
				remove{	RemoveEventHandler(value);	}
			}
			private
			FnGetFieldListFunction() : base()
			{
			}
            private System.Collections.Generic.Dictionary<string, string> userProperties;

            private string documentation;

            public System.Collections.Generic.Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new System.Collections.Generic.Dictionary<string, string>(); return userProperties; } }

            public string Documentation { get { if(documentation == null) documentation = ""; return documentation; } }

            protected override Script WrappedScript
			{	get{	return root.Dictionary.Forms["TWO_TableConversion"].Functions["fn_getFieldList"];	}
			}
			protected override 
			void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler del = (InvokeEventHandler)handler;
				del(this, new InvokeEventArgs(args, returnValue));
			}
			public 
			System.String Invoke(
			    ref Field< System.Int16> Lb, 
			    ref Field< System.Int16> Lb2, 
			    ref Field< System.Boolean> BHandlePassword)
			{	Argument[] args = new Argument[4];
				Field<System.String> tFieldList = (System.String) null;
				args[0] = PrimitiveToArgument(tFieldList);
				args[1] = PrimitiveToArgument(Lb);
				args[2] = PrimitiveToArgument(Lb2);
				args[3] = PrimitiveToArgument(BHandlePassword);
				WrappedScript.Invoke(args);
				if (BHandlePassword.IsAnchored == false)
				{	BHandlePassword.Value = (System.Boolean)args[3].Value;
				}
				if (Lb2.IsAnchored == false)
				{	Lb2.Value = (System.Int16)args[2].Value;
				}
				if (Lb.IsAnchored == false)
				{	Lb.Value = (System.Int16)args[1].Value;
				}
				if (tFieldList.IsAnchored == false)
				{	tFieldList.Value = (System.String)args[0].Value;
				}
				return (System.String)tFieldList;
			}
			public 
			System.String Invoke(
			    ref System.Int16 Lb, 
			    ref System.Int16 Lb2, 
			    out System.Boolean BHandlePassword)
			{
				Field<System.Int16> tmpLb = (Field<System.Int16>)Lb;
				Field<System.Int16> tmpLb2 = (Field<System.Int16>)Lb2;
				Field<System.Boolean> tmpBHandlePassword = (Field<System.Boolean>)false;
				System.String result = Invoke(ref tmpLb, ref tmpLb2, ref tmpBHandlePassword);
				Lb = (System.Int16)tmpLb;
				Lb2 = (System.Int16)tmpLb2;
				BHandlePassword = (System.Boolean)tmpBHandlePassword;
				return result;
			}
			public
			class InvokeEventArgs : FunctionEventArgs
			{
				private System.String _FieldList;
				private System.Int16 _Lb;
				private System.Int16 _Lb2;
				private System.Boolean _BHandlePassword;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : base(args, returnValue)
				{	
					_FieldList = (System.String)System.Convert.ChangeType(returnValue.Value, typeof(System.String));
					_Lb = (System.Int16)System.Convert.ChangeType(args[0].Value, typeof(System.Int16));
					_Lb2 = (System.Int16)System.Convert.ChangeType(args[1].Value, typeof(System.Int16));
					_BHandlePassword = (System.Boolean)System.Convert.ChangeType(args[2].Value, typeof(System.Boolean));
				}
				public virtual 
				System.String result
				{
					get{	return _FieldList;	}
					set{	_FieldList = value;	
					_returnValue.Value = value;}
				}
				public virtual 
				System.Int16 inoutParam1
				{
					get{	return _Lb;	}
					set{	_Lb = value;	
					_arguments[0].Value = value;}
				}
				public virtual 
				System.Int16 inoutParam2
				{
					get{	return _Lb2;	}
					set{	_Lb2 = value;	
					_arguments[1].Value = value;}
				}
				public virtual 
				System.Boolean outParam3
				{
					get{	return _BHandlePassword;	}
					set{	_BHandlePassword = value;	
					_arguments[2].Value = value;}
				}
			}
		}

		public class FnGetTableDbFunction : FunctionBase
		{
			#region Implementation
			private static TwoTableConversionForm.FnGetTableDbFunction instance = null;
			[CLSCompliant(false)]
			public static TwoTableConversionForm.FnGetTableDbFunction _Instance
			{
				get
				{	if(instance == null)
					{	instance = new TwoTableConversionForm.FnGetTableDbFunction();
					}
					return instance;
				}
			}
			#endregion Implementation
			public delegate void InvokeEventHandler(object sender, TwoTableConversionForm.FnGetTableDbFunction.InvokeEventArgs e);
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add{	AddEventHandler(value, AttachType.Before);		}
				remove{	RemoveEventHandler(value);	}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add{	AddEventHandler(value, AttachType.After);		}
				remove{	RemoveEventHandler(value);	}
			}
			private
			FnGetTableDbFunction() : base()
			{
			}
            private System.Collections.Generic.Dictionary<string, string> userProperties;

            private string documentation;

            public System.Collections.Generic.Dictionary<string, string> UserProperties { get { if(userProperties == null) userProperties = new System.Collections.Generic.Dictionary<string, string>(); return userProperties; } }

            public string Documentation { get { if(documentation == null) documentation = ""; return documentation; } }

            protected override Script WrappedScript
			{	get{	return root.Dictionary.Forms["TWO_TableConversion"].Functions["fn_getTableDB"];	}
			}
			protected override 
			void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler del = (InvokeEventHandler)handler;
				del(this, new InvokeEventArgs(args, returnValue));
			}
			public 
			System.String Invoke(
			    FieldReadOnly<string> Tablename, 
			    FieldReadOnly<System.Int16> DictId)
			{	Argument[] args = new Argument[3];
				Field<System.String> DBname = (System.String) null;
				args[0] = PrimitiveToArgument(DBname);
				args[1] = PrimitiveToArgument(Tablename);
				args[2] = PrimitiveToArgument(DictId);
				WrappedScript.Invoke(args);
				if (DBname.IsAnchored == false)
				{	DBname.Value = (System.String)args[0].Value;
				}
				return (System.String)DBname;
			}
			public
			class InvokeEventArgs : FunctionEventArgs
			{
				private System.String _DBname;
				private System.String _Tablename;
				private System.Int16 _DictId;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : base(args, returnValue)
				{	
					_DBname = (System.String)System.Convert.ChangeType(returnValue.Value, typeof(System.String));
					_Tablename = (System.String)System.Convert.ChangeType(args[0].Value, typeof(System.String));
					_DictId = (System.Int16)System.Convert.ChangeType(args[1].Value, typeof(System.Int16));
				}
				public virtual 
				System.String result
				{
					get{	return _DBname;	}
					set{	_DBname = value;	
					_returnValue.Value = value;}
				}
				public virtual 
				System.String inParam1
				{
					get{	return _Tablename;	}
				}
				public virtual 
				System.Int16 inParam2
				{
					get{	return _DictId;	}
				}
			}
		}

		public class FormFunctions
		{
			protected 
			internal FormFunctions() 
			{
			}
			[OriginalName("fn_checkForBinaryToText")]
			public TwoTableConversionForm.FnCheckForBinaryToTextFunction FnCheckForBinaryToText
			{	get{	return TwoTableConversionForm.FnCheckForBinaryToTextFunction._Instance;	}
			}
			[OriginalName("fn_checkForTextToBinary")]
			public TwoTableConversionForm.FnCheckForTextToBinaryFunction FnCheckForTextToBinary
			{	get{	return TwoTableConversionForm.FnCheckForTextToBinaryFunction._Instance;	}
			}
			[OriginalName("fn_getFieldList")]
			public TwoTableConversionForm.FnGetFieldListFunction FnGetFieldList
			{	get{	return TwoTableConversionForm.FnGetFieldListFunction._Instance;	}
			}
			[OriginalName("fn_getTableDB")]
			public TwoTableConversionForm.FnGetTableDbFunction FnGetTableDb
			{	get{	return TwoTableConversionForm.FnGetTableDbFunction._Instance;	}
			}
		}

		public class FormTables
		{
			protected 
			internal FormTables() 
			{
			}
			private TwoTableConversionTempTable _TwoTableConversionTemp;
			[OriginalName("TWO_TableConversion_TEMP")]
			public TwoTableConversionTempTable TwoTableConversionTemp
			{
				get
				{
					if(_TwoTableConversionTemp == null)
					{	_TwoTableConversionTemp = new TwoTableConversionTempTable("TWO_TableConversion");
					}
					return _TwoTableConversionTemp;
				}
			}
			private TwoRegistrationTable _TwoRegistration;
			[OriginalName("TWO_Registration")]
			public TwoRegistrationTable TwoRegistration
			{
				get
				{
					if(_TwoRegistration == null)
					{	_TwoRegistration = new TwoRegistrationTable("TWO_TableConversion");
					}
					return _TwoRegistration;
				}
			}
		}

		public class FormCommands
		{
			protected 
			internal FormCommands() 
			{
			}
		}

		#region TwoTableConversionForm members

		public TwoTableConversionForm.FormProcedures Procedures
		{	get{	return procedures;	}
		}
		public TwoTableConversionForm.FormFunctions Functions
		{	get{	return functions;	}
		}
		public TwoTableConversionForm.FormTables Tables
		{	get{	return tables;	}
		}
		public TwoTableConversionForm.FormCommands Commands
		{	get{	return commands;	}
		}
		private FormProcedures procedures = new FormProcedures();
		private FormFunctions functions = new FormFunctions();
		private FormTables tables = new FormTables();
		private FormCommands commands = new FormCommands();
		#endregion TwoTableConversionForm members
	}
}

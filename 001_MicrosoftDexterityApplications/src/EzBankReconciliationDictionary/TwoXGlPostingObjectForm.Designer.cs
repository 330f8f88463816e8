namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_xGLPostingObject")]
	public class TwoXGlPostingObjectForm : global::Microsoft.Dexterity.Bridge.FormProxy, global::System.IDisposable
	{
		private static TwoXGlPostingObjectForm instance;
		private bool disposed;

		public void Dispose()
		{
			this.Dispose( true );
		}
		protected virtual void Dispose( bool managedResources )
		{
			if ( managedResources )
			{
				if ( !Disposed_ )
				{
					root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_xGLPostingObject"]);
					Disposed_ = true;
					instance = null;
				}
			}
		}

		public FormProcedures Procedures { get { return this.procedures; } }
		public class FormProcedures
		{
			protected internal FormProcedures() { }
		}
		public FormFunctions Functions { get { return this.functions; } }
		public class FormFunctions
		{
			protected internal FormFunctions() { }

			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_add_activity_record")]
			public TwoXGlPostingObjectForm.FnAddActivityRecordFunction FnAddActivityRecord
			{ 
				get { return TwoXGlPostingObjectForm.FnAddActivityRecordFunction._Instance; }
			}
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_cleanup_after_posting")]
			public TwoXGlPostingObjectForm.FnCleanupAfterPostingFunction FnCleanupAfterPosting
			{ 
				get { return TwoXGlPostingObjectForm.FnCleanupAfterPostingFunction._Instance; }
			}
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_create_batch_header")]
			public TwoXGlPostingObjectForm.FnCreateBatchHeaderFunction FnCreateBatchHeader
			{ 
				get { return TwoXGlPostingObjectForm.FnCreateBatchHeaderFunction._Instance; }
			}
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_create_je_trxs")]
			public TwoXGlPostingObjectForm.FnCreateJeTrxsFunction FnCreateJeTrxs
			{ 
				get { return TwoXGlPostingObjectForm.FnCreateJeTrxsFunction._Instance; }
			}
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_exists_batch_header")]
			public TwoXGlPostingObjectForm.FnExistsBatchHeaderFunction FnExistsBatchHeader
			{ 
				get { return TwoXGlPostingObjectForm.FnExistsBatchHeaderFunction._Instance; }
			}
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_get_acct_str")]
			public TwoXGlPostingObjectForm.FnGetAcctStrFunction FnGetAcctStr
			{ 
				get { return TwoXGlPostingObjectForm.FnGetAcctStrFunction._Instance; }
			}
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_post_gl_entries")]
			public TwoXGlPostingObjectForm.FnPostGlEntriesFunction FnPostGlEntries
			{ 
				get { return TwoXGlPostingObjectForm.FnPostGlEntriesFunction._Instance; }
			}
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_status_batch_header")]
			public TwoXGlPostingObjectForm.FnStatusBatchHeaderFunction FnStatusBatchHeader
			{ 
				get { return TwoXGlPostingObjectForm.FnStatusBatchHeaderFunction._Instance; }
			}
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_update_batch_hdr")]
			public TwoXGlPostingObjectForm.FnUpdateBatchHdrFunction FnUpdateBatchHdr
			{ 
				get { return TwoXGlPostingObjectForm.FnUpdateBatchHdrFunction._Instance; }
			}
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_validate_batch")]
			public TwoXGlPostingObjectForm.FnValidateBatchFunction FnValidateBatch
			{ 
				get { return TwoXGlPostingObjectForm.FnValidateBatchFunction._Instance; }
			}
		}
		public FormTables Tables { get { return this.tables; } }
		public class FormTables
		{
			private BatchHeadersTable _BatchHeaders;
			private GlAccountIndexMstrTable _GlAccountIndexMstr;

			protected internal FormTables() { }
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("Batch_Headers")]
			public BatchHeadersTable BatchHeaders
			{
				get
				{
					if ( this._BatchHeaders == null ) {this._BatchHeaders = new BatchHeadersTable(@"TWO_xGLPostingObject");}
					return this._BatchHeaders;
				}
			}
			[Microsoft.Dexterity.Bridge.OriginalNameAttribute("GL_Account_Index_MSTR")]
			public GlAccountIndexMstrTable GlAccountIndexMstr
			{
				get
				{
					if ( this._GlAccountIndexMstr == null ) {this._GlAccountIndexMstr = new GlAccountIndexMstrTable(@"TWO_xGLPostingObject");}
					return this._GlAccountIndexMstr;
				}
			}
		}
		public FormCommands Commands { get { return this.commands; } }
		public class FormCommands
		{
			protected internal FormCommands() { }
		}

		private FormProcedures procedures = new FormProcedures();
		private FormFunctions functions = new FormFunctions();
		private FormTables tables = new FormTables();
		private FormCommands commands = new FormCommands();

		protected TwoXGlPostingObjectForm() : base(root.Dictionary.Forms["TWO_xGLPostingObject"])
		{
		}
		internal static TwoXGlPostingObjectForm Instance
		{
			get
			{
				if (instance == null) {instance = new TwoXGlPostingObjectForm();}
				return instance;
			}
		}
		
		private bool Disposed_
		{
			get
			{
				return this.disposed;
			}
			set
			{
				this.disposed = value;
			}
		}
		public class FnAddActivityRecordFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
		{
			private static TwoXGlPostingObjectForm.FnAddActivityRecordFunction instance;
			private global::System.Collections.Generic.Dictionary<string, string> userProperties;
			private string documentation;

			private FnAddActivityRecordFunction()
			{
			}
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
			{
				get
				{
					return root.Dictionary.Forms["TWO_xGLPostingObject"].Functions["fn_add_activity_record"];
				}
			}
			[global::System.CLSCompliant( false )]
			public static FnAddActivityRecordFunction _Instance
			{
				get
				{
					if (instance == null) {instance = new FnAddActivityRecordFunction();}
					return instance;
				}
			}
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null) { userProperties = new global::System.Collections.Generic.Dictionary<string, string>();}
					return userProperties;
				}
			}
			public string Documentation
			{
				get
				{
					if (documentation == null) { documentation =  "";}
					return documentation;
				}
			}
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);}
				remove {this.RemoveEventHandler(value);}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);}
				remove {this.RemoveEventHandler(value);}
			}

			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
			{
				private bool _BResult;
				private BatchHeadersTable _BatchHeaders;
				private string _NBatchNumber;
				private short _NOrigin;
				private short _NMarked;
				private bool _NUniqueBatch;

				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
				{
					this._BResult = (bool)global::System.Convert.ChangeType( returnValue.Value, typeof(bool) );
					this._BatchHeaders = BatchHeadersTable._Instance.Clone((global::Microsoft.Dexterity.Bridge.TableReferenceValue)args[0].Value);
					this._NBatchNumber = (string)global::System.Convert.ChangeType( args[1].Value, typeof(string) );
					this._NOrigin = (short)global::System.Convert.ChangeType( args[2].Value, typeof(short) );
					this._NMarked = (short)global::System.Convert.ChangeType( args[3].Value, typeof(short) );
					this._NUniqueBatch = (bool)global::System.Convert.ChangeType( args[4].Value, typeof(bool) );
				}

				public virtual bool result
				{
					get
					{
						return this._BResult;
					}
					set
					{
						this._BResult = value;
						this._returnValue.Value = value;
					}
				}
				public virtual BatchHeadersTable inoutParam1
				{
					get
					{
						return this._BatchHeaders;
					}
				}
				public virtual string inParam2
				{
					get
					{
						return this._NBatchNumber;
					}
				}
				public virtual short inParam3
				{
					get
					{
						return this._NOrigin;
					}
				}
				public virtual short inParam4
				{
					get
					{
						return this._NMarked;
					}
				}
				public virtual bool inParam5
				{
					get
					{
						return this._NUniqueBatch;
					}
				}
			}
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, global::System.Delegate handler)
			{
				var tHandler = (InvokeEventHandler)handler;
				tHandler(this, new InvokeEventArgs(args, returnValue));
			}
			public bool Invoke(BatchHeadersTable BatchHeaders, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NOrigin, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NMarked, global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> NUniqueBatch)
			{
				var args = new global::Microsoft.Dexterity.Bridge.Argument[6];
				var BResult = new global::Microsoft.Dexterity.Bridge.Field<bool>(false);
				args[0] = this.PrimitiveToArgument(BResult);
				args[1] = global::Microsoft.Dexterity.Bridge.Table.ToArgument(BatchHeaders);
				args[2] = this.PrimitiveToArgument(NBatchNumber);
				args[3] = this.PrimitiveToArgument(NOrigin);
				args[4] = this.PrimitiveToArgument(NMarked);
				args[5] = this.PrimitiveToArgument(NUniqueBatch);
				WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
				if (!BResult.IsAnchored) {BResult.Value = (bool)(args[0].Value);}
				return BResult;
			}
		}
		public class FnCleanupAfterPostingFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
		{
			private static TwoXGlPostingObjectForm.FnCleanupAfterPostingFunction instance;
			private global::System.Collections.Generic.Dictionary<string, string> userProperties;
			private string documentation;

			private FnCleanupAfterPostingFunction()
			{
			}
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
			{
				get
				{
					return root.Dictionary.Forms["TWO_xGLPostingObject"].Functions["fn_cleanup_after_posting"];
				}
			}
			[global::System.CLSCompliant( false )]
			public static FnCleanupAfterPostingFunction _Instance
			{
				get
				{
					if (instance == null) {instance = new FnCleanupAfterPostingFunction();}
					return instance;
				}
			}
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null) { userProperties = new global::System.Collections.Generic.Dictionary<string, string>();}
					return userProperties;
				}
			}
			public string Documentation
			{
				get
				{
					if (documentation == null) { documentation =  "";}
					return documentation;
				}
			}
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);}
				remove {this.RemoveEventHandler(value);}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);}
				remove {this.RemoveEventHandler(value);}
			}

			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
			{
				private bool _BResult;
				private bool _NAutoPostBatch;
				private string _NBatchNumber;
				private short _NWindowType;
				private short _NoErrMsgNumber;
				private bool _NPrintJournal;
				private string _NDestId;

				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
				{
					this._BResult = (bool)global::System.Convert.ChangeType( returnValue.Value, typeof(bool) );
					this._NAutoPostBatch = (bool)global::System.Convert.ChangeType( args[0].Value, typeof(bool) );
					this._NBatchNumber = (string)global::System.Convert.ChangeType( args[1].Value, typeof(string) );
					this._NWindowType = (short)global::System.Convert.ChangeType( args[2].Value, typeof(short) );
					this._NoErrMsgNumber = (short)global::System.Convert.ChangeType( args[3].Value, typeof(short) );
					this._NPrintJournal = (bool)global::System.Convert.ChangeType( args[4].Value, typeof(bool) );
					this._NDestId = (string)global::System.Convert.ChangeType( args[5].Value, typeof(string) );
				}

				public virtual bool result
				{
					get
					{
						return this._BResult;
					}
					set
					{
						this._BResult = value;
						this._returnValue.Value = value;
					}
				}
				public virtual bool inParam1
				{
					get
					{
						return this._NAutoPostBatch;
					}
				}
				public virtual string inParam2
				{
					get
					{
						return this._NBatchNumber;
					}
				}
				public virtual short inParam3
				{
					get
					{
						return this._NWindowType;
					}
				}
				public virtual short inoutParam4
				{
					get
					{
						return this._NoErrMsgNumber;
					}
					set
					{
						this._NoErrMsgNumber = value;
						this._arguments[3].Value = value;
					}
				}
				public virtual bool inParam5
				{
					get
					{
						return this._NPrintJournal;
					}
				}
				public virtual string inParam6
				{
					get
					{
						return this._NDestId;
					}
				}
			}
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, global::System.Delegate handler)
			{
				var tHandler = (InvokeEventHandler)handler;
				tHandler(this, new InvokeEventArgs(args, returnValue));
			}
			public bool Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> NAutoPostBatch, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NWindowType, ref global::Microsoft.Dexterity.Bridge.Field<short> NoErrMsgNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> NPrintJournal, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDestId)
			{
				var args = new global::Microsoft.Dexterity.Bridge.Argument[7];
				var BResult = new global::Microsoft.Dexterity.Bridge.Field<bool>(false);
				args[0] = this.PrimitiveToArgument(BResult);
				args[1] = this.PrimitiveToArgument(NAutoPostBatch);
				args[2] = this.PrimitiveToArgument(NBatchNumber);
				args[3] = this.PrimitiveToArgument(NWindowType);
				args[4] = this.PrimitiveToArgument(NoErrMsgNumber);
				args[5] = this.PrimitiveToArgument(NPrintJournal);
				args[6] = this.PrimitiveToArgument(NDestId);
				WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
				if (!NoErrMsgNumber.IsAnchored) {NoErrMsgNumber.Value = (short)(args[4].Value);}
				if (!BResult.IsAnchored) {BResult.Value = (bool)(args[0].Value);}
				return BResult;
			}
			public bool Invoke(bool NAutoPostBatch, string NBatchNumber, short NWindowType, ref short NoErrMsgNumber, bool NPrintJournal, string NDestId)
			{
				var NAutoPostBatch_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool>(NAutoPostBatch);
				var NBatchNumber_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NBatchNumber);
				var NWindowType_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<short>(NWindowType);
				var NoErrMsgNumber_ = new global::Microsoft.Dexterity.Bridge.Field<short>(NoErrMsgNumber);
				var NPrintJournal_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool>(NPrintJournal);
				var NDestId_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NDestId);
				var result = Invoke(NAutoPostBatch_, NBatchNumber_, NWindowType_, ref NoErrMsgNumber_, NPrintJournal_, NDestId_);
				NoErrMsgNumber = NoErrMsgNumber_;
				return result;
			}
		}
		public class FnCreateBatchHeaderFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
		{
			private static TwoXGlPostingObjectForm.FnCreateBatchHeaderFunction instance;
			private global::System.Collections.Generic.Dictionary<string, string> userProperties;
			private string documentation;

			private FnCreateBatchHeaderFunction()
			{
			}
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
			{
				get
				{
					return root.Dictionary.Forms["TWO_xGLPostingObject"].Functions["fn_create_batch_header"];
				}
			}
			[global::System.CLSCompliant( false )]
			public static FnCreateBatchHeaderFunction _Instance
			{
				get
				{
					if (instance == null) {instance = new FnCreateBatchHeaderFunction();}
					return instance;
				}
			}
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null) { userProperties = new global::System.Collections.Generic.Dictionary<string, string>();}
					return userProperties;
				}
			}
			public string Documentation
			{
				get
				{
					if (documentation == null) { documentation =  "";}
					return documentation;
				}
			}
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);}
				remove {this.RemoveEventHandler(value);}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);}
				remove {this.RemoveEventHandler(value);}
			}

			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
			{
				private short _OErr;
				private string _NBatchNumber;
				private string _NBatchSource;
				private short _NBatchSeries;
				private short _NBatchStatus;
				private global::System.DateTime _NBatchPostDate;
				private string _NBatchComment;
				private string _NCheckBookId;
				private short _NFrequency;

				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
				{
					this._OErr = (short)global::System.Convert.ChangeType( returnValue.Value, typeof(short) );
					this._NBatchNumber = (string)global::System.Convert.ChangeType( args[0].Value, typeof(string) );
					this._NBatchSource = (string)global::System.Convert.ChangeType( args[1].Value, typeof(string) );
					this._NBatchSeries = (short)global::System.Convert.ChangeType( args[2].Value, typeof(short) );
					this._NBatchStatus = (short)global::System.Convert.ChangeType( args[3].Value, typeof(short) );
					this._NBatchPostDate = (global::System.DateTime)global::System.Convert.ChangeType( args[4].Value, typeof(global::System.DateTime) );
					this._NBatchComment = (string)global::System.Convert.ChangeType( args[5].Value, typeof(string) );
					this._NCheckBookId = (string)global::System.Convert.ChangeType( args[6].Value, typeof(string) );
					this._NFrequency = (short)global::System.Convert.ChangeType( args[7].Value, typeof(short) );
				}

				public virtual short result
				{
					get
					{
						return this._OErr;
					}
					set
					{
						this._OErr = value;
						this._returnValue.Value = value;
					}
				}
				public virtual string inParam1
				{
					get
					{
						return this._NBatchNumber;
					}
				}
				public virtual string inParam2
				{
					get
					{
						return this._NBatchSource;
					}
				}
				public virtual short inParam3
				{
					get
					{
						return this._NBatchSeries;
					}
				}
				public virtual short inoutParam4
				{
					get
					{
						return this._NBatchStatus;
					}
					set
					{
						this._NBatchStatus = value;
						this._arguments[3].Value = value;
					}
				}
				public virtual global::System.DateTime inoutParam5
				{
					get
					{
						return this._NBatchPostDate;
					}
					set
					{
						this._NBatchPostDate = value;
						this._arguments[4].Value = value;
					}
				}
				public virtual string inOptionalParam6
				{
					get
					{
						return this._NBatchComment;
					}
				}
				public virtual string inOptionalParam7
				{
					get
					{
						return this._NCheckBookId;
					}
				}
				public virtual short inOptionalParam8
				{
					get
					{
						return this._NFrequency;
					}
				}
			}
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, global::System.Delegate handler)
			{
				var tHandler = (InvokeEventHandler)handler;
				tHandler(this, new InvokeEventArgs(args, returnValue));
			}
			public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchSource, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NBatchSeries, ref global::Microsoft.Dexterity.Bridge.Field<short> NBatchStatus, ref global::Microsoft.Dexterity.Bridge.Field<global::System.DateTime> NBatchPostDate, [global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchComment, [global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NCheckBookId, [global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NFrequency)
			{
				var args = new global::Microsoft.Dexterity.Bridge.Argument[9];
				var OErr = new global::Microsoft.Dexterity.Bridge.Field<short>(0);
				args[0] = this.PrimitiveToArgument(OErr);
				args[1] = this.PrimitiveToArgument(NBatchNumber);
				args[2] = this.PrimitiveToArgument(NBatchSource);
				args[3] = this.PrimitiveToArgument(NBatchSeries);
				args[4] = this.PrimitiveToArgument(NBatchStatus);
				args[5] = this.PrimitiveToArgument(NBatchPostDate);
				args[6] = this.PrimitiveToArgument(NBatchComment);
				args[7] = this.PrimitiveToArgument(NCheckBookId);
				args[8] = this.PrimitiveToArgument(NFrequency);
				WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
				if (!NBatchPostDate.IsAnchored) {NBatchPostDate.Value = (global::System.DateTime)(args[5].Value);}
				if (!NBatchStatus.IsAnchored) {NBatchStatus.Value = (short)(args[4].Value);}
				if (!OErr.IsAnchored) {OErr.Value = (short)(args[0].Value);}
				return OErr;
			}
			public short Invoke(string NBatchNumber, string NBatchSource, short NBatchSeries, ref short NBatchStatus, ref global::System.DateTime NBatchPostDate, [global::System.Runtime.InteropServices.Optional] string NBatchComment, [global::System.Runtime.InteropServices.Optional] string NCheckBookId, [global::System.Runtime.InteropServices.Optional] short? NFrequency)
			{
				var NBatchNumber_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NBatchNumber);
				var NBatchSource_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NBatchSource);
				var NBatchSeries_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<short>(NBatchSeries);
				var NBatchStatus_ = new global::Microsoft.Dexterity.Bridge.Field<short>(NBatchStatus);
				var NBatchPostDate_ = new global::Microsoft.Dexterity.Bridge.Field<global::System.DateTime>(NBatchPostDate);
				var NBatchComment_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NBatchComment);
				var NCheckBookId_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NCheckBookId);
				var NFrequency_ = NFrequency.HasValue ? new global::Microsoft.Dexterity.Bridge.FieldReadOnly<short>(NFrequency.GetValueOrDefault()) : null;
				var result = Invoke(NBatchNumber_, NBatchSource_, NBatchSeries_, ref NBatchStatus_, ref NBatchPostDate_, NBatchComment_, NCheckBookId_, NFrequency_);
				NBatchStatus = NBatchStatus_;
				NBatchPostDate = NBatchPostDate_;
				return result;
			}
		}
		public class FnCreateJeTrxsFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
		{
			private static TwoXGlPostingObjectForm.FnCreateJeTrxsFunction instance;
			private global::System.Collections.Generic.Dictionary<string, string> userProperties;
			private string documentation;

			private FnCreateJeTrxsFunction()
			{
			}
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
			{
				get
				{
					return root.Dictionary.Forms["TWO_xGLPostingObject"].Functions["fn_create_je_trxs"];
				}
			}
			[global::System.CLSCompliant( false )]
			public static FnCreateJeTrxsFunction _Instance
			{
				get
				{
					if (instance == null) {instance = new FnCreateJeTrxsFunction();}
					return instance;
				}
			}
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null) { userProperties = new global::System.Collections.Generic.Dictionary<string, string>();}
					return userProperties;
				}
			}
			public string Documentation
			{
				get
				{
					if (documentation == null) { documentation =  "";}
					return documentation;
				}
			}
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);}
				remove {this.RemoveEventHandler(value);}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);}
				remove {this.RemoveEventHandler(value);}
			}

			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
			{
				private short _IResult;
				private string _NBatchNumber;
				private string _NTrxSource;
				private string _NBatchComment;
				private string _NReference;
				private string _NSourceDocument;
				private short _NSeries;
				private bool _NCreateBatch;
				private bool _NUniqueBatch;
				private bool _NFirstTrx;
				private bool _NUseAcctIndex;
				private bool _NReverseTrxs;
				private short _NOrigTrxType;
				private string _NOrigControlNumber;
				private string _NOrigDocNumber;
				private string _NOrigMasterId;
				private string _NOrigMasterName;
				private int _NAccountIndex;
				private global::System.DateTime _NTrxDate;
				private global::System.DateTime _NRevTrxDate;
				private decimal _NDebitAmount;
				private decimal _NCreditAmount;
				private decimal _NOrgDebitAmount;
				private decimal _NOrgCreditAmount;
				private string _NDescription;
				private int _NSequence;
				private string _NInterCoId;
				private short _NDecPlaces;
				private short _NCurrencyIndex;
				private short _NLineStatus;
				private global::System.DateTime _NExchangeDate;
				private decimal _NExchangeRate;
				private string _NExchangeId;
				private decimal _NoJeSequence;
				private int _NJournalEntry;

				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
				{
					this._IResult = (short)global::System.Convert.ChangeType( returnValue.Value, typeof(short) );
					this._NBatchNumber = (string)global::System.Convert.ChangeType( args[0].Value, typeof(string) );
					this._NTrxSource = (string)global::System.Convert.ChangeType( args[1].Value, typeof(string) );
					this._NBatchComment = (string)global::System.Convert.ChangeType( args[2].Value, typeof(string) );
					this._NReference = (string)global::System.Convert.ChangeType( args[3].Value, typeof(string) );
					this._NSourceDocument = (string)global::System.Convert.ChangeType( args[4].Value, typeof(string) );
					this._NSeries = (short)global::System.Convert.ChangeType( args[5].Value, typeof(short) );
					this._NCreateBatch = (bool)global::System.Convert.ChangeType( args[6].Value, typeof(bool) );
					this._NUniqueBatch = (bool)global::System.Convert.ChangeType( args[7].Value, typeof(bool) );
					this._NFirstTrx = (bool)global::System.Convert.ChangeType( args[8].Value, typeof(bool) );
					this._NUseAcctIndex = (bool)global::System.Convert.ChangeType( args[9].Value, typeof(bool) );
					this._NReverseTrxs = (bool)global::System.Convert.ChangeType( args[10].Value, typeof(bool) );
					this._NOrigTrxType = (short)global::System.Convert.ChangeType( args[11].Value, typeof(short) );
					this._NOrigControlNumber = (string)global::System.Convert.ChangeType( args[12].Value, typeof(string) );
					this._NOrigDocNumber = (string)global::System.Convert.ChangeType( args[13].Value, typeof(string) );
					this._NOrigMasterId = (string)global::System.Convert.ChangeType( args[14].Value, typeof(string) );
					this._NOrigMasterName = (string)global::System.Convert.ChangeType( args[15].Value, typeof(string) );
					this._NAccountIndex = (int)global::System.Convert.ChangeType( args[16].Value, typeof(int) );
					this._NTrxDate = (global::System.DateTime)global::System.Convert.ChangeType( args[17].Value, typeof(global::System.DateTime) );
					this._NRevTrxDate = (global::System.DateTime)global::System.Convert.ChangeType( args[18].Value, typeof(global::System.DateTime) );
					this._NDebitAmount = (decimal)global::System.Convert.ChangeType( args[19].Value, typeof(decimal) );
					this._NCreditAmount = (decimal)global::System.Convert.ChangeType( args[20].Value, typeof(decimal) );
					this._NOrgDebitAmount = (decimal)global::System.Convert.ChangeType( args[21].Value, typeof(decimal) );
					this._NOrgCreditAmount = (decimal)global::System.Convert.ChangeType( args[22].Value, typeof(decimal) );
					this._NDescription = (string)global::System.Convert.ChangeType( args[23].Value, typeof(string) );
					this._NSequence = (int)global::System.Convert.ChangeType( args[24].Value, typeof(int) );
					this._NInterCoId = (string)global::System.Convert.ChangeType( args[25].Value, typeof(string) );
					this._NDecPlaces = (short)global::System.Convert.ChangeType( args[26].Value, typeof(short) );
					this._NCurrencyIndex = (short)global::System.Convert.ChangeType( args[27].Value, typeof(short) );
					this._NLineStatus = (short)global::System.Convert.ChangeType( args[28].Value, typeof(short) );
					this._NExchangeDate = (global::System.DateTime)global::System.Convert.ChangeType( args[29].Value, typeof(global::System.DateTime) );
					this._NExchangeRate = (decimal)global::System.Convert.ChangeType( args[30].Value, typeof(decimal) );
					this._NExchangeId = (string)global::System.Convert.ChangeType( args[31].Value, typeof(string) );
					this._NoJeSequence = (decimal)global::System.Convert.ChangeType( args[32].Value, typeof(decimal) );
					this._NJournalEntry = (int)global::System.Convert.ChangeType( args[33].Value, typeof(int) );
				}

				public virtual short result
				{
					get
					{
						return this._IResult;
					}
					set
					{
						this._IResult = value;
						this._returnValue.Value = value;
					}
				}
				public virtual string inParam1
				{
					get
					{
						return this._NBatchNumber;
					}
				}
				public virtual string inParam2
				{
					get
					{
						return this._NTrxSource;
					}
				}
				public virtual string inParam3
				{
					get
					{
						return this._NBatchComment;
					}
				}
				public virtual string inParam4
				{
					get
					{
						return this._NReference;
					}
				}
				public virtual string inParam5
				{
					get
					{
						return this._NSourceDocument;
					}
				}
				public virtual short inParam6
				{
					get
					{
						return this._NSeries;
					}
				}
				public virtual bool inParam7
				{
					get
					{
						return this._NCreateBatch;
					}
				}
				public virtual bool inParam8
				{
					get
					{
						return this._NUniqueBatch;
					}
				}
				public virtual bool inParam9
				{
					get
					{
						return this._NFirstTrx;
					}
				}
				public virtual bool inParam10
				{
					get
					{
						return this._NUseAcctIndex;
					}
				}
				public virtual bool inParam11
				{
					get
					{
						return this._NReverseTrxs;
					}
				}
				public virtual short inParam12
				{
					get
					{
						return this._NOrigTrxType;
					}
				}
				public virtual string inParam13
				{
					get
					{
						return this._NOrigControlNumber;
					}
				}
				public virtual string inParam14
				{
					get
					{
						return this._NOrigDocNumber;
					}
				}
				public virtual string inParam15
				{
					get
					{
						return this._NOrigMasterId;
					}
				}
				public virtual string inParam16
				{
					get
					{
						return this._NOrigMasterName;
					}
				}
				public virtual int inParam17
				{
					get
					{
						return this._NAccountIndex;
					}
				}
				public virtual global::System.DateTime inParam18
				{
					get
					{
						return this._NTrxDate;
					}
				}
				public virtual global::System.DateTime inParam19
				{
					get
					{
						return this._NRevTrxDate;
					}
				}
				public virtual decimal inParam20
				{
					get
					{
						return this._NDebitAmount;
					}
				}
				public virtual decimal inParam21
				{
					get
					{
						return this._NCreditAmount;
					}
				}
				public virtual decimal inParam22
				{
					get
					{
						return this._NOrgDebitAmount;
					}
				}
				public virtual decimal inParam23
				{
					get
					{
						return this._NOrgCreditAmount;
					}
				}
				public virtual string inParam24
				{
					get
					{
						return this._NDescription;
					}
				}
				public virtual int inParam25
				{
					get
					{
						return this._NSequence;
					}
				}
				public virtual string inParam26
				{
					get
					{
						return this._NInterCoId;
					}
				}
				public virtual short inParam27
				{
					get
					{
						return this._NDecPlaces;
					}
				}
				public virtual short inParam28
				{
					get
					{
						return this._NCurrencyIndex;
					}
				}
				public virtual short inParam29
				{
					get
					{
						return this._NLineStatus;
					}
				}
				public virtual global::System.DateTime inParam30
				{
					get
					{
						return this._NExchangeDate;
					}
				}
				public virtual decimal inParam31
				{
					get
					{
						return this._NExchangeRate;
					}
				}
				public virtual string inParam32
				{
					get
					{
						return this._NExchangeId;
					}
				}
				public virtual decimal inoutParam33
				{
					get
					{
						return this._NoJeSequence;
					}
					set
					{
						this._NoJeSequence = value;
						this._arguments[32].Value = value;
					}
				}
				public virtual int inoutOptionalParam34
				{
					get
					{
						return this._NJournalEntry;
					}
					set
					{
						this._NJournalEntry = value;
						this._arguments[33].Value = value;
					}
				}
			}
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, global::System.Delegate handler)
			{
				var tHandler = (InvokeEventHandler)handler;
				tHandler(this, new InvokeEventArgs(args, returnValue));
			}
			public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NTrxSource, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchComment, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NReference, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NSourceDocument, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NSeries, global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> NCreateBatch, global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> NUniqueBatch, global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> NFirstTrx, global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> NUseAcctIndex, global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> NReverseTrxs, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NOrigTrxType, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NOrigControlNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NOrigDocNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NOrigMasterId, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NOrigMasterName, global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NAccountIndex, global::Microsoft.Dexterity.Bridge.FieldReadOnly<global::System.DateTime> NTrxDate, global::Microsoft.Dexterity.Bridge.FieldReadOnly<global::System.DateTime> NRevTrxDate, global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal> NDebitAmount, global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal> NCreditAmount, global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal> NOrgDebitAmount, global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal> NOrgCreditAmount, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDescription, global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NSequence, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NInterCoId, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NDecPlaces, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NCurrencyIndex, global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> NLineStatus, global::Microsoft.Dexterity.Bridge.FieldReadOnly<global::System.DateTime> NExchangeDate, global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal> NExchangeRate, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NExchangeId, ref global::Microsoft.Dexterity.Bridge.Field<decimal> NoJeSequence, [global::System.Runtime.InteropServices.Optional] ref global::Microsoft.Dexterity.Bridge.Field<int> NJournalEntry)
			{
				var args = new global::Microsoft.Dexterity.Bridge.Argument[35];
				var IResult = new global::Microsoft.Dexterity.Bridge.Field<short>(0);
				args[0] = this.PrimitiveToArgument(IResult);
				args[1] = this.PrimitiveToArgument(NBatchNumber);
				args[2] = this.PrimitiveToArgument(NTrxSource);
				args[3] = this.PrimitiveToArgument(NBatchComment);
				args[4] = this.PrimitiveToArgument(NReference);
				args[5] = this.PrimitiveToArgument(NSourceDocument);
				args[6] = this.PrimitiveToArgument(NSeries);
				args[7] = this.PrimitiveToArgument(NCreateBatch);
				args[8] = this.PrimitiveToArgument(NUniqueBatch);
				args[9] = this.PrimitiveToArgument(NFirstTrx);
				args[10] = this.PrimitiveToArgument(NUseAcctIndex);
				args[11] = this.PrimitiveToArgument(NReverseTrxs);
				args[12] = this.PrimitiveToArgument(NOrigTrxType);
				args[13] = this.PrimitiveToArgument(NOrigControlNumber);
				args[14] = this.PrimitiveToArgument(NOrigDocNumber);
				args[15] = this.PrimitiveToArgument(NOrigMasterId);
				args[16] = this.PrimitiveToArgument(NOrigMasterName);
				args[17] = this.PrimitiveToArgument(NAccountIndex);
				args[18] = this.PrimitiveToArgument(NTrxDate);
				args[19] = this.PrimitiveToArgument(NRevTrxDate);
				args[20] = this.PrimitiveToArgument(NDebitAmount);
				args[21] = this.PrimitiveToArgument(NCreditAmount);
				args[22] = this.PrimitiveToArgument(NOrgDebitAmount);
				args[23] = this.PrimitiveToArgument(NOrgCreditAmount);
				args[24] = this.PrimitiveToArgument(NDescription);
				args[25] = this.PrimitiveToArgument(NSequence);
				args[26] = this.PrimitiveToArgument(NInterCoId);
				args[27] = this.PrimitiveToArgument(NDecPlaces);
				args[28] = this.PrimitiveToArgument(NCurrencyIndex);
				args[29] = this.PrimitiveToArgument(NLineStatus);
				args[30] = this.PrimitiveToArgument(NExchangeDate);
				args[31] = this.PrimitiveToArgument(NExchangeRate);
				args[32] = this.PrimitiveToArgument(NExchangeId);
				args[33] = this.PrimitiveToArgument(NoJeSequence);
				args[34] = this.PrimitiveToArgument(NJournalEntry);
				WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
				if (NJournalEntry != null && !NJournalEntry.IsAnchored) {NJournalEntry.Value = (int)(args[34].Value);}
				if (!NoJeSequence.IsAnchored) {NoJeSequence.Value = (decimal)(args[33].Value);}
				if (!IResult.IsAnchored) {IResult.Value = (short)(args[0].Value);}
				return IResult;
			}
			public short Invoke(string NBatchNumber, string NTrxSource, string NBatchComment, string NReference, string NSourceDocument, short NSeries, bool NCreateBatch, bool NUniqueBatch, bool NFirstTrx, bool NUseAcctIndex, bool NReverseTrxs, short NOrigTrxType, string NOrigControlNumber, string NOrigDocNumber, string NOrigMasterId, string NOrigMasterName, int NAccountIndex, global::System.DateTime NTrxDate, global::System.DateTime NRevTrxDate, decimal NDebitAmount, decimal NCreditAmount, decimal NOrgDebitAmount, decimal NOrgCreditAmount, string NDescription, int NSequence, string NInterCoId, short NDecPlaces, short NCurrencyIndex, short NLineStatus, global::System.DateTime NExchangeDate, decimal NExchangeRate, string NExchangeId, ref decimal NoJeSequence, [global::System.Runtime.InteropServices.Optional] ref int? NJournalEntry)
			{
				var NBatchNumber_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NBatchNumber);
				var NTrxSource_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NTrxSource);
				var NBatchComment_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NBatchComment);
				var NReference_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NReference);
				var NSourceDocument_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NSourceDocument);
				var NSeries_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<short>(NSeries);
				var NCreateBatch_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool>(NCreateBatch);
				var NUniqueBatch_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool>(NUniqueBatch);
				var NFirstTrx_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool>(NFirstTrx);
				var NUseAcctIndex_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool>(NUseAcctIndex);
				var NReverseTrxs_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool>(NReverseTrxs);
				var NOrigTrxType_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<short>(NOrigTrxType);
				var NOrigControlNumber_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NOrigControlNumber);
				var NOrigDocNumber_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NOrigDocNumber);
				var NOrigMasterId_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NOrigMasterId);
				var NOrigMasterName_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NOrigMasterName);
				var NAccountIndex_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<int>(NAccountIndex);
				var NTrxDate_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<global::System.DateTime>(NTrxDate);
				var NRevTrxDate_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<global::System.DateTime>(NRevTrxDate);
				var NDebitAmount_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal>(NDebitAmount);
				var NCreditAmount_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal>(NCreditAmount);
				var NOrgDebitAmount_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal>(NOrgDebitAmount);
				var NOrgCreditAmount_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal>(NOrgCreditAmount);
				var NDescription_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NDescription);
				var NSequence_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<int>(NSequence);
				var NInterCoId_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NInterCoId);
				var NDecPlaces_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<short>(NDecPlaces);
				var NCurrencyIndex_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<short>(NCurrencyIndex);
				var NLineStatus_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<short>(NLineStatus);
				var NExchangeDate_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<global::System.DateTime>(NExchangeDate);
				var NExchangeRate_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal>(NExchangeRate);
				var NExchangeId_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NExchangeId);
				var NoJeSequence_ = new global::Microsoft.Dexterity.Bridge.Field<decimal>(NoJeSequence);
				var NJournalEntry_ = NJournalEntry.HasValue ? new global::Microsoft.Dexterity.Bridge.Field<int>(NJournalEntry.GetValueOrDefault()) : null;
				var result = Invoke(NBatchNumber_, NTrxSource_, NBatchComment_, NReference_, NSourceDocument_, NSeries_, NCreateBatch_, NUniqueBatch_, NFirstTrx_, NUseAcctIndex_, NReverseTrxs_, NOrigTrxType_, NOrigControlNumber_, NOrigDocNumber_, NOrigMasterId_, NOrigMasterName_, NAccountIndex_, NTrxDate_, NRevTrxDate_, NDebitAmount_, NCreditAmount_, NOrgDebitAmount_, NOrgCreditAmount_, NDescription_, NSequence_, NInterCoId_, NDecPlaces_, NCurrencyIndex_, NLineStatus_, NExchangeDate_, NExchangeRate_, NExchangeId_, ref NoJeSequence_, ref NJournalEntry_);
				NoJeSequence = NoJeSequence_;
				NJournalEntry = NJournalEntry_;
				return result;
			}
		}
		public class FnExistsBatchHeaderFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
		{
			private static TwoXGlPostingObjectForm.FnExistsBatchHeaderFunction instance;
			private global::System.Collections.Generic.Dictionary<string, string> userProperties;
			private string documentation;

			private FnExistsBatchHeaderFunction()
			{
			}
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
			{
				get
				{
					return root.Dictionary.Forms["TWO_xGLPostingObject"].Functions["fn_exists_batch_header"];
				}
			}
			[global::System.CLSCompliant( false )]
			public static FnExistsBatchHeaderFunction _Instance
			{
				get
				{
					if (instance == null) {instance = new FnExistsBatchHeaderFunction();}
					return instance;
				}
			}
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null) { userProperties = new global::System.Collections.Generic.Dictionary<string, string>();}
					return userProperties;
				}
			}
			public string Documentation
			{
				get
				{
					if (documentation == null) { documentation =  "";}
					return documentation;
				}
			}
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);}
				remove {this.RemoveEventHandler(value);}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);}
				remove {this.RemoveEventHandler(value);}
			}

			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
			{
				private short _OErr;
				private string _NBatchNumber;
				private string _NBatchSource;

				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
				{
					this._OErr = (short)global::System.Convert.ChangeType( returnValue.Value, typeof(short) );
					this._NBatchNumber = (string)global::System.Convert.ChangeType( args[0].Value, typeof(string) );
					this._NBatchSource = (string)global::System.Convert.ChangeType( args[1].Value, typeof(string) );
				}

				public virtual short result
				{
					get
					{
						return this._OErr;
					}
					set
					{
						this._OErr = value;
						this._returnValue.Value = value;
					}
				}
				public virtual string inParam1
				{
					get
					{
						return this._NBatchNumber;
					}
				}
				public virtual string inParam2
				{
					get
					{
						return this._NBatchSource;
					}
				}
			}
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, global::System.Delegate handler)
			{
				var tHandler = (InvokeEventHandler)handler;
				tHandler(this, new InvokeEventArgs(args, returnValue));
			}
			public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchSource)
			{
				var args = new global::Microsoft.Dexterity.Bridge.Argument[3];
				var OErr = new global::Microsoft.Dexterity.Bridge.Field<short>(0);
				args[0] = this.PrimitiveToArgument(OErr);
				args[1] = this.PrimitiveToArgument(NBatchNumber);
				args[2] = this.PrimitiveToArgument(NBatchSource);
				WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
				if (!OErr.IsAnchored) {OErr.Value = (short)(args[0].Value);}
				return OErr;
			}
		}
		public class FnGetAcctStrFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
		{
			private static TwoXGlPostingObjectForm.FnGetAcctStrFunction instance;
			private global::System.Collections.Generic.Dictionary<string, string> userProperties;
			private string documentation;

			private FnGetAcctStrFunction()
			{
			}
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
			{
				get
				{
					return root.Dictionary.Forms["TWO_xGLPostingObject"].Functions["fn_get_acct_str"];
				}
			}
			[global::System.CLSCompliant( false )]
			public static FnGetAcctStrFunction _Instance
			{
				get
				{
					if (instance == null) {instance = new FnGetAcctStrFunction();}
					return instance;
				}
			}
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null) { userProperties = new global::System.Collections.Generic.Dictionary<string, string>();}
					return userProperties;
				}
			}
			public string Documentation
			{
				get
				{
					if (documentation == null) { documentation =  "";}
					return documentation;
				}
			}
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);}
				remove {this.RemoveEventHandler(value);}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);}
				remove {this.RemoveEventHandler(value);}
			}

			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
			{
				private string _SAccountStr;
				private global::Microsoft.Dexterity.Applications.DynamicsDictionary.AccountNumberCompositeReadOnly _NAcctNumber;
				private int _NAcctIndex;

				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
				{
					this._SAccountStr = (string)global::System.Convert.ChangeType( returnValue.Value, typeof(string) );
					this._NAcctNumber = new global::Microsoft.Dexterity.Applications.DynamicsDictionary.AccountNumberCompositeReadOnly((global::Microsoft.Dexterity.Bridge.ComponentValueCollection)args[0].Value);
					this._NAcctIndex = (int)global::System.Convert.ChangeType( args[1].Value, typeof(int) );
				}

				public virtual string result
				{
					get
					{
						return this._SAccountStr;
					}
					set
					{
						this._SAccountStr = value;
						this._returnValue.Value = value;
					}
				}
				public virtual global::Microsoft.Dexterity.Applications.DynamicsDictionary.AccountNumberCompositeReadOnly inOptionalParam1
				{
					get
					{
						return this._NAcctNumber;
					}
				}
				public virtual int inOptionalParam2
				{
					get
					{
						return this._NAcctIndex;
					}
				}
			}
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, global::System.Delegate handler)
			{
				var tHandler = (InvokeEventHandler)handler;
				tHandler(this, new InvokeEventArgs(args, returnValue));
			}
			public string Invoke([global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Applications.DynamicsDictionary.AccountNumberCompositeReadOnly NAcctNumber, [global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NAcctIndex)
			{
				var args = new global::Microsoft.Dexterity.Bridge.Argument[3];
				var SAccountStr = new global::Microsoft.Dexterity.Bridge.Field<string>(null as string);
				args[0] = this.PrimitiveToArgument(SAccountStr);
				args[1] = NAcctNumber == null ? new global::Microsoft.Dexterity.Bridge.MissingArgument() : NAcctNumber.ToArgument();
				args[2] = this.PrimitiveToArgument(NAcctIndex);
				WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
				if (!SAccountStr.IsAnchored) {SAccountStr.Value = (string)(args[0].Value);}
				return SAccountStr;
			}
		}
		public class FnPostGlEntriesFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
		{
			private static TwoXGlPostingObjectForm.FnPostGlEntriesFunction instance;
			private global::System.Collections.Generic.Dictionary<string, string> userProperties;
			private string documentation;

			private FnPostGlEntriesFunction()
			{
			}
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
			{
				get
				{
					return root.Dictionary.Forms["TWO_xGLPostingObject"].Functions["fn_post_gl_entries"];
				}
			}
			[global::System.CLSCompliant( false )]
			public static FnPostGlEntriesFunction _Instance
			{
				get
				{
					if (instance == null) {instance = new FnPostGlEntriesFunction();}
					return instance;
				}
			}
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null) { userProperties = new global::System.Collections.Generic.Dictionary<string, string>();}
					return userProperties;
				}
			}
			public string Documentation
			{
				get
				{
					if (documentation == null) { documentation =  "";}
					return documentation;
				}
			}
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);}
				remove {this.RemoveEventHandler(value);}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);}
				remove {this.RemoveEventHandler(value);}
			}

			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
			{
				private short _OResult;
				private string _NBatchNumber;

				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
				{
					this._OResult = (short)global::System.Convert.ChangeType( returnValue.Value, typeof(short) );
					this._NBatchNumber = (string)global::System.Convert.ChangeType( args[0].Value, typeof(string) );
				}

				public virtual short result
				{
					get
					{
						return this._OResult;
					}
					set
					{
						this._OResult = value;
						this._returnValue.Value = value;
					}
				}
				public virtual string inParam1
				{
					get
					{
						return this._NBatchNumber;
					}
				}
			}
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, global::System.Delegate handler)
			{
				var tHandler = (InvokeEventHandler)handler;
				tHandler(this, new InvokeEventArgs(args, returnValue));
			}
			public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchNumber)
			{
				var args = new global::Microsoft.Dexterity.Bridge.Argument[2];
				var OResult = new global::Microsoft.Dexterity.Bridge.Field<short>(0);
				args[0] = this.PrimitiveToArgument(OResult);
				args[1] = this.PrimitiveToArgument(NBatchNumber);
				WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
				if (!OResult.IsAnchored) {OResult.Value = (short)(args[0].Value);}
				return OResult;
			}
		}
		public class FnStatusBatchHeaderFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
		{
			private static TwoXGlPostingObjectForm.FnStatusBatchHeaderFunction instance;
			private global::System.Collections.Generic.Dictionary<string, string> userProperties;
			private string documentation;

			private FnStatusBatchHeaderFunction()
			{
			}
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
			{
				get
				{
					return root.Dictionary.Forms["TWO_xGLPostingObject"].Functions["fn_status_batch_header"];
				}
			}
			[global::System.CLSCompliant( false )]
			public static FnStatusBatchHeaderFunction _Instance
			{
				get
				{
					if (instance == null) {instance = new FnStatusBatchHeaderFunction();}
					return instance;
				}
			}
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null) { userProperties = new global::System.Collections.Generic.Dictionary<string, string>();}
					return userProperties;
				}
			}
			public string Documentation
			{
				get
				{
					if (documentation == null) { documentation =  "";}
					return documentation;
				}
			}
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);}
				remove {this.RemoveEventHandler(value);}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);}
				remove {this.RemoveEventHandler(value);}
			}

			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
			{
				private short _OErr;
				private string _NBatchNumber;
				private string _NBatchSource;
				private bool _BMarked;
				private bool _BApproval;
				private short _BStatus;

				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
				{
					this._OErr = (short)global::System.Convert.ChangeType( returnValue.Value, typeof(short) );
					this._NBatchNumber = (string)global::System.Convert.ChangeType( args[0].Value, typeof(string) );
					this._NBatchSource = (string)global::System.Convert.ChangeType( args[1].Value, typeof(string) );
					this._BMarked = (bool)global::System.Convert.ChangeType( args[2].Value, typeof(bool) );
					this._BApproval = (bool)global::System.Convert.ChangeType( args[3].Value, typeof(bool) );
					this._BStatus = (short)global::System.Convert.ChangeType( args[4].Value, typeof(short) );
				}

				public virtual short result
				{
					get
					{
						return this._OErr;
					}
					set
					{
						this._OErr = value;
						this._returnValue.Value = value;
					}
				}
				public virtual string inParam1
				{
					get
					{
						return this._NBatchNumber;
					}
				}
				public virtual string inParam2
				{
					get
					{
						return this._NBatchSource;
					}
				}
				public virtual bool outParam3
				{
					get
					{
						return this._BMarked;
					}
					set
					{
						this._BMarked = value;
						this._arguments[2].Value = value;
					}
				}
				public virtual bool outParam4
				{
					get
					{
						return this._BApproval;
					}
					set
					{
						this._BApproval = value;
						this._arguments[3].Value = value;
					}
				}
				public virtual short outParam5
				{
					get
					{
						return this._BStatus;
					}
					set
					{
						this._BStatus = value;
						this._arguments[4].Value = value;
					}
				}
			}
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, global::System.Delegate handler)
			{
				var tHandler = (InvokeEventHandler)handler;
				tHandler(this, new InvokeEventArgs(args, returnValue));
			}
			public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NBatchSource, ref global::Microsoft.Dexterity.Bridge.Field<bool> BMarked, ref global::Microsoft.Dexterity.Bridge.Field<bool> BApproval, ref global::Microsoft.Dexterity.Bridge.Field<short> BStatus)
			{
				var args = new global::Microsoft.Dexterity.Bridge.Argument[6];
				var OErr = new global::Microsoft.Dexterity.Bridge.Field<short>(0);
				args[0] = this.PrimitiveToArgument(OErr);
				args[1] = this.PrimitiveToArgument(NBatchNumber);
				args[2] = this.PrimitiveToArgument(NBatchSource);
				args[3] = this.PrimitiveToArgument(BMarked);
				args[4] = this.PrimitiveToArgument(BApproval);
				args[5] = this.PrimitiveToArgument(BStatus);
				WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
				if (!BStatus.IsAnchored) {BStatus.Value = (short)(args[5].Value);}
				if (!BApproval.IsAnchored) {BApproval.Value = (bool)(args[4].Value);}
				if (!BMarked.IsAnchored) {BMarked.Value = (bool)(args[3].Value);}
				if (!OErr.IsAnchored) {OErr.Value = (short)(args[0].Value);}
				return OErr;
			}
			public short Invoke(string NBatchNumber, string NBatchSource, out bool BMarked, out bool BApproval, out short BStatus)
			{
				var NBatchNumber_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NBatchNumber);
				var NBatchSource_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(NBatchSource);
				var BMarked_ = new global::Microsoft.Dexterity.Bridge.Field<bool>(false);
				var BApproval_ = new global::Microsoft.Dexterity.Bridge.Field<bool>(false);
				var BStatus_ = new global::Microsoft.Dexterity.Bridge.Field<short>(0);
				var result = Invoke(NBatchNumber_, NBatchSource_, ref BMarked_, ref BApproval_, ref BStatus_);
				BMarked = BMarked_;
				BApproval = BApproval_;
				BStatus = BStatus_;
				return result;
			}
		}
		public class FnUpdateBatchHdrFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
		{
			private static TwoXGlPostingObjectForm.FnUpdateBatchHdrFunction instance;
			private global::System.Collections.Generic.Dictionary<string, string> userProperties;
			private string documentation;

			private FnUpdateBatchHdrFunction()
			{
			}
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
			{
				get
				{
					return root.Dictionary.Forms["TWO_xGLPostingObject"].Functions["fn_update_batch_hdr"];
				}
			}
			[global::System.CLSCompliant( false )]
			public static FnUpdateBatchHdrFunction _Instance
			{
				get
				{
					if (instance == null) {instance = new FnUpdateBatchHdrFunction();}
					return instance;
				}
			}
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null) { userProperties = new global::System.Collections.Generic.Dictionary<string, string>();}
					return userProperties;
				}
			}
			public string Documentation
			{
				get
				{
					if (documentation == null) { documentation =  "";}
					return documentation;
				}
			}
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);}
				remove {this.RemoveEventHandler(value);}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);}
				remove {this.RemoveEventHandler(value);}
			}

			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
			{
				private short _IErr;
				private string _InBatchNumber;
				private string _InBatchSource;
				private string _InBatchComment;
				private short _InBatchStatus;
				private decimal _InTrxAmount;
				private string _InCheckBookId;
				private bool _InMarkedToPost;
				private int _InNumberOfTrxs;

				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
				{
					this._IErr = (short)global::System.Convert.ChangeType( returnValue.Value, typeof(short) );
					this._InBatchNumber = (string)global::System.Convert.ChangeType( args[0].Value, typeof(string) );
					this._InBatchSource = (string)global::System.Convert.ChangeType( args[1].Value, typeof(string) );
					this._InBatchComment = (string)global::System.Convert.ChangeType( args[2].Value, typeof(string) );
					this._InBatchStatus = (short)global::System.Convert.ChangeType( args[3].Value, typeof(short) );
					this._InTrxAmount = (decimal)global::System.Convert.ChangeType( args[4].Value, typeof(decimal) );
					this._InCheckBookId = (string)global::System.Convert.ChangeType( args[5].Value, typeof(string) );
					this._InMarkedToPost = (bool)global::System.Convert.ChangeType( args[6].Value, typeof(bool) );
					this._InNumberOfTrxs = (int)global::System.Convert.ChangeType( args[7].Value, typeof(int) );
				}

				public virtual short result
				{
					get
					{
						return this._IErr;
					}
					set
					{
						this._IErr = value;
						this._returnValue.Value = value;
					}
				}
				public virtual string inParam1
				{
					get
					{
						return this._InBatchNumber;
					}
				}
				public virtual string inParam2
				{
					get
					{
						return this._InBatchSource;
					}
				}
				public virtual string inOptionalParam3
				{
					get
					{
						return this._InBatchComment;
					}
				}
				public virtual short inOptionalParam4
				{
					get
					{
						return this._InBatchStatus;
					}
				}
				public virtual decimal inOptionalParam5
				{
					get
					{
						return this._InTrxAmount;
					}
				}
				public virtual string inOptionalParam6
				{
					get
					{
						return this._InCheckBookId;
					}
				}
				public virtual bool inOptionalParam7
				{
					get
					{
						return this._InMarkedToPost;
					}
				}
				public virtual int inOptionalParam8
				{
					get
					{
						return this._InNumberOfTrxs;
					}
				}
			}
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, global::System.Delegate handler)
			{
				var tHandler = (InvokeEventHandler)handler;
				tHandler(this, new InvokeEventArgs(args, returnValue));
			}
			public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InBatchNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InBatchSource, [global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InBatchComment, [global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Bridge.FieldReadOnly<short> InBatchStatus, [global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Bridge.FieldReadOnly<decimal> InTrxAmount, [global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InCheckBookId, [global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Bridge.FieldReadOnly<bool> InMarkedToPost, [global::System.Runtime.InteropServices.Optional] global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> InNumberOfTrxs)
			{
				var args = new global::Microsoft.Dexterity.Bridge.Argument[9];
				var IErr = new global::Microsoft.Dexterity.Bridge.Field<short>(0);
				args[0] = this.PrimitiveToArgument(IErr);
				args[1] = this.PrimitiveToArgument(InBatchNumber);
				args[2] = this.PrimitiveToArgument(InBatchSource);
				args[3] = this.PrimitiveToArgument(InBatchComment);
				args[4] = this.PrimitiveToArgument(InBatchStatus);
				args[5] = this.PrimitiveToArgument(InTrxAmount);
				args[6] = this.PrimitiveToArgument(InCheckBookId);
				args[7] = this.PrimitiveToArgument(InMarkedToPost);
				args[8] = this.PrimitiveToArgument(InNumberOfTrxs);
				WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
				if (!IErr.IsAnchored) {IErr.Value = (short)(args[0].Value);}
				return IErr;
			}
		}
		public class FnValidateBatchFunction : global::Microsoft.Dexterity.Bridge.FunctionBase
		{
			private static TwoXGlPostingObjectForm.FnValidateBatchFunction instance;
			private global::System.Collections.Generic.Dictionary<string, string> userProperties;
			private string documentation;

			private FnValidateBatchFunction()
			{
			}
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript
			{
				get
				{
					return root.Dictionary.Forms["TWO_xGLPostingObject"].Functions["fn_validate_batch"];
				}
			}
			[global::System.CLSCompliant( false )]
			public static FnValidateBatchFunction _Instance
			{
				get
				{
					if (instance == null) {instance = new FnValidateBatchFunction();}
					return instance;
				}
			}
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null) { userProperties = new global::System.Collections.Generic.Dictionary<string, string>();}
					return userProperties;
				}
			}
			public string Documentation
			{
				get
				{
					if (documentation == null) { documentation =  "";}
					return documentation;
				}
			}
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);}
				remove {this.RemoveEventHandler(value);}
			}
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add {this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);}
				remove {this.RemoveEventHandler(value);}
			}

			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs
			{
				private bool _BResult;
				private string _InBatchNumber;
				private string _InBatchSource;
				private global::System.DateTime _OutGlPostDate;

				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : base(args, returnValue)
				{
					this._BResult = (bool)global::System.Convert.ChangeType( returnValue.Value, typeof(bool) );
					this._InBatchNumber = (string)global::System.Convert.ChangeType( args[0].Value, typeof(string) );
					this._InBatchSource = (string)global::System.Convert.ChangeType( args[1].Value, typeof(string) );
					this._OutGlPostDate = (global::System.DateTime)global::System.Convert.ChangeType( args[2].Value, typeof(global::System.DateTime) );
				}

				public virtual bool result
				{
					get
					{
						return this._BResult;
					}
					set
					{
						this._BResult = value;
						this._returnValue.Value = value;
					}
				}
				public virtual string inParam1
				{
					get
					{
						return this._InBatchNumber;
					}
				}
				public virtual string inParam2
				{
					get
					{
						return this._InBatchSource;
					}
				}
				public virtual global::System.DateTime inoutParam3
				{
					get
					{
						return this._OutGlPostDate;
					}
					set
					{
						this._OutGlPostDate = value;
						this._arguments[2].Value = value;
					}
				}
			}
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, global::System.Delegate handler)
			{
				var tHandler = (InvokeEventHandler)handler;
				tHandler(this, new InvokeEventArgs(args, returnValue));
			}
			public bool Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InBatchNumber, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> InBatchSource, ref global::Microsoft.Dexterity.Bridge.Field<global::System.DateTime> OutGlPostDate)
			{
				var args = new global::Microsoft.Dexterity.Bridge.Argument[4];
				var BResult = new global::Microsoft.Dexterity.Bridge.Field<bool>(false);
				args[0] = this.PrimitiveToArgument(BResult);
				args[1] = this.PrimitiveToArgument(InBatchNumber);
				args[2] = this.PrimitiveToArgument(InBatchSource);
				args[3] = this.PrimitiveToArgument(OutGlPostDate);
				WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
				if (!OutGlPostDate.IsAnchored) {OutGlPostDate.Value = (global::System.DateTime)(args[3].Value);}
				if (!BResult.IsAnchored) {BResult.Value = (bool)(args[0].Value);}
				return BResult;
			}
			public bool Invoke(string InBatchNumber, string InBatchSource, ref global::System.DateTime OutGlPostDate)
			{
				var InBatchNumber_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(InBatchNumber);
				var InBatchSource_ = new global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>(InBatchSource);
				var OutGlPostDate_ = new global::Microsoft.Dexterity.Bridge.Field<global::System.DateTime>(OutGlPostDate);
				var result = Invoke(InBatchNumber_, InBatchSource_, ref OutGlPostDate_);
				OutGlPostDate = OutGlPostDate_;
				return result;
			}
		}
	}
}

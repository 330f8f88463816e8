/*
 * Wraps the Dexterity dictionary form TWO_xPayrollObjects so .NET code can reach its tables and
 * call its twelve script functions. The outer form class is a lazily created singleton. Its
 * Dispose removes the form from the dictionary's form collection and clears that singleton. Each
 * function has its own nested singleton class: Invoke packs a result slot and the caller's fields
 * into an Argument array, runs the script found by name in the form's Functions collection, then
 * copies the result and any by-reference values back. Handlers on InvokeBeforeOriginal or
 * InvokeAfterOriginal get an InvokeEventArgs snapshot of the script's arguments and can change the
 * return value or in-out parameters through its setters.
 */
using Microsoft.Dexterity.Bridge;
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	/// <summary>
	/// Proxy for the form named in this attribute. The constructor below looks up a DictionaryForm
	/// by that same name and hands it to FormProxy, so the name string must match the dictionary
	/// entry in every place it appears in this class.
	/// </summary>
	[OriginalName("TWO_xPayrollObjects")]
	public class TwoXPayrollObjectsForm :FormProxy, IDisposable
	{
		/// <summary>
		/// Singleton read and created by Instance. Dispose sets it back to null, so the next
		/// Instance read builds a new proxy instead of returning the disposed one.
		/// </summary>
		private static TwoXPayrollObjectsForm instance;

		/// <summary>
		/// Becomes true only inside Dispose(true), and is read back through Disposed_. Once set,
		/// further Dispose calls do nothing and the form is not removed a second time.
		/// </summary>
		private bool disposed;

		/// <summary>
		/// Holds one wrapper object per table of this form. Each wrapper is created the first time
		/// its property is read, using the form name, and the same object is returned on every
		/// later read. Each form proxy owns its own FormTables, so after a dispose and re-creation,
		/// callers get new wrappers rather than the old ones.
		/// </summary>
		public class FormTables
		{
			/// <summary>
			/// Each backing field below stays null until its property is first read. Nothing in
			/// this class sets them back to null.
			/// </summary>
			private UprAccountCacheTable _UprAccountCache;

			private UprDistributionWorkTable _UprDistributionWork;

			private UprWorkPostTable _UprWorkPost;

			private UprSetpAccountTable _UprSetpAccount;

			private UprMstrTable _UprMstr;

			private UprKeysMstrTable _UprKeysMstr;

			private UprSetpInfoTable _UprSetpInfo;

			private UprTransactionHistHdrTable _UprTransactionHistHdr;

			private UprTrxBatchHdrTable _UprTrxBatchHdr;

			private UprManualCheckHdrTable _UprManualCheckHdr;

			private UprManualCheckDetailTable _UprManualCheckDetail;

			private UprTrxBatchActivityTable _UprTrxBatchActivity;

			private UprTrxBatchDetailTable _UprTrxBatchDetail;

			/// <summary>
			/// The first read builds the wrapper with the owning form's name. Later reads return
			/// that cached object, so all callers going through the same form proxy share one
			/// wrapper for this table.
			/// </summary>
			[OriginalName("UPR_Account_Cache")]
			public UprAccountCacheTable UprAccountCache
			{
				get
				{
					if (_UprAccountCache == null)
					{
						_UprAccountCache = new UprAccountCacheTable("TWO_xPayrollObjects");
					}
					return _UprAccountCache;
				}
			}

			/// <summary>
			/// Same lazy pattern as the other table properties: null-check, construct with the form
			/// name, then cache.
			/// </summary>
			[OriginalName("UPR_Distribution_WORK")]
			public UprDistributionWorkTable UprDistributionWork
			{
				get
				{
					if (_UprDistributionWork == null)
					{
						_UprDistributionWork = new UprDistributionWorkTable("TWO_xPayrollObjects");
					}
					return _UprDistributionWork;
				}
			}

			[OriginalName("UPR_WORK_Post")]
			public UprWorkPostTable UprWorkPost
			{
				get
				{
					if (_UprWorkPost == null)
					{
						_UprWorkPost = new UprWorkPostTable("TWO_xPayrollObjects");
					}
					return _UprWorkPost;
				}
			}

			[OriginalName("UPR_SETP_Account")]
			public UprSetpAccountTable UprSetpAccount
			{
				get
				{
					if (_UprSetpAccount == null)
					{
						_UprSetpAccount = new UprSetpAccountTable("TWO_xPayrollObjects");
					}
					return _UprSetpAccount;
				}
			}

			/// <summary>
			/// Built on first access like the rest. Reading any one table property never creates
			/// wrappers for the others.
			/// </summary>
			[OriginalName("UPR_MSTR")]
			public UprMstrTable UprMstr
			{
				get
				{
					if (_UprMstr == null)
					{
						_UprMstr = new UprMstrTable("TWO_xPayrollObjects");
					}
					return _UprMstr;
				}
			}

			[OriginalName("UPR_Keys_MSTR")]
			public UprKeysMstrTable UprKeysMstr
			{
				get
				{
					if (_UprKeysMstr == null)
					{
						_UprKeysMstr = new UprKeysMstrTable("TWO_xPayrollObjects");
					}
					return _UprKeysMstr;
				}
			}

			[OriginalName("UPR_SETP_Info")]
			public UprSetpInfoTable UprSetpInfo
			{
				get
				{
					if (_UprSetpInfo == null)
					{
						_UprSetpInfo = new UprSetpInfoTable("TWO_xPayrollObjects");
					}
					return _UprSetpInfo;
				}
			}

			/// <summary>
			/// Lazily created and cached per FormTables instance, in the same way as the properties
			/// above.
			/// </summary>
			[OriginalName("UPR_Transaction_HIST_HDR")]
			public UprTransactionHistHdrTable UprTransactionHistHdr
			{
				get
				{
					if (_UprTransactionHistHdr == null)
					{
						_UprTransactionHistHdr = new UprTransactionHistHdrTable("TWO_xPayrollObjects");
					}
					return _UprTransactionHistHdr;
				}
			}

			[OriginalName("UPR_TRX_Batch_HDR")]
			public UprTrxBatchHdrTable UprTrxBatchHdr
			{
				get
				{
					if (_UprTrxBatchHdr == null)
					{
						_UprTrxBatchHdr = new UprTrxBatchHdrTable("TWO_xPayrollObjects");
					}
					return _UprTrxBatchHdr;
				}
			}

			[OriginalName("UPR_Manual_Check_HDR")]
			public UprManualCheckHdrTable UprManualCheckHdr
			{
				get
				{
					if (_UprManualCheckHdr == null)
					{
						_UprManualCheckHdr = new UprManualCheckHdrTable("TWO_xPayrollObjects");
					}
					return _UprManualCheckHdr;
				}
			}

			[OriginalName("UPR_Manual_Check_Detail")]
			public UprManualCheckDetailTable UprManualCheckDetail
			{
				get
				{
					if (_UprManualCheckDetail == null)
					{
						_UprManualCheckDetail = new UprManualCheckDetailTable("TWO_xPayrollObjects");
					}
					return _UprManualCheckDetail;
				}
			}

			[OriginalName("UPR_TRX_Batch_Activity")]
			public UprTrxBatchActivityTable UprTrxBatchActivity
			{
				get
				{
					if (_UprTrxBatchActivity == null)
					{
						_UprTrxBatchActivity = new UprTrxBatchActivityTable("TWO_xPayrollObjects");
					}
					return _UprTrxBatchActivity;
				}
			}

			/// <summary>
			/// Last table wrapper. Like the others, it is bound to the form by name when it is
			/// first created.
			/// </summary>
			[OriginalName("UPR_TRX_Batch_Detail")]
			public UprTrxBatchDetailTable UprTrxBatchDetail
			{
				get
				{
					if (_UprTrxBatchDetail == null)
					{
						_UprTrxBatchDetail = new UprTrxBatchDetailTable("TWO_xPayrollObjects");
					}
					return _UprTrxBatchDetail;
				}
			}

			/// <summary>
			/// Protected internal, so outside code cannot build its own table container. The form
			/// creates exactly one in a field initializer and exposes it through Tables.
			/// </summary>
			protected internal FormTables()
			{
			}
		}

		/// <summary>
		/// Has no members. The form still creates and exposes one instance, so Procedures never
		/// returns null.
		/// </summary>
		public class FormProcedures
		{
			protected internal FormProcedures()
			{
			}
		}

		/// <summary>
		/// Each property returns the static singleton of the matching function class, not a
		/// per-form object. Callers therefore get the same function object, and its attached
		/// handlers, even after the form proxy has been disposed and re-created.
		/// </summary>
		public class FormFunctions
		{
			/// <summary>
			/// Returns the shared wrapper, which is created on first use by _Instance.
			/// </summary>
			[OriginalName("fn_chk_4_existing_upr_acct_cache")]
			public FnChk4ExistingUprAcctCacheFunction FnChk4ExistingUprAcctCache
			{
				get
				{
					return FnChk4ExistingUprAcctCacheFunction._Instance;
				}
			}

			[OriginalName("fn_chk_4_existing_upr_dist_work")]
			public FnChk4ExistingUprDistWorkFunction FnChk4ExistingUprDistWork
			{
				get
				{
					return FnChk4ExistingUprDistWorkFunction._Instance;
				}
			}

			[OriginalName("fn_chk_4_existing_upr_pstng")]
			public FnChk4ExistingUprPstngFunction FnChk4ExistingUprPstng
			{
				get
				{
					return FnChk4ExistingUprPstngFunction._Instance;
				}
			}

			[OriginalName("fn_decrease_next_trx_number")]
			public FnDecreaseNextTrxNumberFunction FnDecreaseNextTrxNumber
			{
				get
				{
					return FnDecreaseNextTrxNumberFunction._Instance;
				}
			}

			[OriginalName("fn_employee_name")]
			public FnEmployeeNameFunction FnEmployeeName
			{
				get
				{
					return FnEmployeeNameFunction._Instance;
				}
			}

			/// <summary>
			/// The function returns a decimal rather than a short status, so its Invoke returns a
			/// decimal.
			/// </summary>
			[OriginalName("fn_get_next_upr_number")]
			public FnGetNextUprNumberFunction FnGetNextUprNumber
			{
				get
				{
					return FnGetNextUprNumberFunction._Instance;
				}
			}

			/// <summary>
			/// The function returns an int, and its Invoke returns that int directly.
			/// </summary>
			[OriginalName("fn_get_upr_pstng_acct")]
			public FnGetUprPstngAcctFunction FnGetUprPstngAcct
			{
				get
				{
					return FnGetUprPstngAcctFunction._Instance;
				}
			}

			[OriginalName("fn_remove_upr_key")]
			public FnRemoveUprKeyFunction FnRemoveUprKey
			{
				get
				{
					return FnRemoveUprKeyFunction._Instance;
				}
			}

			[OriginalName("fn_update_trx_batch_hdr")]
			public FnUpdateTrxBatchHdrFunction FnUpdateTrxBatchHdr
			{
				get
				{
					return FnUpdateTrxBatchHdrFunction._Instance;
				}
			}

			[OriginalName("fn_update_upr_batch_activity")]
			public FnUpdateUprBatchActivityFunction FnUpdateUprBatchActivity
			{
				get
				{
					return FnUpdateUprBatchActivityFunction._Instance;
				}
			}

			/// <summary>
			/// Its wrapped script takes a third parameter that callers may omit; see the Invoke
			/// below.
			/// </summary>
			[OriginalName("fn_validate_batch")]
			public FnValidateBatchFunction FnValidateBatch
			{
				get
				{
					return FnValidateBatchFunction._Instance;
				}
			}

			[OriginalName("fn_write_upr_key")]
			public FnWriteUprKeyFunction FnWriteUprKey
			{
				get
				{
					return FnWriteUprKeyFunction._Instance;
				}
			}

			/// <summary>
			/// Protected internal like the other containers, so only the form's field initializer
			/// normally creates it.
			/// </summary>
			protected internal FormFunctions()
			{
			}
		}

		/// <summary>
		/// Has no members. It exists so that Commands, like the other containers, always returns an
		/// object.
		/// </summary>
		public class FormCommands
		{
			protected internal FormCommands()
			{
			}
		}

		/// <summary>
		/// Calls the form script fn_chk_4_existing_upr_acct_cache with six inputs and returns its
		/// short result. There is one shared instance, reached through _Instance.
		/// </summary>
		public class FnChk4ExistingUprAcctCacheFunction : FunctionBase
		{
			/// <summary>
			/// Snapshot of one script call, handed to Before and After handlers. Its args array
			/// holds only the parameters, so args[0] is the first parameter, while Invoke's own
			/// array keeps the result in slot 0.
			/// </summary>
			public class InvokeEventArgs : FunctionEventArgs
			{
				private short _IErr;

				private string _NUserId;

				private string _NDepartment;

				private int _NAcctIndex;

				private string _NJobTitle;

				private string _NPayrollCode;

				private short _NAccountType;

				/// <summary>
				/// The setter updates the cached copy and also _returnValue, so a handler's change
				/// goes into the base class's return argument rather than staying in this snapshot.
				/// </summary>
				public virtual short result
				{
					get
					{
						return _IErr;
					}
					set
					{
						_IErr = value;
						_returnValue.Value = value;
					}
				}

				/// <summary>
				/// The parameters are read-only here. Handlers can see them but cannot change what
				/// the script receives through this class.
				/// </summary>
				public virtual string inParam1 => _NUserId;

				public virtual string inParam2 => _NDepartment;

				public virtual int inParam3 => _NAcctIndex;

				public virtual string inParam4 => _NJobTitle;

				public virtual string inParam5 => _NPayrollCode;

				public virtual short inParam6 => _NAccountType;

				/// <summary>
				/// Copies each argument value into a typed field with Convert.ChangeType. A null
				/// value becomes null for the string fields but throws InvalidCastException for the
				/// short and int fields.
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_IErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
					_NUserId = (string)Convert.ChangeType(args[0].Value, typeof(string));
					_NDepartment = (string)Convert.ChangeType(args[1].Value, typeof(string));
					_NAcctIndex = (int)Convert.ChangeType(args[2].Value, typeof(int));
					_NJobTitle = (string)Convert.ChangeType(args[3].Value, typeof(string));
					_NPayrollCode = (string)Convert.ChangeType(args[4].Value, typeof(string));
					_NAccountType = (short)Convert.ChangeType(args[5].Value, typeof(short));
				}
			}

			/// <summary>
			/// Handler signature shared by both events. FireInvokeEvent casts each stored handler
			/// back to this type.
			/// </summary>
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			/// <summary>
			/// Created on first read of _Instance and never cleared, not even by the form's
			/// Dispose.
			/// </summary>
			private static FnChk4ExistingUprAcctCacheFunction instance;

			/// <summary>
			/// Created empty on first read of UserProperties. Nothing in this class adds entries.
			/// </summary>
			private Dictionary<string, string> userProperties;

			private string documentation;

			/// <summary>
			/// Registers the handler with AttachType.Before. The remove accessor calls
			/// RemoveEventHandler without an attach type, as the After event's does.
			/// </summary>
			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			/// <summary>
			/// Registers the handler with AttachType.After. Removal goes through the same
			/// RemoveEventHandler call as the Before event.
			/// </summary>
			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			/// <summary>
			/// Private, so _Instance is the only way to get an instance.
			/// </summary>
			private FnChk4ExistingUprAcctCacheFunction()
			{
			}

			/// <summary>
			/// Looks the script up by form name and function name on every read; nothing is cached.
			/// A lookup that fails inside the Forms or Functions collection surfaces on each
			/// Invoke.
			/// </summary>
			protected override Script WrappedScript
			{
				get
				{
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_chk_4_existing_upr_acct_cache"];
				}
			}

			/// <summary>
			/// Marked non-CLS-compliant because the public name begins with an underscore. The
			/// first read creates the wrapper, and every later read returns that same object.
			/// </summary>
			[CLSCompliant(false)]
			public static FnChk4ExistingUprAcctCacheFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnChk4ExistingUprAcctCacheFunction();
					}
					return instance;
				}
			}

			/// <summary>
			/// On the first read, the assignment inside the if creates the dictionary and stores it
			/// in the field. Every later read returns that same dictionary.
			/// </summary>
			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			/// <summary>
			/// Never returns null: the first read replaces null with an empty string, and nothing
			/// here assigns any other text.
			/// </summary>
			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			/// <summary>
			/// Builds a new InvokeEventArgs for every handler call. A handler that sets result
			/// writes to the shared return argument, so the snapshot built for the next handler
			/// starts from that changed value.
			/// </summary>
			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Six inputs plus one result slot gives an array of 7. Slot 0 holds the result,
			/// starting at 0, and slots 1 to 6 hold the parameters in signature order. The script
			/// then runs, and slot 0 is read back into the result.
			/// </summary>
			public short Invoke(FieldReadOnly<string> NUserId, FieldReadOnly<string> NDepartment, FieldReadOnly<int> NAcctIndex, FieldReadOnly<string> NJobTitle, FieldReadOnly<string> NPayrollCode, FieldReadOnly<short> NAccountType)
			{
				// The length is always one more than the parameter count, because slot 0 is the
				// result.
				Argument[] array = new Argument[7];
				Field<short> result = (Field<short>)(short)0;
				array[0] = PrimitiveToArgument<short>((FieldReadOnly<short>)result);
				array[1] = PrimitiveToArgument(NUserId);
				array[2] = PrimitiveToArgument(NDepartment);
				array[3] = PrimitiveToArgument(NAcctIndex);
				array[4] = PrimitiveToArgument(NJobTitle);
				array[5] = PrimitiveToArgument(NPayrollCode);
				array[6] = PrimitiveToArgument(NAccountType);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				// The script's result is copied from slot 0 only when the result field is not
				// anchored. Otherwise the field keeps its value, and that value is what gets
				// returned.
				if (!((FieldReadOnly<short>)result).IsAnchored)
				{
					((FieldReadWrite<short>)result).Value = (short)array[0].Value;
				}
				return (short)result;
			}
		}

		/// <summary>
		/// Calls fn_chk_4_existing_upr_dist_work with eight inputs and one decimal passed by
		/// reference. It returns the script's short result and writes back the decimal the script
		/// leaves behind.
		/// </summary>
		public class FnChk4ExistingUprDistWorkFunction : FunctionBase
		{
			/// <summary>
			/// Event snapshot with nine parameters. The last one, the decimal, can be changed by
			/// handlers through inoutParam9.
			/// </summary>
			public class InvokeEventArgs : FunctionEventArgs
			{
				private short _IErr;

				private string _NUserId;

				private string _NDepartment;

				private int _NAcctIndex;

				private string _NJobTitle;

				private string _NPayrollCode;

				private string _NFutaSuta;

				private string _NSourceCode;

				private short _NAccountType;

				private decimal _NOldDlrAmt2Pst;

				public virtual short result
				{
					get
					{
						return _IErr;
					}
					set
					{
						_IErr = value;
						_returnValue.Value = value;
					}
				}

				public virtual string inParam1 => _NUserId;

				public virtual string inParam2 => _NDepartment;

				public virtual int inParam3 => _NAcctIndex;

				public virtual string inParam4 => _NJobTitle;

				public virtual string inParam5 => _NPayrollCode;

				public virtual string inParam6 => _NFutaSuta;

				public virtual string inParam7 => _NSourceCode;

				public virtual short inParam8 => _NAccountType;

				/// <summary>
				/// The setter writes both the cached decimal and _arguments[8], which is the ninth
				/// parameter in the event's result-free indexing. That is how a handler's change
				/// reaches the value the caller gets back.
				/// </summary>
				public virtual decimal inoutParam9
				{
					get
					{
						return _NOldDlrAmt2Pst;
					}
					set
					{
						_NOldDlrAmt2Pst = value;
						_arguments[8].Value = value;
					}
				}

				/// <summary>
				/// Reads args[0] to args[8]. The decimal is at index 8, even though Invoke stores
				/// it in array slot 9 alongside the result slot.
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_IErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
					_NUserId = (string)Convert.ChangeType(args[0].Value, typeof(string));
					_NDepartment = (string)Convert.ChangeType(args[1].Value, typeof(string));
					_NAcctIndex = (int)Convert.ChangeType(args[2].Value, typeof(int));
					_NJobTitle = (string)Convert.ChangeType(args[3].Value, typeof(string));
					_NPayrollCode = (string)Convert.ChangeType(args[4].Value, typeof(string));
					_NFutaSuta = (string)Convert.ChangeType(args[5].Value, typeof(string));
					_NSourceCode = (string)Convert.ChangeType(args[6].Value, typeof(string));
					_NAccountType = (short)Convert.ChangeType(args[7].Value, typeof(short));
					_NOldDlrAmt2Pst = (decimal)Convert.ChangeType(args[8].Value, typeof(decimal));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnChk4ExistingUprDistWorkFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnChk4ExistingUprDistWorkFunction()
			{
			}

			protected override Script WrappedScript
			{
				get
				{
					// Same lookup by form and function name as the other wrappers, repeated on
					// every call.
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_chk_4_existing_upr_dist_work"];
				}
			}

			[CLSCompliant(false)]
			public static FnChk4ExistingUprDistWorkFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnChk4ExistingUprDistWorkFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Builds a 10-slot array: result in slot 0, the eight inputs in 1 to 8, and the
			/// by-reference decimal in 9. After the script runs, the decimal is copied back first
			/// and then the result, each only if its field is not anchored.
			/// </summary>
			public short Invoke(FieldReadOnly<string> NUserId, FieldReadOnly<string> NDepartment, FieldReadOnly<int> NAcctIndex, FieldReadOnly<string> NJobTitle, FieldReadOnly<string> NPayrollCode, FieldReadOnly<string> NFutaSuta, FieldReadOnly<string> NSourceCode, FieldReadOnly<short> NAccountType, ref Field<decimal> NOldDlrAmt2Pst)
			{
				Argument[] array = new Argument[10];
				Field<short> result = (Field<short>)(short)0;
				array[0] = PrimitiveToArgument<short>((FieldReadOnly<short>)result);
				array[1] = PrimitiveToArgument(NUserId);
				array[2] = PrimitiveToArgument(NDepartment);
				array[3] = PrimitiveToArgument(NAcctIndex);
				array[4] = PrimitiveToArgument(NJobTitle);
				array[5] = PrimitiveToArgument(NPayrollCode);
				array[6] = PrimitiveToArgument(NFutaSuta);
				array[7] = PrimitiveToArgument(NSourceCode);
				array[8] = PrimitiveToArgument(NAccountType);
				// The ref field is passed as a read-only view for sending. Its writable form is
				// used only in the copy-back below.
				array[9] = PrimitiveToArgument<decimal>((FieldReadOnly<decimal>)NOldDlrAmt2Pst);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				// If the field is anchored, it is left unchanged here, and the caller sees
				// whatever the field already holds.
				if (!((FieldReadOnly<decimal>)NOldDlrAmt2Pst).IsAnchored)
				{
					((FieldReadWrite<decimal>)NOldDlrAmt2Pst).Value = (decimal)array[9].Value;
				}
				if (!((FieldReadOnly<short>)result).IsAnchored)
				{
					((FieldReadWrite<short>)result).Value = (short)array[0].Value;
				}
				return (short)result;
			}

			/// <summary>
			/// Overload for plain values. It wraps each value in a field, calls the field-based
			/// Invoke, and copies the decimal field back into the caller's variable. For example,
			/// 125.50m passed in and left untouched by the script comes back as 125.50m.
			/// </summary>
			public short Invoke(string NUserId, string NDepartment, int NAcctIndex, string NJobTitle, string NPayrollCode, string NFutaSuta, string NSourceCode, short NAccountType, ref decimal NOldDlrAmt2Pst)
			{
				FieldReadOnly<string> userId = (FieldReadOnly<string>)NUserId;
				FieldReadOnly<string> department = (FieldReadOnly<string>)NDepartment;
				FieldReadOnly<int> acctIndex = (FieldReadOnly<int>)NAcctIndex;
				FieldReadOnly<string> jobTitle = (FieldReadOnly<string>)NJobTitle;
				FieldReadOnly<string> payrollCode = (FieldReadOnly<string>)NPayrollCode;
				FieldReadOnly<string> futaSuta = (FieldReadOnly<string>)NFutaSuta;
				FieldReadOnly<string> sourceCode = (FieldReadOnly<string>)NSourceCode;
				FieldReadOnly<short> accountType = (FieldReadOnly<short>)NAccountType;
				Field<decimal> oldDlrAmt2Pst = (Field<decimal>)NOldDlrAmt2Pst;
				short result = Invoke(userId, department, acctIndex, jobTitle, payrollCode, futaSuta, sourceCode, accountType, ref oldDlrAmt2Pst);
				// Without this line, the script's change to the decimal would stay in the local
				// field and never reach the caller's ref variable.
				NOldDlrAmt2Pst = (decimal)oldDlrAmt2Pst;
				return result;
			}
		}

		/// <summary>
		/// Calls fn_chk_4_existing_upr_pstng with three inputs and returns its short result.
		/// </summary>
		public class FnChk4ExistingUprPstngFunction : FunctionBase
		{
			public class InvokeEventArgs : FunctionEventArgs
			{
				private short _IErr;

				private string _NUserId;

				private string _NEmployeeId;

				private int _NAcctIndex;

				public virtual short result
				{
					get
					{
						return _IErr;
					}
					set
					{
						_IErr = value;
						_returnValue.Value = value;
					}
				}

				public virtual string inParam1 => _NUserId;

				public virtual string inParam2 => _NEmployeeId;

				public virtual int inParam3 => _NAcctIndex;

				/// <summary>
				/// Three parameters are read from args[0] to args[2]. The result comes from
				/// returnValue, not from the args array.
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_IErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
					_NUserId = (string)Convert.ChangeType(args[0].Value, typeof(string));
					_NEmployeeId = (string)Convert.ChangeType(args[1].Value, typeof(string));
					_NAcctIndex = (int)Convert.ChangeType(args[2].Value, typeof(int));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnChk4ExistingUprPstngFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnChk4ExistingUprPstngFunction()
			{
			}

			/// <summary>
			/// Resolves the script by name on each access, as the other wrappers do.
			/// </summary>
			protected override Script WrappedScript
			{
				get
				{
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_chk_4_existing_upr_pstng"];
				}
			}

			[CLSCompliant(false)]
			public static FnChk4ExistingUprPstngFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnChk4ExistingUprPstngFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Uses a 4-slot array: result in slot 0, then the user id, employee id and account
			/// index in 1 to 3. Only the result is copied back.
			/// </summary>
			public short Invoke(FieldReadOnly<string> NUserId, FieldReadOnly<string> NEmployeeId, FieldReadOnly<int> NAcctIndex)
			{
				Argument[] array = new Argument[4];
				Field<short> result = (Field<short>)(short)0;
				array[0] = PrimitiveToArgument<short>((FieldReadOnly<short>)result);
				array[1] = PrimitiveToArgument(NUserId);
				array[2] = PrimitiveToArgument(NEmployeeId);
				array[3] = PrimitiveToArgument(NAcctIndex);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				if (!((FieldReadOnly<short>)result).IsAnchored)
				{
					((FieldReadWrite<short>)result).Value = (short)array[0].Value;
				}
				return (short)result;
			}
		}

		/// <summary>
		/// Calls fn_decrease_next_trx_number with a transaction number and a type, and returns the
		/// script's short result.
		/// </summary>
		public class FnDecreaseNextTrxNumberFunction : FunctionBase
		{
			public class InvokeEventArgs : FunctionEventArgs
			{
				private short _IErr;

				private int _InTrxNumber;

				private short _InType;

				public virtual short result
				{
					get
					{
						return _IErr;
					}
					set
					{
						_IErr = value;
						_returnValue.Value = value;
					}
				}

				public virtual int inParam1 => _InTrxNumber;

				public virtual short inParam2 => _InType;

				/// <summary>
				/// The int and the short are read from args[0] and args[1]. The result is read from
				/// returnValue.
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_IErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
					_InTrxNumber = (int)Convert.ChangeType(args[0].Value, typeof(int));
					_InType = (short)Convert.ChangeType(args[1].Value, typeof(short));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnDecreaseNextTrxNumberFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnDecreaseNextTrxNumberFunction()
			{
			}

			protected override Script WrappedScript
			{
				get
				{
					// Lookup by form name and function name, repeated on every call.
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_decrease_next_trx_number"];
				}
			}

			[CLSCompliant(false)]
			public static FnDecreaseNextTrxNumberFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnDecreaseNextTrxNumberFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Uses a 3-slot array: slot 0 holds the result, starting at 0, slot 1 the transaction
			/// number and slot 2 the type. The short in slot 0 is returned after the script runs.
			/// </summary>
			public short Invoke(FieldReadOnly<int> InTrxNumber, FieldReadOnly<short> InType)
			{
				Argument[] array = new Argument[3];
				Field<short> result = (Field<short>)(short)0;
				array[0] = PrimitiveToArgument<short>((FieldReadOnly<short>)result);
				array[1] = PrimitiveToArgument(InTrxNumber);
				array[2] = PrimitiveToArgument(InType);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				if (!((FieldReadOnly<short>)result).IsAnchored)
				{
					((FieldReadWrite<short>)result).Value = (short)array[0].Value;
				}
				return (short)result;
			}
		}

		/// <summary>
		/// Calls fn_employee_name with an employee id and two strings passed by reference. It
		/// returns the short result and writes back whatever the script leaves in both strings.
		/// </summary>
		public class FnEmployeeNameFunction : FunctionBase
		{
			public class InvokeEventArgs : FunctionEventArgs
			{
				private short _IErr;

				private string _InEmployeeId;

				private string _InFirstName;

				private string _InLastName;

				public virtual short result
				{
					get
					{
						return _IErr;
					}
					set
					{
						_IErr = value;
						_returnValue.Value = value;
					}
				}

				public virtual string inParam1 => _InEmployeeId;

				/// <summary>
				/// The setter writes the cached string and _arguments[1], so a handler can replace
				/// the first name the caller will receive.
				/// </summary>
				public virtual string inoutParam2
				{
					get
					{
						return _InFirstName;
					}
					set
					{
						_InFirstName = value;
						_arguments[1].Value = value;
					}
				}

				/// <summary>
				/// Same write-through as inoutParam2, but to _arguments[2], the last-name slot in
				/// the event's indexing.
				/// </summary>
				public virtual string inoutParam3
				{
					get
					{
						return _InLastName;
					}
					set
					{
						_InLastName = value;
						_arguments[2].Value = value;
					}
				}

				/// <summary>
				/// Reads the three string parameters from args[0] to args[2]. A null argument value
				/// stays null here instead of throwing, because the target type is string.
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_IErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
					_InEmployeeId = (string)Convert.ChangeType(args[0].Value, typeof(string));
					_InFirstName = (string)Convert.ChangeType(args[1].Value, typeof(string));
					_InLastName = (string)Convert.ChangeType(args[2].Value, typeof(string));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnEmployeeNameFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnEmployeeNameFunction()
			{
			}

			protected override Script WrappedScript
			{
				get
				{
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_employee_name"];
				}
			}

			[CLSCompliant(false)]
			public static FnEmployeeNameFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnEmployeeNameFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Uses a 4-slot array: result, employee id, first name and last name. After the script
			/// runs, the last name (slot 3), then the first name (slot 2), then the result (slot 0)
			/// are copied back, each only if its field is not anchored.
			/// </summary>
			public short Invoke(FieldReadOnly<string> InEmployeeId, ref Field<string> InFirstName, ref Field<string> InLastName)
			{
				Argument[] array = new Argument[4];
				Field<short> result = (Field<short>)(short)0;
				array[0] = PrimitiveToArgument<short>((FieldReadOnly<short>)result);
				array[1] = PrimitiveToArgument(InEmployeeId);
				// The first name sits in slot 2 here but at index 1 in the event arguments,
				// because the event's array leaves out the result slot.
				array[2] = PrimitiveToArgument<string>((FieldReadOnly<string>)InFirstName);
				array[3] = PrimitiveToArgument<string>((FieldReadOnly<string>)InLastName);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				if (!((FieldReadOnly<string>)InLastName).IsAnchored)
				{
					((FieldReadWrite<string>)InLastName).Value = (string)array[3].Value;
				}
				if (!((FieldReadOnly<string>)InFirstName).IsAnchored)
				{
					((FieldReadWrite<string>)InFirstName).Value = (string)array[2].Value;
				}
				if (!((FieldReadOnly<short>)result).IsAnchored)
				{
					((FieldReadWrite<short>)result).Value = (short)array[0].Value;
				}
				return (short)result;
			}

			/// <summary>
			/// Convenience overload for plain strings. It wraps them in fields, calls the
			/// field-based Invoke, then assigns both fields back to the caller's ref variables, so
			/// the script's names reach the caller.
			/// </summary>
			public short Invoke(string InEmployeeId, ref string InFirstName, ref string InLastName)
			{
				FieldReadOnly<string> employeeId = (FieldReadOnly<string>)InEmployeeId;
				Field<string> firstName = (Field<string>)InFirstName;
				Field<string> lastName = (Field<string>)InLastName;
				short result = Invoke(employeeId, ref firstName, ref lastName);
				InFirstName = (string)firstName;
				InLastName = (string)lastName;
				return result;
			}
		}

		/// <summary>
		/// Calls fn_get_next_upr_number with one short type and returns a decimal, not a status
		/// code.
		/// </summary>
		public class FnGetNextUprNumberFunction : FunctionBase
		{
			public class InvokeEventArgs : FunctionEventArgs
			{
				private decimal _DNextNumber;

				private short _InType;

				/// <summary>
				/// Unlike most wrappers here, the result is a decimal. The setter still writes
				/// through to _returnValue so later handlers and the caller see the change.
				/// </summary>
				public virtual decimal result
				{
					get
					{
						return _DNextNumber;
					}
					set
					{
						_DNextNumber = value;
						_returnValue.Value = value;
					}
				}

				public virtual short inParam1 => _InType;

				/// <summary>
				/// The return value is converted to decimal, and the only parameter, a short, is
				/// read from args[0].
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_DNextNumber = (decimal)Convert.ChangeType(returnValue.Value, typeof(decimal));
					_InType = (short)Convert.ChangeType(args[0].Value, typeof(short));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnGetNextUprNumberFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnGetNextUprNumberFunction()
			{
			}

			protected override Script WrappedScript
			{
				get
				{
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_get_next_upr_number"];
				}
			}

			[CLSCompliant(false)]
			public static FnGetNextUprNumberFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnGetNextUprNumberFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Uses a 2-slot array: slot 0 is a decimal result starting at 0m, and slot 1 holds the
			/// type. The script's decimal is read back from slot 0 unless the result field is
			/// anchored.
			/// </summary>
			public decimal Invoke(FieldReadOnly<short> InType)
			{
				Argument[] array = new Argument[2];
				Field<decimal> result = (Field<decimal>)0m;
				array[0] = PrimitiveToArgument<decimal>((FieldReadOnly<decimal>)result);
				array[1] = PrimitiveToArgument(InType);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				if (!((FieldReadOnly<decimal>)result).IsAnchored)
				{
					((FieldReadWrite<decimal>)result).Value = (decimal)array[0].Value;
				}
				return (decimal)result;
			}
		}

		/// <summary>
		/// Calls fn_get_upr_pstng_acct with an account type, payroll code, job title and
		/// department, in that order, and returns an int.
		/// </summary>
		public class FnGetUprPstngAcctFunction : FunctionBase
		{
			public class InvokeEventArgs : FunctionEventArgs
			{
				private int _IAcctIndex;

				private short _NAccountType;

				private string _NPayrollCode;

				private string _NJobTitle;

				private string _NDepartment;

				/// <summary>
				/// The result here is an int. A handler that sets it changes the int returned to
				/// the caller.
				/// </summary>
				public virtual int result
				{
					get
					{
						return _IAcctIndex;
					}
					set
					{
						_IAcctIndex = value;
						_returnValue.Value = value;
					}
				}

				public virtual short inParam1 => _NAccountType;

				public virtual string inParam2 => _NPayrollCode;

				public virtual string inParam3 => _NJobTitle;

				public virtual string inParam4 => _NDepartment;

				/// <summary>
				/// Parameter order differs from the cache-check wrapper: the account type comes
				/// first here and the department last. Event handlers must read them by these
				/// positions.
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_IAcctIndex = (int)Convert.ChangeType(returnValue.Value, typeof(int));
					_NAccountType = (short)Convert.ChangeType(args[0].Value, typeof(short));
					_NPayrollCode = (string)Convert.ChangeType(args[1].Value, typeof(string));
					_NJobTitle = (string)Convert.ChangeType(args[2].Value, typeof(string));
					_NDepartment = (string)Convert.ChangeType(args[3].Value, typeof(string));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnGetUprPstngAcctFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnGetUprPstngAcctFunction()
			{
			}

			protected override Script WrappedScript
			{
				get
				{
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_get_upr_pstng_acct"];
				}
			}

			[CLSCompliant(false)]
			public static FnGetUprPstngAcctFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnGetUprPstngAcctFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Uses a 5-slot array: the int result in slot 0, starting at 0, and the four inputs in
			/// slots 1 to 4. The returned int is whatever is in slot 0 after the script runs,
			/// unless the result field is anchored.
			/// </summary>
			public int Invoke(FieldReadOnly<short> NAccountType, FieldReadOnly<string> NPayrollCode, FieldReadOnly<string> NJobTitle, FieldReadOnly<string> NDepartment)
			{
				Argument[] array = new Argument[5];
				Field<int> result = (Field<int>)0;
				array[0] = PrimitiveToArgument<int>((FieldReadOnly<int>)result);
				array[1] = PrimitiveToArgument(NAccountType);
				array[2] = PrimitiveToArgument(NPayrollCode);
				array[3] = PrimitiveToArgument(NJobTitle);
				array[4] = PrimitiveToArgument(NDepartment);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				if (!((FieldReadOnly<int>)result).IsAnchored)
				{
					((FieldReadWrite<int>)result).Value = (int)array[0].Value;
				}
				return (int)result;
			}
		}

		/// <summary>
		/// Calls fn_remove_upr_key with a transaction number and pay type, and returns a short. Its
		/// signature matches the write-key wrapper below; only the script name differs.
		/// </summary>
		public class FnRemoveUprKeyFunction : FunctionBase
		{
			public class InvokeEventArgs : FunctionEventArgs
			{
				private short _IErr;

				private int _InTrxNumber;

				private short _InPayType;

				public virtual short result
				{
					get
					{
						return _IErr;
					}
					set
					{
						_IErr = value;
						_returnValue.Value = value;
					}
				}

				public virtual int inParam1 => _InTrxNumber;

				public virtual short inParam2 => _InPayType;

				/// <summary>
				/// Reads the int and the short from args[0] and args[1], the same layout as the
				/// write-key wrapper.
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_IErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
					_InTrxNumber = (int)Convert.ChangeType(args[0].Value, typeof(int));
					_InPayType = (short)Convert.ChangeType(args[1].Value, typeof(short));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnRemoveUprKeyFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnRemoveUprKeyFunction()
			{
			}

			protected override Script WrappedScript
			{
				get
				{
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					// This script name is the only thing that separates this class from
					// FnWriteUprKeyFunction at run time.
					return ((BaseNamedCollection<Script>)functions)["fn_remove_upr_key"];
				}
			}

			[CLSCompliant(false)]
			public static FnRemoveUprKeyFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnRemoveUprKeyFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Uses a 3-slot array: result, transaction number, pay type. Only the short result
			/// comes back.
			/// </summary>
			public short Invoke(FieldReadOnly<int> InTrxNumber, FieldReadOnly<short> InPayType)
			{
				Argument[] array = new Argument[3];
				Field<short> result = (Field<short>)(short)0;
				array[0] = PrimitiveToArgument<short>((FieldReadOnly<short>)result);
				array[1] = PrimitiveToArgument(InTrxNumber);
				array[2] = PrimitiveToArgument(InPayType);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				if (!((FieldReadOnly<short>)result).IsAnchored)
				{
					((FieldReadWrite<short>)result).Value = (short)array[0].Value;
				}
				return (short)result;
			}
		}

		/// <summary>
		/// Calls fn_update_trx_batch_hdr with eight inputs, covering batch identity, counts,
		/// origin, frequency, a marked flag, a comment and a user, and returns a short.
		/// </summary>
		public class FnUpdateTrxBatchHdrFunction : FunctionBase
		{
			public class InvokeEventArgs : FunctionEventArgs
			{
				private short _IErr;

				private string _InBatchNumber;

				private int _InEmployeeIncrement;

				private int _InTransactionIncrement;

				private short _InBatchOrigin;

				private short _InFrequency;

				private bool _InMarked;

				private string _InBatchComment;

				private string _InMarkedByUser;

				public virtual short result
				{
					get
					{
						return _IErr;
					}
					set
					{
						_IErr = value;
						_returnValue.Value = value;
					}
				}

				public virtual string inParam1 => _InBatchNumber;

				public virtual int inParam2 => _InEmployeeIncrement;

				public virtual int inParam3 => _InTransactionIncrement;

				public virtual short inParam4 => _InBatchOrigin;

				public virtual short inParam5 => _InFrequency;

				public virtual bool inParam6 => _InMarked;

				public virtual string inParam7 => _InBatchComment;

				public virtual string inParam8 => _InMarkedByUser;

				/// <summary>
				/// Eight conversions, one per parameter. Index 5 goes to bool, so a null there
				/// throws, while the string fields at 0, 6 and 7 accept null.
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_IErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
					_InBatchNumber = (string)Convert.ChangeType(args[0].Value, typeof(string));
					_InEmployeeIncrement = (int)Convert.ChangeType(args[1].Value, typeof(int));
					_InTransactionIncrement = (int)Convert.ChangeType(args[2].Value, typeof(int));
					_InBatchOrigin = (short)Convert.ChangeType(args[3].Value, typeof(short));
					_InFrequency = (short)Convert.ChangeType(args[4].Value, typeof(short));
					_InMarked = (bool)Convert.ChangeType(args[5].Value, typeof(bool));
					_InBatchComment = (string)Convert.ChangeType(args[6].Value, typeof(string));
					_InMarkedByUser = (string)Convert.ChangeType(args[7].Value, typeof(string));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnUpdateTrxBatchHdrFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnUpdateTrxBatchHdrFunction()
			{
			}

			protected override Script WrappedScript
			{
				get
				{
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_update_trx_batch_hdr"];
				}
			}

			[CLSCompliant(false)]
			public static FnUpdateTrxBatchHdrFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnUpdateTrxBatchHdrFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Uses a 9-slot array: the result in slot 0 and the eight inputs in slots 1 to 8, in
			/// signature order. For example, InMarked goes to slot 6 and InMarkedByUser to slot 8.
			/// Only the result is read back.
			/// </summary>
			public short Invoke(FieldReadOnly<string> InBatchNumber, FieldReadOnly<int> InEmployeeIncrement, FieldReadOnly<int> InTransactionIncrement, FieldReadOnly<short> InBatchOrigin, FieldReadOnly<short> InFrequency, FieldReadOnly<bool> InMarked, FieldReadOnly<string> InBatchComment, FieldReadOnly<string> InMarkedByUser)
			{
				Argument[] array = new Argument[9];
				Field<short> result = (Field<short>)(short)0;
				array[0] = PrimitiveToArgument<short>((FieldReadOnly<short>)result);
				array[1] = PrimitiveToArgument(InBatchNumber);
				array[2] = PrimitiveToArgument(InEmployeeIncrement);
				array[3] = PrimitiveToArgument(InTransactionIncrement);
				array[4] = PrimitiveToArgument(InBatchOrigin);
				array[5] = PrimitiveToArgument(InFrequency);
				array[6] = PrimitiveToArgument(InMarked);
				array[7] = PrimitiveToArgument(InBatchComment);
				array[8] = PrimitiveToArgument(InMarkedByUser);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				if (!((FieldReadOnly<short>)result).IsAnchored)
				{
					((FieldReadWrite<short>)result).Value = (short)array[0].Value;
				}
				return (short)result;
			}
		}

		/// <summary>
		/// Calls fn_update_upr_batch_activity with a company id, batch number, origin, user id, new
		/// status and old status, and returns a short.
		/// </summary>
		public class FnUpdateUprBatchActivityFunction : FunctionBase
		{
			public class InvokeEventArgs : FunctionEventArgs
			{
				private short _OResult;

				private short _InCompanyId;

				private string _InBatchNumber;

				private short _InBatchOrigin;

				private string _InUserId;

				private short _InStatus;

				private short _InOldStatus;

				/// <summary>
				/// The result field is named _OResult here, but it is still the script's return
				/// value, and the setter writes through to _returnValue in the same way as the
				/// others.
				/// </summary>
				public virtual short result
				{
					get
					{
						return _OResult;
					}
					set
					{
						_OResult = value;
						_returnValue.Value = value;
					}
				}

				public virtual short inParam1 => _InCompanyId;

				public virtual string inParam2 => _InBatchNumber;

				public virtual short inParam3 => _InBatchOrigin;

				public virtual string inParam4 => _InUserId;

				public virtual short inParam5 => _InStatus;

				public virtual short inParam6 => _InOldStatus;

				/// <summary>
				/// The six parameters come from args[0] to args[5]. The short fields at 0, 2, 4 and
				/// 5 throw on a null value, while the strings at 1 and 3 do not.
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_OResult = (short)Convert.ChangeType(returnValue.Value, typeof(short));
					_InCompanyId = (short)Convert.ChangeType(args[0].Value, typeof(short));
					_InBatchNumber = (string)Convert.ChangeType(args[1].Value, typeof(string));
					_InBatchOrigin = (short)Convert.ChangeType(args[2].Value, typeof(short));
					_InUserId = (string)Convert.ChangeType(args[3].Value, typeof(string));
					_InStatus = (short)Convert.ChangeType(args[4].Value, typeof(short));
					_InOldStatus = (short)Convert.ChangeType(args[5].Value, typeof(short));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnUpdateUprBatchActivityFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnUpdateUprBatchActivityFunction()
			{
			}

			protected override Script WrappedScript
			{
				get
				{
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_update_upr_batch_activity"];
				}
			}

			[CLSCompliant(false)]
			public static FnUpdateUprBatchActivityFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnUpdateUprBatchActivityFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Uses a 7-slot array: result, company id, batch number, origin, user id, status, old
			/// status. Mixing up the two status arguments would swap them in the script, since only
			/// position identifies them.
			/// </summary>
			public short Invoke(FieldReadOnly<short> InCompanyId, FieldReadOnly<string> InBatchNumber, FieldReadOnly<short> InBatchOrigin, FieldReadOnly<string> InUserId, FieldReadOnly<short> InStatus, FieldReadOnly<short> InOldStatus)
			{
				Argument[] array = new Argument[7];
				Field<short> result = (Field<short>)(short)0;
				array[0] = PrimitiveToArgument<short>((FieldReadOnly<short>)result);
				array[1] = PrimitiveToArgument(InCompanyId);
				array[2] = PrimitiveToArgument(InBatchNumber);
				array[3] = PrimitiveToArgument(InBatchOrigin);
				array[4] = PrimitiveToArgument(InUserId);
				array[5] = PrimitiveToArgument(InStatus);
				array[6] = PrimitiveToArgument(InOldStatus);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				if (!((FieldReadOnly<short>)result).IsAnchored)
				{
					((FieldReadWrite<short>)result).Value = (short)array[0].Value;
				}
				return (short)result;
			}
		}

		/// <summary>
		/// Calls fn_validate_batch with a batch number, a batch type and an optional manual-check
		/// type, and returns a short.
		/// </summary>
		public class FnValidateBatchFunction : FunctionBase
		{
			public class InvokeEventArgs : FunctionEventArgs
			{
				private short _IErr;

				private string _NBatchNumber;

				private short _NBatchType;

				private short _NManualCheckType;

				public virtual short result
				{
					get
					{
						return _IErr;
					}
					set
					{
						_IErr = value;
						_returnValue.Value = value;
					}
				}

				public virtual string inParam1 => _NBatchNumber;

				public virtual short inParam2 => _NBatchType;

				/// <summary>
				/// Named as optional, but it is still read from args[2] like any other parameter,
				/// so it always holds whatever value was sent in slot 3.
				/// </summary>
				public virtual short inOptionalParam3 => _NManualCheckType;

				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_IErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
					_NBatchNumber = (string)Convert.ChangeType(args[0].Value, typeof(string));
					_NBatchType = (short)Convert.ChangeType(args[1].Value, typeof(short));
					_NManualCheckType = (short)Convert.ChangeType(args[2].Value, typeof(short));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnValidateBatchFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnValidateBatchFunction()
			{
			}

			protected override Script WrappedScript
			{
				get
				{
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_validate_batch"];
				}
			}

			[CLSCompliant(false)]
			public static FnValidateBatchFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnValidateBatchFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// The [Optional] attribute lets callers leave out NManualCheckType. Whatever default
			/// the runtime supplies for that parameter is still converted and placed in slot 3, so
			/// the script always receives four slots.
			/// </summary>
			public short Invoke(FieldReadOnly<string> NBatchNumber, FieldReadOnly<short> NBatchType, [Optional] FieldReadOnly<short> NManualCheckType)
			{
				Argument[] array = new Argument[4];
				Field<short> result = (Field<short>)(short)0;
				array[0] = PrimitiveToArgument<short>((FieldReadOnly<short>)result);
				array[1] = PrimitiveToArgument(NBatchNumber);
				array[2] = PrimitiveToArgument(NBatchType);
				array[3] = PrimitiveToArgument(NManualCheckType);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				if (!((FieldReadOnly<short>)result).IsAnchored)
				{
					((FieldReadWrite<short>)result).Value = (short)array[0].Value;
				}
				return (short)result;
			}
		}

		/// <summary>
		/// Calls fn_write_upr_key with a transaction number and pay type, and returns a short. Its
		/// layout mirrors FnRemoveUprKeyFunction.
		/// </summary>
		public class FnWriteUprKeyFunction : FunctionBase
		{
			public class InvokeEventArgs : FunctionEventArgs
			{
				private short _IErr;

				private int _InTrxNumber;

				private short _InPayType;

				public virtual short result
				{
					get
					{
						return _IErr;
					}
					set
					{
						_IErr = value;
						_returnValue.Value = value;
					}
				}

				public virtual int inParam1 => _InTrxNumber;

				public virtual short inParam2 => _InPayType;

				/// <summary>
				/// Reads the two parameters from args[0] and args[1], and the result from
				/// returnValue.
				/// </summary>
				internal InvokeEventArgs(Argument[] args, Argument returnValue)
					: base(args, returnValue)
				{
					_IErr = (short)Convert.ChangeType(returnValue.Value, typeof(short));
					_InTrxNumber = (int)Convert.ChangeType(args[0].Value, typeof(int));
					_InPayType = (short)Convert.ChangeType(args[1].Value, typeof(short));
				}
			}

			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);

			private static FnWriteUprKeyFunction instance;

			private Dictionary<string, string> userProperties;

			private string documentation;

			public event InvokeEventHandler InvokeBeforeOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.Before);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			public event InvokeEventHandler InvokeAfterOriginal
			{
				add
				{
					AddEventHandler(value, AttachType.After);
				}
				remove
				{
					RemoveEventHandler(value);
				}
			}

			private FnWriteUprKeyFunction()
			{
			}

			protected override Script WrappedScript
			{
				get
				{
					DictionaryForm dictionaryForm = root.Dictionary.Forms["TWO_xPayrollObjects"];
					BaseNamedCollection<Script> functions = dictionaryForm.Functions;
					return ((BaseNamedCollection<Script>)functions)["fn_write_upr_key"];
				}
			}

			[CLSCompliant(false)]
			public static FnWriteUprKeyFunction _Instance
			{
				get
				{
					if (instance == null)
					{
						instance = new FnWriteUprKeyFunction();
					}
					return instance;
				}
			}

			public Dictionary<string, string> UserProperties
			{
				get
				{
					if (userProperties == null)
					{
						Dictionary<string, string> properties = (userProperties = new Dictionary<string, string>());
					}
					return userProperties;
				}
			}

			public string Documentation
			{
				get
				{
					if (documentation == null)
					{
						documentation = "";
					}
					return documentation;
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler)
			{
				InvokeEventHandler invokeEventHandler = (InvokeEventHandler)(object)handler;
				invokeEventHandler((object)this, new InvokeEventArgs(args, returnValue));
			}

			/// <summary>
			/// Uses a 3-slot array: the result in slot 0, then the transaction number and the pay
			/// type. The short read back from slot 0 is returned.
			/// </summary>
			public short Invoke(FieldReadOnly<int> InTrxNumber, FieldReadOnly<short> InPayType)
			{
				Argument[] array = new Argument[3];
				Field<short> result = (Field<short>)(short)0;
				array[0] = PrimitiveToArgument<short>((FieldReadOnly<short>)result);
				array[1] = PrimitiveToArgument(InTrxNumber);
				array[2] = PrimitiveToArgument(InPayType);
				Script wrappedScript = WrappedScript;
				wrappedScript.Invoke(array, InvokeOptions.None);
				if (!((FieldReadOnly<short>)result).IsAnchored)
				{
					((FieldReadWrite<short>)result).Value = (short)array[0].Value;
				}
				return (short)result;
			}
		}

		/// <summary>
		/// Field initializers run before the base constructor, so all four containers exist from
		/// construction onward and the accessor properties never return null.
		/// </summary>
		private FormProcedures procedures = new FormProcedures();

		private FormFunctions functions = new FormFunctions();

		private FormTables tables = new FormTables();

		private FormCommands commands = new FormCommands();

		/// <summary>
		/// Protected, so outside this class the proxy is normally obtained through Instance. It
		/// looks up the dictionary form by name and passes it to FormProxy.
		/// </summary>
		protected TwoXPayrollObjectsForm()
			: base(((BaseNamedCollection<DictionaryForm>)root.Dictionary.Forms)["TWO_xPayrollObjects"])
		{
		}

		/// <summary>
		/// Public entry point that runs the managed cleanup path once. Later calls do nothing
		/// because Disposed_ is already true.
		/// </summary>
		public void Dispose()
		{
			Dispose(managedResources: true);
		}

		/// <summary>
		/// Acts only when managedResources is true and the proxy is not yet disposed. It looks the
		/// form up by name again, removes it from the dictionary's form collection, marks the proxy
		/// disposed and clears the static singleton. The function singletons are separate static
		/// fields and are not reset here.
		/// </summary>
		protected virtual void Dispose(bool managedResources)
		{
			if (managedResources && !Disposed_)
			{
				root.Dictionary.Forms.Remove(((BaseNamedCollection<DictionaryForm>)root.Dictionary.Forms)["TWO_xPayrollObjects"]);
				Disposed_ = true;
				instance = null;
			}
		}

		/// <summary>
		/// Internal lazy singleton. The first read runs the constructor and its form lookup, and
		/// after a Dispose the next read does the same again.
		/// </summary>
		internal static TwoXPayrollObjectsForm Instance
		{
			get
			{
				if (instance == null)
				{
					instance = new TwoXPayrollObjectsForm();
				}
				return instance;
			}
		}

		/// <summary>
		/// Each accessor returns the container created in the field initializers above, without
		/// building anything new.
		/// </summary>
		public FormProcedures Procedures => procedures;

		public FormFunctions Functions => functions;

		public FormTables Tables => tables;

		public FormCommands Commands => commands;

		/// <summary>
		/// Private wrapper over disposed. It is the only place Dispose reads or sets the flag.
		/// </summary>
		private bool Disposed_
		{
			get
			{
				return disposed;
			}
			set
			{
				disposed = value;
			}
		}
	}
}

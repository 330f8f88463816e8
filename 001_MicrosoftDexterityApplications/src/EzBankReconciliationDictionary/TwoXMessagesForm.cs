namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	
	
	/// <summary>
	/// Represents the strongly typed version of the "TWO_xMessages" form.
	/// </summary>
	[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_xMessages")]
	public class TwoXMessagesForm : global::Microsoft.Dexterity.Bridge.FormProxy, global::System.IDisposable {
		
		private static TwoXMessagesForm instance;
		
		private bool disposed;
		
		[global::System.Diagnostics.DebuggerStepThrough()]
		public void Dispose() {
			Dispose(true);
		}

		protected virtual void Dispose(bool managedResources) {
			if (!managedResources) {
				return;
			}
			if (!this.Disposed_) {
				root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_xMessages"]);
				this.Disposed_ = true;
				instance = null;
			}
		}
		
		private FormProcedures procedures = new FormProcedures();
		
		private FormFunctions functions = new FormFunctions();
		
		private FormTables tables = new FormTables();
		
		private FormCommands commands = new FormCommands();
		
		/// <summary>
		/// Initializes a new instance of the <see cref="TwoXMessagesForm"/> class.
		/// </summary>
		[global::System.Diagnostics.DebuggerStepThrough()]
		protected TwoXMessagesForm() : 
				base(root.Dictionary.Forms["TWO_xMessages"]) {
		}
		
		/// <summary>
		/// Provide access to either the user or the default instance of the 
		/// <see cref="TwoXMessagesForm"/> type.
		/// </summary>
		internal static TwoXMessagesForm Instance {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				if ((instance == null)) {
					instance = new TwoXMessagesForm();
				}
				return instance;
			}
		}
		
		[global::System.Diagnostics.DebuggerNonUserCode()]
		private bool Disposed_ {
			set {
				this.disposed = value;
			}
			get {
				return this.disposed;
			}
		}
		
		/// <summary>
		/// Provides access to the members of the "Procedures" group within the 
		/// <see cref="TwoXMessagesForm"/> type.
		/// </summary>
		public FormProcedures Procedures {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				return this.procedures;
			}
		}
		
		/// <summary>
		/// Provides access to the members of the "Functions" group within the 
		/// <see cref="TwoXMessagesForm"/> type.
		/// </summary>
		public FormFunctions Functions {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				return this.functions;
			}
		}
		
		/// <summary>
		/// Provides access to the members of the "Tables" group within the 
		/// <see cref="TwoXMessagesForm"/> type.
		/// </summary>
		public FormTables Tables {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				return this.tables;
			}
		}
		
		/// <summary>
		/// Provides access to the members of the "Commands" group within the 
		/// <see cref="TwoXMessagesForm"/> type.
		/// </summary>
		public FormCommands Commands {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				return this.commands;
			}
		}
		
		/// <summary>
		/// Provides strongly typed member access for the "Procedures" group defined within the 
		/// <see cref="TwoXMessagesForm"/> type.
		/// </summary>
		public class FormProcedures {
			
			[global::System.Diagnostics.DebuggerStepThrough()]
			protected internal FormProcedures() {
				return;
			}
		}
		
		/// <summary>
		/// Represents the strongly typed wrapper for the "fn_getmsg" function, which returns a <see cref="string"/>.
		/// </summary>
		public class FnGetmsgFunction : global::Microsoft.Dexterity.Bridge.FunctionBase {
			
			private static FnGetmsgFunction instance;
			
			private global::System.Collections.Generic.Dictionary<string, string> userProperties = null;
			
			private string documentation = null;
			
			/// <summary>
			/// Defines an event that fires before the original script is called.
			/// </summary>
			public event InvokeEventHandler InvokeBeforeOriginal {
				[global::System.Diagnostics.DebuggerNonUserCode()]
				add {
					this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
				}
				[global::System.Diagnostics.DebuggerNonUserCode()]
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			/// <summary>
			/// Defines an event that fires after the original script is called.
			/// </summary>
			public event InvokeEventHandler InvokeAfterOriginal {
				[global::System.Diagnostics.DebuggerNonUserCode()]
				add {
					this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
				}
				[global::System.Diagnostics.DebuggerNonUserCode()]
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			/// <summary>
			/// Initializes a new instance of the <see cref="FnGetmsgFunction"/> class.
			/// </summary>
			[global::System.Diagnostics.DebuggerStepThrough()]
			private FnGetmsgFunction() {
				return;
			}
			
			/// <summary>
			/// Gets the script in the Dynamics Dictionary that this script wrapper represents.
			/// </summary>
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return root.Dictionary.Forms["TWO_xMessages"].Functions["fn_getmsg"];
				}
			}
			
			/// <summary>
			/// Provide access to either the user or the default instance of the 
			/// <see cref="FnGetmsgFunction"/> type.
			/// </summary>
			[global::System.CLSCompliant(false)]
			public static FnGetmsgFunction _Instance {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					if ((instance == null)) {
						instance = new FnGetmsgFunction();
					}
					return instance;
				}
			}
			
			/// <summary>
			/// Provides access to the user properties defined in Dynamics for this script.
			/// </summary>
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					if ((this.userProperties == null)) {
						global::System.Collections.Generic.Dictionary<string, string> local = new global::System.Collections.Generic.Dictionary<string, string>();
						this.userProperties = local;
					}
					return this.userProperties;
				}
			}
			
			/// <summary>
			/// Provides access to the documentation defined in Dynamics for this script.
			/// </summary>
			public string Documentation {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					if ((this.documentation == null)) {
						this.documentation = "";
					}
					return this.documentation;
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCode()]
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
				InvokeEventHandler handler0 = ((InvokeEventHandler)(handler));
				handler0(this, new InvokeEventArgs(args, returnValue));
			}
			
			/// <summary>
			/// Invokes the TWO_xMessages.fn_getmsg function.
			/// </summary>
			/// <param name="NMsgId">Passed into the function as an argument of type <see cref="int"/>.</param>
			[global::System.Diagnostics.DebuggerNonUserCode()]
			public string Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NMsgId) {
				global::Microsoft.Dexterity.Bridge.Argument[] args = new global::Microsoft.Dexterity.Bridge.Argument[2];
				global::Microsoft.Dexterity.Bridge.Field<string> OMessage = (string)(null);
				args[0] = PrimitiveToArgument(((global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>)(OMessage)));
				args[1] = PrimitiveToArgument(NMsgId);
				this.WrappedScript.Invoke(args);
				if ((((global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>)(OMessage)).IsAnchored == false)) {
					((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(OMessage)).Value = ((string)(args[0].Value));
				}
				return ((string)(OMessage));
			}
			
			/// <summary>
			/// Provides access to the arguments passed to the original fn_getmsg function.
			/// </summary>
			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs {
				
				private string _OMessage;
				
				private int _NMsgId;
				
				[global::System.Diagnostics.DebuggerNonUserCode()]
				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
						base(args, returnValue) {
					this._OMessage = ((string)(global::System.Convert.ChangeType(returnValue.Value, typeof(string))));
					this._NMsgId = ((int)(global::System.Convert.ChangeType(args[0].Value, typeof(int))));
				}
				
				/// <summary>
				/// Gets or sets the result of the invocation, which is of type <see cref="string"/>.
				/// </summary>
				public virtual string result {
					[global::System.Diagnostics.DebuggerNonUserCode()]
					get {
						return this._OMessage;
					}
					[global::System.Diagnostics.DebuggerNonUserCode()]
					set {
						this._OMessage = value;
						this._returnValue.Value = value;
					}
				}
				
				/// <summary>
				/// Gets the value of the second argument, which is of type <see cref="int"/>.
				/// </summary>
				public virtual int inParam1 {
					[global::System.Diagnostics.DebuggerNonUserCode()]
					get {
						return this._NMsgId;
					}
				}
			}
			
			/// <summary>
			/// Represents the delegate to be used for the "Invoke" event. This type is used when attaching to 
			/// the "Invoke" event on the 
			/// <see cref="FnGetmsgFunction"/> type.
			/// </summary>
			/// <param name="sender">The instance of the <see cref="FnGetmsgFunction"/> type where the event fired.</param>
			/// <param name="e">The event data for the event.</param>
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Represents the strongly typed wrapper for the "fn_getmsg GLOBAL Script" function, which returns a <see cref="string"/>.
		/// </summary>
		public class FnGetmsgGlobalScriptFunction : global::Microsoft.Dexterity.Bridge.FunctionBase {
			
			private static FnGetmsgGlobalScriptFunction instance;
			
			private global::System.Collections.Generic.Dictionary<string, string> userProperties = null;
			
			private string documentation = null;
			
			/// <summary>
			/// Defines an event that fires before the original script is called.
			/// </summary>
			public event InvokeEventHandler InvokeBeforeOriginal {
				[global::System.Diagnostics.DebuggerNonUserCode()]
				add {
					this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
				}
				[global::System.Diagnostics.DebuggerNonUserCode()]
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			/// <summary>
			/// Defines an event that fires after the original script is called.
			/// </summary>
			public event InvokeEventHandler InvokeAfterOriginal {
				[global::System.Diagnostics.DebuggerNonUserCode()]
				add {
					this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
				}
				[global::System.Diagnostics.DebuggerNonUserCode()]
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			/// <summary>
			/// Initializes a new instance of the <see cref="FnGetmsgGlobalScriptFunction"/> class.
			/// </summary>
			[global::System.Diagnostics.DebuggerStepThrough()]
			private FnGetmsgGlobalScriptFunction() {
				return;
			}
			
			/// <summary>
			/// Gets the script in the Dynamics Dictionary that this script wrapper represents.
			/// </summary>
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return root.Dictionary.Forms["TWO_xMessages"].Functions["fn_getmsg GLOBAL Script"];
				}
			}
			
			/// <summary>
			/// Provide access to either the user or the default instance of the 
			/// <see cref="FnGetmsgGlobalScriptFunction"/> type.
			/// </summary>
			[global::System.CLSCompliant(false)]
			public static FnGetmsgGlobalScriptFunction _Instance {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					if ((instance == null)) {
						instance = new FnGetmsgGlobalScriptFunction();
					}
					return instance;
				}
			}
			
			/// <summary>
			/// Provides access to the user properties defined in Dynamics for this script.
			/// </summary>
			public global::System.Collections.Generic.Dictionary<string, string> UserProperties {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					if ((this.userProperties == null)) {
						global::System.Collections.Generic.Dictionary<string, string> local = new global::System.Collections.Generic.Dictionary<string, string>();
						this.userProperties = local;
					}
					return this.userProperties;
				}
			}
			
			/// <summary>
			/// Provides access to the documentation defined in Dynamics for this script.
			/// </summary>
			public string Documentation {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					if ((this.documentation == null)) {
						this.documentation = "";
					}
					return this.documentation;
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCode()]
			protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue, System.Delegate handler) {
				InvokeEventHandler handler0 = ((InvokeEventHandler)(handler));
				handler0(this, new InvokeEventArgs(args, returnValue));
			}
			
			/// <summary>
			/// Invokes the TWO_xMessages.fn_getmsg GLOBAL Script function.
			/// </summary>
			/// <param name="NMsgId">Passed into the function as an argument of type <see cref="int"/>.</param>
			[global::System.Diagnostics.DebuggerNonUserCode()]
			public string Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<int> NMsgId) {
				global::Microsoft.Dexterity.Bridge.Argument[] args = new global::Microsoft.Dexterity.Bridge.Argument[2];
				global::Microsoft.Dexterity.Bridge.Field<string> OMsg = (string)(null);
				args[0] = PrimitiveToArgument(((global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>)(OMsg)));
				args[1] = PrimitiveToArgument(NMsgId);
				this.WrappedScript.Invoke(args);
				if ((((global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>)(OMsg)).IsAnchored == false)) {
					((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(OMsg)).Value = ((string)(args[0].Value));
				}
				return ((string)(OMsg));
			}
			
			/// <summary>
			/// Provides access to the arguments passed to the original fn_getmsg GLOBAL Script function.
			/// </summary>
			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs {
				
				private string _OMsg;
				
				private int _NMsgId;
				
				[global::System.Diagnostics.DebuggerNonUserCode()]
				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
						base(args, returnValue) {
					this._OMsg = ((string)(global::System.Convert.ChangeType(returnValue.Value, typeof(string))));
					this._NMsgId = ((int)(global::System.Convert.ChangeType(args[0].Value, typeof(int))));
				}
				
				/// <summary>
				/// Gets or sets the result of the invocation, which is of type <see cref="string"/>.
				/// </summary>
				public virtual string result {
					[global::System.Diagnostics.DebuggerNonUserCode()]
					get {
						return this._OMsg;
					}
					[global::System.Diagnostics.DebuggerNonUserCode()]
					set {
						this._OMsg = value;
						this._returnValue.Value = value;
					}
				}
				
				/// <summary>
				/// Gets the value of the second argument, which is of type <see cref="int"/>.
				/// </summary>
				public virtual int inParam1 {
					[global::System.Diagnostics.DebuggerNonUserCode()]
					get {
						return this._NMsgId;
					}
				}
			}
			
			/// <summary>
			/// Represents the delegate to be used for the "Invoke" event. This type is used when attaching to 
			/// the "Invoke" event on the 
			/// <see cref="FnGetmsgGlobalScriptFunction"/> type.
			/// </summary>
			/// <param name="sender">The instance of the <see cref="FnGetmsgGlobalScriptFunction"/> type where the event fired.</param>
			/// <param name="e">The event data for the event.</param>
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Provides strongly typed member access for the "Functions" group defined within the 
		/// <see cref="TwoXMessagesForm"/> type.
		/// </summary>
		public class FormFunctions {
			
			[global::System.Diagnostics.DebuggerStepThrough()]
			protected internal FormFunctions() {
				return;
			}
			
			/// <summary>
			/// Gets the strongly typed wrapper for the fn_getmsg function.
			/// </summary>
			[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_getmsg")]
			public FnGetmsgFunction FnGetmsg {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return FnGetmsgFunction._Instance;
				}
			}
			
			/// <summary>
			/// Gets the strongly typed wrapper for the fn_getmsg GLOBAL Script function.
			/// </summary>
			[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_getmsg GLOBAL Script")]
			public FnGetmsgGlobalScriptFunction FnGetmsgGlobalScript {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return FnGetmsgGlobalScriptFunction._Instance;
				}
			}
		}
		
		/// <summary>
		/// Provides strongly typed member access for the "Tables" group defined within the 
		/// <see cref="TwoXMessagesForm"/> type.
		/// </summary>
		public class FormTables {
			
			[global::System.Diagnostics.DebuggerStepThrough()]
			protected internal FormTables() {
				return;
			}
		}
		
		/// <summary>
		/// Provides strongly typed member access for the "Commands" group defined within the 
		/// <see cref="TwoXMessagesForm"/> type.
		/// </summary>
		public class FormCommands {
			
			[global::System.Diagnostics.DebuggerStepThrough()]
			protected internal FormCommands() {
				return;
			}
		}
	}
}

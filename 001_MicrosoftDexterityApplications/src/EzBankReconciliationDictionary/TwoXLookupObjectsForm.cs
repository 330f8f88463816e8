namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	
	
	/// <summary>
	/// Represents the strongly typed version of the "TWO_xLookupObjects" form.
	/// </summary>
	[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_xLookupObjects")]
	public class TwoXLookupObjectsForm : global::Microsoft.Dexterity.Bridge.FormProxy, global::System.IDisposable {
		
		private static TwoXLookupObjectsForm instance;
		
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
				root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_xLookupObjects"]);
				this.Disposed_ = true;
				instance = null;
			}
		}
		
		private FormProcedures procedures = new FormProcedures();
		
		private FormFunctions functions = new FormFunctions();
		
		private FormTables tables = new FormTables();
		
		private FormCommands commands = new FormCommands();
		
		/// <summary>
		/// Initializes a new instance of the <see cref="TwoXLookupObjectsForm"/> class.
		/// </summary>
		[global::System.Diagnostics.DebuggerStepThrough()]
		protected TwoXLookupObjectsForm() : 
				base(root.Dictionary.Forms["TWO_xLookupObjects"]) {
		}
		
		/// <summary>
		/// Provide access to either the user or the default instance of the 
		/// <see cref="TwoXLookupObjectsForm"/> type.
		/// </summary>
		internal static TwoXLookupObjectsForm Instance {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				if ((instance == null)) {
					instance = new TwoXLookupObjectsForm();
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
		/// <see cref="TwoXLookupObjectsForm"/> type.
		/// </summary>
		public FormProcedures Procedures {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				return this.procedures;
			}
		}
		
		/// <summary>
		/// Provides access to the members of the "Functions" group within the 
		/// <see cref="TwoXLookupObjectsForm"/> type.
		/// </summary>
		public FormFunctions Functions {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				return this.functions;
			}
		}
		
		/// <summary>
		/// Provides access to the members of the "Tables" group within the 
		/// <see cref="TwoXLookupObjectsForm"/> type.
		/// </summary>
		public FormTables Tables {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				return this.tables;
			}
		}
		
		/// <summary>
		/// Provides access to the members of the "Commands" group within the 
		/// <see cref="TwoXLookupObjectsForm"/> type.
		/// </summary>
		public FormCommands Commands {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				return this.commands;
			}
		}
		private DummyWindow _Dummy;
		
		/// <summary>
		/// Gets the strongly typed wrapper for the Dummy window.
		/// </summary>
		[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Dummy")]
		public DummyWindow Dummy {
			[global::System.Diagnostics.DebuggerStepThrough()]
			get {
				if ((this._Dummy == null)) {
					this._Dummy = new DummyWindow();
				}
				return this._Dummy;
			}
		}
		
		/// <summary>
		/// Represents the strongly typed wrapper for the Dummy window.
		/// </summary>
		[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("Dummy")]
		public class DummyWindow : global::Microsoft.Dexterity.Bridge.WindowProxy {
			
			[global::System.Diagnostics.DebuggerStepThrough()]
			protected internal DummyWindow() : 
					base(root.Dictionary.Forms["TWO_xLookupObjects"].Windows["Dummy"]) {
			}
			
			/// <summary>
			/// Gets the strongly typed wrapper for the (L) DDL_LookupList field.
			/// </summary>
			[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) DDL_LookupList")]
			public global::Microsoft.Dexterity.Bridge.SingleSelectList<short> LocalDdlLookupList {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return ((global::Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_xLookupObjects"].Windows["Dummy"].Fields["(L) DDL_LookupList"]));
				}
			}
			
			/// <summary>
			/// Gets the strongly typed wrapper for the (L) DDL_FieldAttributes field.
			/// </summary>
			[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) DDL_FieldAttributes")]
			public global::Microsoft.Dexterity.Bridge.SingleSelectList<short> LocalDdlFieldAttributes {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return ((global::Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_xLookupObjects"].Windows["Dummy"].Fields["(L) DDL_FieldAttributes"]));
				}
			}
			
			/// <summary>
			/// Gets the strongly typed wrapper for the (L) DDL_FieldHeaders field.
			/// </summary>
			[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("(L) DDL_FieldHeaders")]
			public global::Microsoft.Dexterity.Bridge.SingleSelectList<short> LocalDdlFieldHeaders {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return ((global::Microsoft.Dexterity.Bridge.SingleSelectList<short>)(root.Dictionary.Forms["TWO_xLookupObjects"].Windows["Dummy"].Fields["(L) DDL_FieldHeaders"]));
				}
			}
		}
		
		/// <summary>
		/// Provides strongly typed member access for the "Procedures" group defined within the 
		/// <see cref="TwoXLookupObjectsForm"/> type.
		/// </summary>
		public class FormProcedures {
			
			[global::System.Diagnostics.DebuggerStepThrough()]
			protected internal FormProcedures() {
				return;
			}
		}
		
		/// <summary>
		/// Represents the strongly typed wrapper for the "fn_is_lookupable" function, which returns a <see cref="short"/>.
		/// </summary>
		public class FnIsLookupableFunction : global::Microsoft.Dexterity.Bridge.FunctionBase {
			
			private static FnIsLookupableFunction instance;
			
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
			/// Initializes a new instance of the <see cref="FnIsLookupableFunction"/> class.
			/// </summary>
			[global::System.Diagnostics.DebuggerStepThrough()]
			private FnIsLookupableFunction() {
				return;
			}
			
			/// <summary>
			/// Gets the script in the Dynamics Dictionary that this script wrapper represents.
			/// </summary>
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return root.Dictionary.Forms["TWO_xLookupObjects"].Functions["fn_is_lookupable"];
				}
			}
			
			/// <summary>
			/// Provide access to either the user or the default instance of the 
			/// <see cref="FnIsLookupableFunction"/> type.
			/// </summary>
			[global::System.CLSCompliant(false)]
			public static FnIsLookupableFunction _Instance {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					if ((instance == null)) {
						instance = new FnIsLookupableFunction();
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
			/// Invokes the TWO_xLookupObjects.fn_is_lookupable function.
			/// </summary>
			/// <param name="NFieldName">Passed into the function as an argument of type <see cref="string"/>.</param>
			[global::System.Diagnostics.DebuggerNonUserCode()]
			public short Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NFieldName) {
				global::Microsoft.Dexterity.Bridge.Argument[] args = new global::Microsoft.Dexterity.Bridge.Argument[2];
				global::Microsoft.Dexterity.Bridge.Field<short> IErr = ((short)(0));
				args[0] = PrimitiveToArgument(((global::Microsoft.Dexterity.Bridge.FieldReadOnly<short>)(IErr)));
				args[1] = PrimitiveToArgument(NFieldName);
				this.WrappedScript.Invoke(args);
				if ((((global::Microsoft.Dexterity.Bridge.FieldReadOnly<short>)(IErr)).IsAnchored == false)) {
					((global::Microsoft.Dexterity.Bridge.FieldReadWrite<short>)(IErr)).Value = ((short)(args[0].Value));
				}
				return ((short)(IErr));
			}
			
			/// <summary>
			/// Provides access to the arguments passed to the original fn_is_lookupable function.
			/// </summary>
			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs {
				
				private short _IErr;
				
				private string _NFieldName;
				
				[global::System.Diagnostics.DebuggerNonUserCode()]
				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
						base(args, returnValue) {
					this._IErr = ((short)(global::System.Convert.ChangeType(returnValue.Value, typeof(short))));
					this._NFieldName = ((string)(global::System.Convert.ChangeType(args[0].Value, typeof(string))));
				}
				
				/// <summary>
				/// Gets or sets the result of the invocation, which is of type <see cref="short"/>.
				/// </summary>
				public virtual short result {
					[global::System.Diagnostics.DebuggerNonUserCode()]
					get {
						return this._IErr;
					}
					[global::System.Diagnostics.DebuggerNonUserCode()]
					set {
						this._IErr = value;
						this._returnValue.Value = value;
					}
				}
				
				/// <summary>
				/// Gets the value of the second argument, which is of type <see cref="string"/>.
				/// </summary>
				public virtual string inParam1 {
					[global::System.Diagnostics.DebuggerNonUserCode()]
					get {
						return this._NFieldName;
					}
				}
			}
			
			/// <summary>
			/// Represents the delegate to be used for the "Invoke" event. This type is used when attaching to 
			/// the "Invoke" event on the 
			/// <see cref="FnIsLookupableFunction"/> type.
			/// </summary>
			/// <param name="sender">The instance of the <see cref="FnIsLookupableFunction"/> type where the event fired.</param>
			/// <param name="e">The event data for the event.</param>
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Represents the strongly typed wrapper for the "fn_lookup_site" function, which returns a <see cref="string"/>.
		/// </summary>
		public class FnLookupSiteFunction : global::Microsoft.Dexterity.Bridge.FunctionBase {
			
			private static FnLookupSiteFunction instance;
			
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
			/// Initializes a new instance of the <see cref="FnLookupSiteFunction"/> class.
			/// </summary>
			[global::System.Diagnostics.DebuggerStepThrough()]
			private FnLookupSiteFunction() {
				return;
			}
			
			/// <summary>
			/// Gets the script in the Dynamics Dictionary that this script wrapper represents.
			/// </summary>
			protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return root.Dictionary.Forms["TWO_xLookupObjects"].Functions["fn_lookup_site"];
				}
			}
			
			/// <summary>
			/// Provide access to either the user or the default instance of the 
			/// <see cref="FnLookupSiteFunction"/> type.
			/// </summary>
			[global::System.CLSCompliant(false)]
			public static FnLookupSiteFunction _Instance {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					if ((instance == null)) {
						instance = new FnLookupSiteFunction();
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
			/// Invokes the TWO_xLookupObjects.fn_lookup_site function.
			/// </summary>
			/// <param name="NLocationCode">Passed into the function as an argument of type <see cref="string"/>.</param>
			[global::System.Diagnostics.DebuggerNonUserCode()]
			public string Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NLocationCode) {
				global::Microsoft.Dexterity.Bridge.Argument[] args = new global::Microsoft.Dexterity.Bridge.Argument[2];
				global::Microsoft.Dexterity.Bridge.Field<string> OLookupField = (string)(null);
				args[0] = PrimitiveToArgument(((global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>)(OLookupField)));
				args[1] = PrimitiveToArgument(NLocationCode);
				this.WrappedScript.Invoke(args);
				if ((((global::Microsoft.Dexterity.Bridge.FieldReadOnly<string>)(OLookupField)).IsAnchored == false)) {
					((global::Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(OLookupField)).Value = ((string)(args[0].Value));
				}
				return ((string)(OLookupField));
			}
			
			/// <summary>
			/// Provides access to the arguments passed to the original fn_lookup_site function.
			/// </summary>
			public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.FunctionEventArgs {
				
				private string _OLookupField;
				
				private string _NLocationCode;
				
				[global::System.Diagnostics.DebuggerNonUserCode()]
				internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args, global::Microsoft.Dexterity.Bridge.Argument returnValue) : 
						base(args, returnValue) {
					this._OLookupField = ((string)(global::System.Convert.ChangeType(returnValue.Value, typeof(string))));
					this._NLocationCode = ((string)(global::System.Convert.ChangeType(args[0].Value, typeof(string))));
				}
				
				/// <summary>
				/// Gets or sets the result of the invocation, which is of type <see cref="string"/>.
				/// </summary>
				public virtual string result {
					[global::System.Diagnostics.DebuggerNonUserCode()]
					get {
						return this._OLookupField;
					}
					[global::System.Diagnostics.DebuggerNonUserCode()]
					set {
						this._OLookupField = value;
						this._returnValue.Value = value;
					}
				}
				
				/// <summary>
				/// Gets the value of the second argument, which is of type <see cref="string"/>.
				/// </summary>
				public virtual string inParam1 {
					[global::System.Diagnostics.DebuggerNonUserCode()]
					get {
						return this._NLocationCode;
					}
				}
			}
			
			/// <summary>
			/// Represents the delegate to be used for the "Invoke" event. This type is used when attaching to 
			/// the "Invoke" event on the 
			/// <see cref="FnLookupSiteFunction"/> type.
			/// </summary>
			/// <param name="sender">The instance of the <see cref="FnLookupSiteFunction"/> type where the event fired.</param>
			/// <param name="e">The event data for the event.</param>
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Provides strongly typed member access for the "Functions" group defined within the 
		/// <see cref="TwoXLookupObjectsForm"/> type.
		/// </summary>
		public class FormFunctions {
			
			[global::System.Diagnostics.DebuggerStepThrough()]
			protected internal FormFunctions() {
				return;
			}
			
			/// <summary>
			/// Gets the strongly typed wrapper for the fn_is_lookupable function.
			/// </summary>
			[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_is_lookupable")]
			public FnIsLookupableFunction FnIsLookupable {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return FnIsLookupableFunction._Instance;
				}
			}
			
			/// <summary>
			/// Gets the strongly typed wrapper for the fn_lookup_site function.
			/// </summary>
			[global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("fn_lookup_site")]
			public FnLookupSiteFunction FnLookupSite {
				[global::System.Diagnostics.DebuggerStepThrough()]
				get {
					return FnLookupSiteFunction._Instance;
				}
			}
		}
		
		/// <summary>
		/// Provides strongly typed member access for the "Tables" group defined within the 
		/// <see cref="TwoXLookupObjectsForm"/> type.
		/// </summary>
		public class FormTables {
			
			[global::System.Diagnostics.DebuggerStepThrough()]
			protected internal FormTables() {
				return;
			}
		}
		
		/// <summary>
		/// Provides strongly typed member access for the "Commands" group defined within the 
		/// <see cref="TwoXLookupObjectsForm"/> type.
		/// </summary>
		public class FormCommands {
			
			[global::System.Diagnostics.DebuggerStepThrough()]
			protected internal FormCommands() {
				return;
			}
		}
	}
}

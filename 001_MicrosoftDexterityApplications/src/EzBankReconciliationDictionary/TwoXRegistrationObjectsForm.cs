/*
 * Wraps the dictionary form TWO_xRegistrationObjects and its thirteen scripted functions in typed
 * .NET proxies. Callers reach the form through Instance and then through Functions, which hands
 * out one static singleton per function. Each singleton's Invoke builds an Argument array with the
 * result slot at index 0 and the parameters after it. It runs the script it finds by name in
 * root.Dictionary and reads the result back from slot 0. Handlers registered as Before or After
 * receive an InvokeEventArgs that unpacks the arguments, and assigning its result writes through
 * to the return argument. Dispose removes the form from the dictionary's collection and clears
 * Instance, but leaves the function singletons and their handlers in place.
 */
using Microsoft.Dexterity.Bridge;
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary{
	
	/// <summary>
	/// Form TWO_xRegistrationObjects
	/// </summary>
	[OriginalName("TWO_xRegistrationObjects")]
	public class TwoXRegistrationObjectsForm : FormProxy, IDisposable {
		
		/// <summary>
		/// Single cached proxy shared by every caller of Instance. Dispose sets it back to null, so
		/// the next read builds a fresh proxy whose constructor looks the form up in the dictionary
		/// again.
		/// </summary>
		private static TwoXRegistrationObjectsForm instance;
		
		/// <summary>
		/// Created along with the form object and returned unchanged by Procedures. FormProcedures
		/// declares no members, so this object carries no state.
		/// </summary>
		private FormProcedures procedures = new FormProcedures();
		
		/// <summary>
		/// Holds no state of its own. Every property of FormFunctions returns a static singleton,
		/// so every form proxy reaches the same function objects, including a proxy rebuilt after
		/// Dispose.
		/// </summary>
		private FormFunctions functions = new FormFunctions();
		
		/// <summary>
		/// Caches the table proxies for this form object only. A proxy built after Dispose gets a
		/// new FormTables and therefore new table objects.
		/// </summary>
		private FormTables tables = new FormTables();
		
		/// <summary>
		/// Like Procedures, this points to a class with no members; the field exists only so
		/// Commands has something to return.
		/// </summary>
		private FormCommands commands = new FormCommands();
		
		/// <summary>
		/// Set once Dispose has completed on this object, so a second Dispose call skips the
		/// removal. The flag belongs to this instance and does not carry over to a proxy built
		/// later through Instance.
		/// </summary>
		private bool disposed;
		
		/// <summary>
		/// Protected, so outside code gets the form through Instance. The base constructor receives
		/// the entry named TWO_xRegistrationObjects from root.Dictionary.Forms, cast to
		/// DictionaryForm. If that entry is of another type, the cast throws InvalidCastException
		/// and no instance is stored.
		/// </summary>
		protected TwoXRegistrationObjectsForm() : 
				base(((DictionaryForm)(root.Dictionary.Forms["TWO_xRegistrationObjects"]))) {
		}
		
		/// <summary>
		/// Gets singleton class instance.
		/// </summary>
		internal static TwoXRegistrationObjectsForm Instance {
			// Builds the proxy on the first read, and again on the first read after Dispose has
			// reset the static field. Every read in between returns the same object.
			get {
				if ((instance == null)) {
					instance = new TwoXRegistrationObjectsForm();
				}
				return instance;
			}
		}
		
		/// <summary>
		/// These four accessors return the objects created together with the form. They are never
		/// null and are never replaced during the form object's life.
		/// </summary>
		public TwoXRegistrationObjectsForm.FormProcedures Procedures {
			get {
				return this.procedures;
			}
		}
		
		public TwoXRegistrationObjectsForm.FormFunctions Functions {
			get {
				return this.functions;
			}
		}
		
		public TwoXRegistrationObjectsForm.FormTables Tables {
			get {
				return this.tables;
			}
		}
		
		public TwoXRegistrationObjectsForm.FormCommands Commands {
			get {
				return this.commands;
			}
		}
		
		/// <summary>
		/// Private wrapper over the disposed field; Dispose is its only user in this class.
		/// </summary>
		private bool Disposed_ {
			get {
				return this.disposed;
			}
			set {
				this.disposed = value;
			}
		}
		
		/// <summary>
		/// Always passes true, so the early return in the overload below is reached only when a
		/// subclass calls it with false.
		/// </summary>
		public void Dispose() {
			this.Dispose(true);
		}
		
		/// <summary>
		/// Removes the form from root.Dictionary.Forms, marks this object disposed and clears the
		/// static Instance, in that order. With managedResources false, nothing happens at all, and
		/// even the flag stays unset.
		/// </summary>
		protected virtual void Dispose(bool managedResources) {
			if ((managedResources == false)) {
				return;
			}
			if ((this.Disposed_ == false)) {
				// The form is looked up by name once more here. Because the removal runs before
				// the flag is set, an exception from it leaves Disposed_ false and instance still
				// pointing at this object.
				root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_xRegistrationObjects"]);
				this.Disposed_ = true;
				// Only the form's cached proxy is reset. The static function singletons, their
				// UserProperties and any handlers attached to their events stay as they are.
				instance = null;
			}
		}
		
		/// <summary>
		/// Has no members; Procedures hands it out only as an empty container.
		/// </summary>
		public class FormProcedures {
			
			protected internal FormProcedures() {
			}
		}
		
		/// <summary>
		/// Each property returns the static _Instance of a nested function class, creating it on
		/// first use. Reading a property never runs the script; only the returned object's Invoke
		/// does.
		/// </summary>
		public class FormFunctions {
			
			protected internal FormFunctions() {
			}
			
			/// <summary>
			/// Each OriginalName value here matches the key its function class passes to
			/// Functions[...] in WrappedScript. Renaming a dictionary function means changing both
			/// places.
			/// </summary>
			[OriginalName("fn_chk_registration")]
			public TwoXRegistrationObjectsForm.FnChkRegistrationFunction FnChkRegistration {
				get {
					return TwoXRegistrationObjectsForm.FnChkRegistrationFunction._Instance;
				}
			}
			
			[OriginalName("fn_chk_registration_2010")]
			public TwoXRegistrationObjectsForm.FnChkRegistration2010Function FnChkRegistration2010 {
				get {
					return TwoXRegistrationObjectsForm.FnChkRegistration2010Function._Instance;
				}
			}
			
			[OriginalName("fn_chk_registration_4")]
			public TwoXRegistrationObjectsForm.FnChkRegistration4Function FnChkRegistration4 {
				get {
					return TwoXRegistrationObjectsForm.FnChkRegistration4Function._Instance;
				}
			}
			
			[OriginalName("fn_chk_registration_5")]
			public TwoXRegistrationObjectsForm.FnChkRegistration5Function FnChkRegistration5 {
				get {
					return TwoXRegistrationObjectsForm.FnChkRegistration5Function._Instance;
				}
			}
			
			[OriginalName("fn_chk_registration_multiProd")]
			public TwoXRegistrationObjectsForm.FnChkRegistrationMultiProdFunction FnChkRegistrationMultiProd {
				get {
					return TwoXRegistrationObjectsForm.FnChkRegistrationMultiProdFunction._Instance;
				}
			}
			
			[OriginalName("fn_create_install_table")]
			public TwoXRegistrationObjectsForm.FnCreateInstallTableFunction FnCreateInstallTable {
				get {
					return TwoXRegistrationObjectsForm.FnCreateInstallTableFunction._Instance;
				}
			}
			
			[OriginalName("fn_exists_install_record")]
			public TwoXRegistrationObjectsForm.FnExistsInstallRecordFunction FnExistsInstallRecord {
				get {
					return TwoXRegistrationObjectsForm.FnExistsInstallRecordFunction._Instance;
				}
			}
			
			[OriginalName("fn_exists_install_table")]
			public TwoXRegistrationObjectsForm.FnExistsInstallTableFunction FnExistsInstallTable {
				get {
					return TwoXRegistrationObjectsForm.FnExistsInstallTableFunction._Instance;
				}
			}
			
			[OriginalName("fn_get_install_date")]
			public TwoXRegistrationObjectsForm.FnGetInstallDateFunction FnGetInstallDate {
				get {
					return TwoXRegistrationObjectsForm.FnGetInstallDateFunction._Instance;
				}
			}
			
			[OriginalName("fn_required")]
			public TwoXRegistrationObjectsForm.FnRequiredFunction FnRequired {
				get {
					return TwoXRegistrationObjectsForm.FnRequiredFunction._Instance;
				}
			}
			
			[OriginalName("fn_write_install_record")]
			public TwoXRegistrationObjectsForm.FnWriteInstallRecordFunction FnWriteInstallRecord {
				get {
					return TwoXRegistrationObjectsForm.FnWriteInstallRecordFunction._Instance;
				}
			}
			
			[OriginalName("fn_zoom_form")]
			public TwoXRegistrationObjectsForm.FnZoomFormFunction FnZoomForm {
				get {
					return TwoXRegistrationObjectsForm.FnZoomFormFunction._Instance;
				}
			}
			
			[OriginalName("rw_replace_all")]
			public TwoXRegistrationObjectsForm.RwReplaceAllFunction RwReplaceAll {
				get {
					return TwoXRegistrationObjectsForm.RwReplaceAllFunction._Instance;
				}
			}
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_chk_registration
		/// </summary>
		[OriginalName("fn_chk_registration")]
		public class FnChkRegistrationFunction : FunctionBase {
			
			/// <summary>
			/// Static, so it is shared by FormFunctions and every form proxy, and it survives
			/// Dispose of the form.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnChkRegistrationFunction instance;
			
			/// <summary>
			/// Filled only by callers through UserProperties; nothing else in this class reads or
			/// writes it.
			/// </summary>
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			/// <summary>
			/// Private, so _Instance is the only way to obtain this object.
			/// </summary>
			private FnChkRegistrationFunction() {
			}
			
			/// <summary>
			/// Resolved by form and function name on every read instead of being stored, so each
			/// Invoke goes back to root.Dictionary for the script.
			/// </summary>
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_chk_registration"];
				}
			}
			
			/// <summary>
			/// Marked CLSCompliant(false) because its public name begins with an underscore, which
			/// the Common Language Specification does not allow.
			/// </summary>
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnChkRegistrationFunction _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnChkRegistrationFunction();
					}
					return instance;
				}
			}
			
			/// <summary>
			/// Created empty on first read and then returned as the same dictionary. Entries added
			/// by one caller are therefore visible to every user of this singleton.
			/// </summary>
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			/// <summary>
			/// Never yields null: an unset field is replaced on first read, and no other code in
			/// this class assigns the field.
			/// </summary>
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			/// <summary>
			/// Registers with AttachType.Before, while InvokeAfterOriginal uses AttachType.After.
			/// Removal takes no attach type, so both events share the same RemoveEventHandler call.
			/// </summary>
			public event FnChkRegistrationFunction.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			/// <summary>
			/// Adding the same delegate to both events registers it twice, once per attach type.
			/// </summary>
			public event FnChkRegistrationFunction.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			/// <summary>
			/// Receives a handler stored through AddEventHandler. The cast to this class's
			/// InvokeEventHandler throws InvalidCastException for a delegate of any other type. A
			/// new InvokeEventArgs is built for each handler call, so handlers do not share one
			/// args object.
			/// </summary>
			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnChkRegistrationFunction.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnChkRegistrationFunction.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// Returns the short the script leaves in slot 0. BSilent carries [Optional], so a C#
			/// caller may omit it, and the parameter type's default value is then placed in slot 1.
			/// </summary>
			public short Invoke([Optional()] FieldReadOnly<bool> BSilent) {
				// The array holds the result first and then each parameter in declaration order: 2
				// here means the result plus BSilent. Adding a parameter means raising this count
				// and giving the new value the next index.
				int argsCount = 2;
					Argument[] args = new Argument[argsCount];
					// Starts at 0 before the script runs. It goes into slot 0 so the script has a
					// place to write its result.
					Field <short> _IResult = (short)0;
					args[0] = PrimitiveToArgument(_IResult);
					args[1] = PrimitiveToArgument(BSilent);


				// Runs the dictionary script found through WrappedScript with InvokeOptions.None
				// and passes the whole array, so the script can write into slot 0.
				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_IResult.IsAnchored == false) {
					// Runs only when _IResult reports it is not anchored, and then takes the value
					// from args[0]. The unboxing cast needs a boxed short; any other type throws
					// InvalidCastException.
					_IResult.Value = ((short)(args[0].Value));
				}
				// Field<short> is returned where short is declared, so the value passes through
				// that type's conversion to short.
				return _IResult;
			}
			
			/// <summary>
			/// Handed to Before and After handlers. It reads the first script parameter from
			/// args[0] and the result from returnValue. Its indexes therefore run one lower than in
			/// Invoke, where args[0] holds the result.
			/// </summary>
			public class InvokeEventArgs : FunctionEventArgs {
				private short _IResult;
				private bool _BSilent;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					// Convert.ChangeType throws InvalidCastException when returnValue.Value is
					// null, because short is a value type. The bool read on the next line has the
					// same rule.
					this._IResult = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
					this._BSilent = ((bool)(Convert.ChangeType(args[0].Value, typeof(bool))));
				}
				/// <summary>
				/// Assigning result updates the cached field and also writes _returnValue.Value. A
				/// handler's new value therefore reaches the base class's return argument instead
				/// of staying inside this object.
				/// </summary>
				public virtual short result {
					get {
						return ((short)(this._IResult));
					}
					set {
						this._IResult = value;
						_returnValue.Value = value;
					}
				}
				/// <summary>
				/// Read-only, as are all the parameter properties in this file; only result has a
				/// setter, so handlers can see BSilent but cannot change it here.
				/// </summary>
				public virtual bool inOptionalParam1 {
					get {
						return ((bool)(this._BSilent));
					}
				}
			}
			
			/// <summary>
			/// Both events of this class use this signature; FireInvokeEvent passes the function
			/// singleton as sender.
			/// </summary>
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_chk_registration_2010
		/// </summary>
		[OriginalName("fn_chk_registration_2010")]
		public class FnChkRegistration2010Function : FunctionBase {
			
			/// <summary>
			/// Separate static singleton for fn_chk_registration_2010. It has the same layout as
			/// FnChkRegistrationFunction, a short result and an optional bool, but wraps a
			/// different script.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnChkRegistration2010Function instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnChkRegistration2010Function() {
			}
			
			/// <summary>
			/// The key must match the dictionary function's name exactly; the property and class
			/// names here are not used for the lookup.
			/// </summary>
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_chk_registration_2010"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnChkRegistration2010Function _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnChkRegistration2010Function();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnChkRegistration2010Function.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnChkRegistration2010Function.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnChkRegistration2010Function.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnChkRegistration2010Function.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// Example: calling Invoke() with BSilent omitted builds a two-slot array, with args[0]
			/// holding a Field&lt;short&gt; of 0 and args[1] the default BSilent. After the script
			/// runs, the short it placed in args[0] is returned.
			/// </summary>
			public short Invoke([Optional()] FieldReadOnly<bool> BSilent) {
				int argsCount = 2;
					Argument[] args = new Argument[argsCount];
					// Seeded with 0 before the call, as in the other short-returning wrappers.
					Field <short> _IResult = (short)0;
					args[0] = PrimitiveToArgument(_IResult);
					args[1] = PrimitiveToArgument(BSilent);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_IResult.IsAnchored == false) {
					// Skipped when _IResult is anchored; in that case the Field itself supplies
					// the value returned below.
					_IResult.Value = ((short)(args[0].Value));
				}
				return _IResult;
			}
			
			/// <summary>
			/// Unpacks one parameter, BSilent, from args[0] and the result from returnValue.
			/// </summary>
			public class InvokeEventArgs : FunctionEventArgs {
				private short _IResult;
				private bool _BSilent;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					this._IResult = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
					this._BSilent = ((bool)(Convert.ChangeType(args[0].Value, typeof(bool))));
				}
				public virtual short result {
					get {
						return ((short)(this._IResult));
					}
					set {
						this._IResult = value;
						_returnValue.Value = value;
					}
				}
				public virtual bool inOptionalParam1 {
					get {
						return ((bool)(this._BSilent));
					}
				}
			}
			
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_chk_registration_4
		/// </summary>
		[OriginalName("fn_chk_registration_4")]
		public class FnChkRegistration4Function : FunctionBase {
			
			/// <summary>
			/// Singleton for fn_chk_registration_4, which again takes only the optional bool and
			/// returns a short.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnChkRegistration4Function instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnChkRegistration4Function() {
			}
			
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_chk_registration_4"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnChkRegistration4Function _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnChkRegistration4Function();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnChkRegistration4Function.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnChkRegistration4Function.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnChkRegistration4Function.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnChkRegistration4Function.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// Slot 0 holds the result and slot 1 holds BSilent. The wrapper does not inspect the
			/// returned short, so any meaning of its values is decided by the script and its
			/// callers.
			/// </summary>
			public short Invoke([Optional()] FieldReadOnly<bool> BSilent) {
				int argsCount = 2;
					Argument[] args = new Argument[argsCount];
					Field <short> _IResult = (short)0;
					args[0] = PrimitiveToArgument(_IResult);
					args[1] = PrimitiveToArgument(BSilent);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_IResult.IsAnchored == false) {
					// The assignment happens after the script has returned, so the value read is
					// whatever the script left in slot 0.
					_IResult.Value = ((short)(args[0].Value));
				}
				return _IResult;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private short _IResult;
				private bool _BSilent;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					this._IResult = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
					this._BSilent = ((bool)(Convert.ChangeType(args[0].Value, typeof(bool))));
				}
				public virtual short result {
					get {
						return ((short)(this._IResult));
					}
					set {
						this._IResult = value;
						_returnValue.Value = value;
					}
				}
				public virtual bool inOptionalParam1 {
					get {
						return ((bool)(this._BSilent));
					}
				}
			}
			
			/// <summary>
			/// A handler typed with another function class's InvokeEventHandler cannot be attached
			/// here, because the event type is this nested delegate.
			/// </summary>
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_chk_registration_5
		/// </summary>
		[OriginalName("fn_chk_registration_5")]
		public class FnChkRegistration5Function : FunctionBase {
			
			/// <summary>
			/// Singleton for fn_chk_registration_5, with the same one-optional-bool layout as the
			/// three checks above.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnChkRegistration5Function instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnChkRegistration5Function() {
			}
			
			/// <summary>
			/// Looked up fresh on each read, like every WrappedScript in this file.
			/// </summary>
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_chk_registration_5"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnChkRegistration5Function _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnChkRegistration5Function();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnChkRegistration5Function.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnChkRegistration5Function.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnChkRegistration5Function.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnChkRegistration5Function.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// Same two-slot layout: result at 0 and BSilent at 1.
			/// </summary>
			public short Invoke([Optional()] FieldReadOnly<bool> BSilent) {
				int argsCount = 2;
					Argument[] args = new Argument[argsCount];
					Field <short> _IResult = (short)0;
					args[0] = PrimitiveToArgument(_IResult);
					args[1] = PrimitiveToArgument(BSilent);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_IResult.IsAnchored == false) {
					_IResult.Value = ((short)(args[0].Value));
				}
				return _IResult;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private short _IResult;
				private bool _BSilent;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					this._IResult = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
					// BSilent is read from args[0] here, one index lower than the slot Invoke
					// assigned it.
					this._BSilent = ((bool)(Convert.ChangeType(args[0].Value, typeof(bool))));
				}
				public virtual short result {
					get {
						return ((short)(this._IResult));
					}
					set {
						this._IResult = value;
						_returnValue.Value = value;
					}
				}
				public virtual bool inOptionalParam1 {
					get {
						return ((bool)(this._BSilent));
					}
				}
			}
			
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_chk_registration_multiProd
		/// </summary>
		[OriginalName("fn_chk_registration_multiProd")]
		public class FnChkRegistrationMultiProdFunction : FunctionBase {
			
			/// <summary>
			/// Singleton for fn_chk_registration_multiProd, the only registration check that takes
			/// a required string before the optional bool.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnChkRegistrationMultiProdFunction instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnChkRegistrationMultiProdFunction() {
			}
			
			protected override Script WrappedScript {
				get {
					// The key keeps the mixed case of the dictionary name, multiProd.
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_chk_registration_multiProd"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnChkRegistrationMultiProdFunction _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnChkRegistrationMultiProdFunction();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnChkRegistrationMultiProdFunction.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnChkRegistrationMultiProdFunction.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnChkRegistrationMultiProdFunction.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnChkRegistrationMultiProdFunction.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// ProductsId is required and BSilent is optional. There are three slots: 0 for the
			/// result, 1 for ProductsId and 2 for BSilent.
			/// </summary>
			public short Invoke(FieldReadOnly<string> ProductsId, [Optional()] FieldReadOnly<bool> BSilent) {
				int argsCount = 3;
					Argument[] args = new Argument[argsCount];
					Field <short> _IResult = (short)0;
					// The result placeholder must stay at index 0, because the read-back after the
					// call takes the value from args[0].
					args[0] = PrimitiveToArgument(_IResult);
					args[1] = PrimitiveToArgument(ProductsId);
					args[2] = PrimitiveToArgument(BSilent);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_IResult.IsAnchored == false) {
					// Reads the result from slot 0, not from the ProductsId slot.
					_IResult.Value = ((short)(args[0].Value));
				}
				return _IResult;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private short _IResult;
				private string _ProductsId;
				private bool _BSilent;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					this._IResult = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
					// ProductsId comes from args[0] and BSilent from args[1], while Invoke placed
					// them at 1 and 2. A null ProductsId gives a null string here instead of
					// throwing, because string is a reference type.
					this._ProductsId = ((string)(Convert.ChangeType(args[0].Value, typeof(string))));
					this._BSilent = ((bool)(Convert.ChangeType(args[1].Value, typeof(bool))));
				}
				public virtual short result {
					get {
						return ((short)(this._IResult));
					}
					set {
						this._IResult = value;
						_returnValue.Value = value;
					}
				}
				/// <summary>
				/// Named by position, not meaning: inParam1 is ProductsId, and the next property,
				/// inOptionalParam2, is BSilent.
				/// </summary>
				public virtual string inParam1 {
					get {
						return ((string)(this._ProductsId));
					}
				}
				/// <summary>
				/// The numbering continues across required and optional parameters, so this is
				/// parameter 2, not optional parameter 1.
				/// </summary>
				public virtual bool inOptionalParam2 {
					get {
						return ((bool)(this._BSilent));
					}
				}
			}
			
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_create_install_table
		/// </summary>
		[OriginalName("fn_create_install_table")]
		public class FnCreateInstallTableFunction : FunctionBase {
			
			/// <summary>
			/// Singleton for fn_create_install_table, which takes no parameters and returns a short
			/// named _OErr.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnCreateInstallTableFunction instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnCreateInstallTableFunction() {
			}
			
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_create_install_table"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnCreateInstallTableFunction _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnCreateInstallTableFunction();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnCreateInstallTableFunction.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnCreateInstallTableFunction.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnCreateInstallTableFunction.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnCreateInstallTableFunction.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// No inputs, so the array has one slot, carrying the short the script sets and Invoke
			/// returns.
			/// </summary>
			public short Invoke() {
				int argsCount = 1;
					Argument[] args = new Argument[argsCount];
					// Starts at 0 before the call.
					Field <short> _OErr = (short)0;
					args[0] = PrimitiveToArgument(_OErr);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_OErr.IsAnchored == false) {
					_OErr.Value = ((short)(args[0].Value));
				}
				// Returns the short as it stands after the optional read-back above.
				return _OErr;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private short _OErr;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					// Only the result is unpacked, because the script takes no parameters; args is
					// not read.
					this._OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
				}
				public virtual short result {
					get {
						return ((short)(this._OErr));
					}
					set {
						this._OErr = value;
						_returnValue.Value = value;
					}
				}
			}
			
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_exists_install_record
		/// </summary>
		[OriginalName("fn_exists_install_record")]
		public class FnExistsInstallRecordFunction : FunctionBase {
			
			/// <summary>
			/// Singleton for fn_exists_install_record, which takes a short product id and returns a
			/// short.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnExistsInstallRecordFunction instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnExistsInstallRecordFunction() {
			}
			
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_exists_install_record"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnExistsInstallRecordFunction _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnExistsInstallRecordFunction();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnExistsInstallRecordFunction.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnExistsInstallRecordFunction.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnExistsInstallRecordFunction.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnExistsInstallRecordFunction.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// NProductId goes into slot 1, and slot 0 returns the short _OErr.
			/// </summary>
			public short Invoke(FieldReadOnly<short> NProductId) {
				int argsCount = 2;
					Argument[] args = new Argument[argsCount];
					Field <short> _OErr = (short)0;
					args[0] = PrimitiveToArgument(_OErr);
					// The product id is read-only on the caller's side; the script receives it
					// through slot 1.
					args[1] = PrimitiveToArgument(NProductId);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_OErr.IsAnchored == false) {
					_OErr.Value = ((short)(args[0].Value));
				}
				return _OErr;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private short _OErr;
				private short _NProductId;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					this._OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
					// The product id is read from args[0] here, one index lower than where Invoke
					// placed it.
					this._NProductId = ((short)(Convert.ChangeType(args[0].Value, typeof(short))));
				}
				public virtual short result {
					get {
						return ((short)(this._OErr));
					}
					set {
						this._OErr = value;
						_returnValue.Value = value;
					}
				}
				/// <summary>
				/// inParam1 is NProductId; a handler can read it but cannot replace it.
				/// </summary>
				public virtual short inParam1 {
					get {
						return ((short)(this._NProductId));
					}
				}
			}
			
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_exists_install_table
		/// </summary>
		[OriginalName("fn_exists_install_table")]
		public class FnExistsInstallTableFunction : FunctionBase {
			
			/// <summary>
			/// Singleton for fn_exists_install_table, which, like fn_create_install_table, takes no
			/// parameters and returns a short.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnExistsInstallTableFunction instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnExistsInstallTableFunction() {
			}
			
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_exists_install_table"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnExistsInstallTableFunction _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnExistsInstallTableFunction();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnExistsInstallTableFunction.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnExistsInstallTableFunction.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnExistsInstallTableFunction.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnExistsInstallTableFunction.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// One slot only: index 0 carries the short result both ways.
			/// </summary>
			public short Invoke() {
				int argsCount = 1;
					Argument[] args = new Argument[argsCount];
					Field <short> _OErr = (short)0;
					args[0] = PrimitiveToArgument(_OErr);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_OErr.IsAnchored == false) {
					_OErr.Value = ((short)(args[0].Value));
				}
				return _OErr;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private short _OErr;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					// With no parameters, this is the only value the event args unpack.
					this._OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
				}
				public virtual short result {
					get {
						return ((short)(this._OErr));
					}
					set {
						this._OErr = value;
						_returnValue.Value = value;
					}
				}
			}
			
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_get_install_date
		/// </summary>
		[OriginalName("fn_get_install_date")]
		public class FnGetInstallDateFunction : FunctionBase {
			
			/// <summary>
			/// Singleton for fn_get_install_date, the only function in this form that returns a
			/// DateTime.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnGetInstallDateFunction instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnGetInstallDateFunction() {
			}
			
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_get_install_date"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnGetInstallDateFunction _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnGetInstallDateFunction();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnGetInstallDateFunction.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnGetInstallDateFunction.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnGetInstallDateFunction.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnGetInstallDateFunction.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// Takes a short product id in slot 1 and returns the DateTime the script leaves in
			/// slot 0.
			/// </summary>
			public DateTime Invoke(FieldReadOnly<short> NProductId) {
				int argsCount = 2;
					Argument[] args = new Argument[argsCount];
					// Seeded with default(DateTime), which equals DateTime.MinValue, before the
					// script runs.
					Field <DateTime> ODateInstalled = default(DateTime);
					args[0] = PrimitiveToArgument(ODateInstalled);
					args[1] = PrimitiveToArgument(NProductId);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (ODateInstalled.IsAnchored == false) {
					// The unboxing cast needs args[0].Value to be a boxed DateTime; a value of
					// another type throws InvalidCastException.
					ODateInstalled.Value = ((DateTime)(args[0].Value));
				}
				return ODateInstalled;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private DateTime _ODateInstalled;
				private short _NProductId;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					// Convert.ChangeType to DateTime accepts a DateTime or a string that parses
					// under the current culture; a null or another type such as an integer throws.
					this._ODateInstalled = ((DateTime)(Convert.ChangeType(returnValue.Value, typeof(DateTime))));
					this._NProductId = ((short)(Convert.ChangeType(args[0].Value, typeof(short))));
				}
				public virtual DateTime result {
					get {
						return ((DateTime)(this._ODateInstalled));
					}
					set {
						this._ODateInstalled = value;
						_returnValue.Value = value;
					}
				}
				/// <summary>
				/// This is the product id passed to Invoke, here read from args[0].
				/// </summary>
				public virtual short inParam1 {
					get {
						return ((short)(this._NProductId));
					}
				}
			}
			
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_required
		/// </summary>
		[OriginalName("fn_required")]
		public class FnRequiredFunction : FunctionBase {
			
			/// <summary>
			/// Singleton for fn_required, which returns a bool and takes a required string followed
			/// by an optional string.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnRequiredFunction instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnRequiredFunction() {
			}
			
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_required"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnRequiredFunction _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnRequiredFunction();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnRequiredFunction.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnRequiredFunction.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnRequiredFunction.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnRequiredFunction.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// There are three slots: 0 for the bool result, 1 for AnyWindow and 2 for NMessage.
			/// NMessage carries [Optional], so a C# caller may leave it out.
			/// </summary>
			public bool Invoke(FieldReadOnly<string> AnyWindow, [Optional()] FieldReadOnly<string> NMessage) {
				int argsCount = 3;
					Argument[] args = new Argument[argsCount];
					// Starts false before the script runs.
					Field <bool> _BErr = (bool)false;
					args[0] = PrimitiveToArgument(_BErr);
					args[1] = PrimitiveToArgument(AnyWindow);
					args[2] = PrimitiveToArgument(NMessage);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_BErr.IsAnchored == false) {
					// Unboxing to bool needs a boxed bool in slot 0; any other type throws
					// InvalidCastException.
					_BErr.Value = ((bool)(args[0].Value));
				}
				return _BErr;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private bool _BErr;
				private string _AnyWindow;
				private string _NMessage;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					this._BErr = ((bool)(Convert.ChangeType(returnValue.Value, typeof(bool))));
					this._AnyWindow = ((string)(Convert.ChangeType(args[0].Value, typeof(string))));
					// If args[1].Value is null, _NMessage becomes null instead of throwing,
					// because string is a reference type.
					this._NMessage = ((string)(Convert.ChangeType(args[1].Value, typeof(string))));
				}
				public virtual bool result {
					get {
						return ((bool)(this._BErr));
					}
					set {
						this._BErr = value;
						_returnValue.Value = value;
					}
				}
				public virtual string inParam1 {
					get {
						return ((string)(this._AnyWindow));
					}
				}
				/// <summary>
				/// Despite the optional marking, the value is always unpacked; it is whatever sits
				/// at args[1].
				/// </summary>
				public virtual string inOptionalParam2 {
					get {
						return ((string)(this._NMessage));
					}
				}
			}
			
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_write_install_record
		/// </summary>
		[OriginalName("fn_write_install_record")]
		public class FnWriteInstallRecordFunction : FunctionBase {
			
			/// <summary>
			/// Singleton for fn_write_install_record, which takes three required inputs and returns
			/// a short.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnWriteInstallRecordFunction instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnWriteInstallRecordFunction() {
			}
			
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_write_install_record"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnWriteInstallRecordFunction _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnWriteInstallRecordFunction();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnWriteInstallRecordFunction.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnWriteInstallRecordFunction.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnWriteInstallRecordFunction.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnWriteInstallRecordFunction.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// There are four slots: 0 for the short result, 1 for NProdId, 2 for NDate and 3 for
			/// NOverrideDate. All three inputs are required.
			/// </summary>
			public short Invoke(FieldReadOnly<short> NProdId, FieldReadOnly<DateTime> NDate, FieldReadOnly<bool> NOverrideDate) {
				int argsCount = 4;
					Argument[] args = new Argument[argsCount];
					Field <short> _OErr = (short)0;
					args[0] = PrimitiveToArgument(_OErr);
					args[1] = PrimitiveToArgument(NProdId);
					args[2] = PrimitiveToArgument(NDate);
					// The override flag is the last slot. Reordering these assignments would hand
					// the script its inputs in the wrong positions, because they are matched by
					// index.
					args[3] = PrimitiveToArgument(NOverrideDate);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_OErr.IsAnchored == false) {
					// Returns the script's short from slot 0 once the date and product have been
					// passed in.
					_OErr.Value = ((short)(args[0].Value));
				}
				return _OErr;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private short _OErr;
				private short _NProdId;
				private DateTime _NDate;
				private bool _NOverrideDate;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					// As in every InvokeEventArgs here, the result comes from returnValue rather
					// than from the args array.
					this._OErr = ((short)(Convert.ChangeType(returnValue.Value, typeof(short))));
					this._NProdId = ((short)(Convert.ChangeType(args[0].Value, typeof(short))));
					// NDate comes from args[1]; a null there makes Convert.ChangeType throw,
					// because DateTime is a value type.
					this._NDate = ((DateTime)(Convert.ChangeType(args[1].Value, typeof(DateTime))));
					// NOverrideDate comes from args[2], one index lower than its slot 3 in Invoke.
					this._NOverrideDate = ((bool)(Convert.ChangeType(args[2].Value, typeof(bool))));
				}
				public virtual short result {
					get {
						return ((short)(this._OErr));
					}
					set {
						this._OErr = value;
						_returnValue.Value = value;
					}
				}
				public virtual short inParam1 {
					get {
						return ((short)(this._NProdId));
					}
				}
				public virtual DateTime inParam2 {
					get {
						return ((DateTime)(this._NDate));
					}
				}
				/// <summary>
				/// inParam3 is NOverrideDate; inParam1 and inParam2 above are the product id and
				/// the date.
				/// </summary>
				public virtual bool inParam3 {
					get {
						return ((bool)(this._NOverrideDate));
					}
				}
			}
			
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.fn_zoom_form
		/// </summary>
		[OriginalName("fn_zoom_form")]
		public class FnZoomFormFunction : FunctionBase {
			
			/// <summary>
			/// Singleton for fn_zoom_form, which has the longest parameter list in this form: four
			/// strings and a short.
			/// </summary>
			private static TwoXRegistrationObjectsForm.FnZoomFormFunction instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private FnZoomFormFunction() {
			}
			
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["fn_zoom_form"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.FnZoomFormFunction _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.FnZoomFormFunction();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event FnZoomFormFunction.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event FnZoomFormFunction.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((FnZoomFormFunction.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.FnZoomFormFunction.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// There are six slots: 0 for the bool result, then InFormName, InWindowName,
			/// InControlCode, InControlInfo and InProductId at 1 to 5.
			/// </summary>
			public bool Invoke(FieldReadOnly<string> InFormName, FieldReadOnly<string> InWindowName, FieldReadOnly<string> InControlCode, FieldReadOnly<string> InControlInfo, FieldReadOnly<short> InProductId) {
				int argsCount = 6;
					Argument[] args = new Argument[argsCount];
					// Starts false before the call.
					Field <bool> _BResult = (bool)false;
					args[0] = PrimitiveToArgument(_BResult);
					args[1] = PrimitiveToArgument(InFormName);
					args[2] = PrimitiveToArgument(InWindowName);
					args[3] = PrimitiveToArgument(InControlCode);
					args[4] = PrimitiveToArgument(InControlInfo);
					// InProductId sits in the last slot, index 5; InvokeEventArgs reads it from
					// args[4].
					args[5] = PrimitiveToArgument(InProductId);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_BResult.IsAnchored == false) {
					_BResult.Value = ((bool)(args[0].Value));
				}
				// Returns the bool as it stands after the optional read-back from slot 0.
				return _BResult;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private bool _BResult;
				private string _InFormName;
				private string _InWindowName;
				private string _InControlCode;
				private string _InControlInfo;
				private short _InProductId;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					// The bool result is taken from returnValue, and the five inputs follow from
					// args[0] to args[4].
					this._BResult = ((bool)(Convert.ChangeType(returnValue.Value, typeof(bool))));
					this._InFormName = ((string)(Convert.ChangeType(args[0].Value, typeof(string))));
					this._InWindowName = ((string)(Convert.ChangeType(args[1].Value, typeof(string))));
					this._InControlCode = ((string)(Convert.ChangeType(args[2].Value, typeof(string))));
					this._InControlInfo = ((string)(Convert.ChangeType(args[3].Value, typeof(string))));
					// The only non-string input of this function; a null here makes
					// Convert.ChangeType throw because short is a value type.
					this._InProductId = ((short)(Convert.ChangeType(args[4].Value, typeof(short))));
				}
				public virtual bool result {
					get {
						return ((bool)(this._BResult));
					}
					set {
						this._BResult = value;
						_returnValue.Value = value;
					}
				}
				public virtual string inParam1 {
					get {
						return ((string)(this._InFormName));
					}
				}
				public virtual string inParam2 {
					get {
						return ((string)(this._InWindowName));
					}
				}
				public virtual string inParam3 {
					get {
						return ((string)(this._InControlCode));
					}
				}
				public virtual string inParam4 {
					get {
						return ((string)(this._InControlInfo));
					}
				}
				/// <summary>
				/// inParam5 is InProductId; inParam1 to inParam4 follow the order of Invoke's
				/// string parameters.
				/// </summary>
				public virtual short inParam5 {
					get {
						return ((short)(this._InProductId));
					}
				}
			}
			
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Function TWO_xRegistrationObjects.rw_replace_all
		/// </summary>
		[OriginalName("rw_replace_all")]
		public class RwReplaceAllFunction : FunctionBase {
			
			/// <summary>
			/// Singleton for rw_replace_all, the only function here that returns a string.
			/// </summary>
			private static TwoXRegistrationObjectsForm.RwReplaceAllFunction instance;
			
			private Dictionary<string, string> userProperties;
			
			private string documentation;
			
			private RwReplaceAllFunction() {
			}
			
			protected override Script WrappedScript {
				get {
					return root.Dictionary.Forms["TWO_xRegistrationObjects"].Functions["rw_replace_all"];
				}
			}
			
			[System.CLSCompliant(false)]
			public static TwoXRegistrationObjectsForm.RwReplaceAllFunction _Instance {
				get {
					if ((instance == null)) {
						instance = new TwoXRegistrationObjectsForm.RwReplaceAllFunction();
					}
					return instance;
				}
			}
			
			public Dictionary<string, string> UserProperties {
				get {
					if ((userProperties == null)) {
						Dictionary<string, string> _local = new Dictionary<string, string>();
						userProperties = _local;
					}
					return userProperties;
				}
			}
			
			public string Documentation {
				get {
					if ((documentation == null)) {
						documentation = "";
					}
					return documentation;
				}
			}
			
			public event RwReplaceAllFunction.InvokeEventHandler InvokeBeforeOriginal {
				add {
					this.AddEventHandler(value, AttachType.Before);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}
			
			public event RwReplaceAllFunction.InvokeEventHandler InvokeAfterOriginal {
				add {
					this.AddEventHandler(value, AttachType.After);
				}
				remove {
					this.RemoveEventHandler(value);
				}
			}

			protected override void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler) {
                    var d = ((RwReplaceAllFunction.InvokeEventHandler)(handler));
                    d( this, 
                       new TwoXRegistrationObjectsForm.RwReplaceAllFunction.InvokeEventArgs(
						args, 
						returnValue));
			}

			/// <summary>
			/// Takes three strings in slots 1 to 3, NString, NReplaceMe and NReplacedWith, and
			/// returns the string the script leaves in slot 0.
			/// </summary>
			public string Invoke(FieldReadOnly<string> NString, FieldReadOnly<string> NReplaceMe, FieldReadOnly<string> NReplacedWith) {
				int argsCount = 4;
					Argument[] args = new Argument[argsCount];
					// Seeded with null before the call.
					Field <string> _SString = (String)null;
					args[0] = PrimitiveToArgument(_SString);
					args[1] = PrimitiveToArgument(NString);
					args[2] = PrimitiveToArgument(NReplaceMe);
					args[3] = PrimitiveToArgument(NReplacedWith);


				this.WrappedScript.Invoke(args, InvokeOptions.None);
				// update any anchored params
				if (_SString.IsAnchored == false) {
					// The cast to string succeeds for null and for a string value; any other type
					// throws InvalidCastException.
					_SString.Value = ((string)(args[0].Value));
				}
				return _SString;
			}
			
			public class InvokeEventArgs : FunctionEventArgs {
				private string _SString;
				private string _NString;
				private string _NReplaceMe;
				private string _NReplacedWith;
				internal InvokeEventArgs(Argument[] args, Argument returnValue) : 
						base(args, returnValue) {
					// Convert.ChangeType returns null for a null value here instead of throwing,
					// because the target is a reference type; the same holds for the three inputs
					// below.
					this._SString = ((string)(Convert.ChangeType(returnValue.Value, typeof(string))));
					this._NString = ((string)(Convert.ChangeType(args[0].Value, typeof(string))));
					this._NReplaceMe = ((string)(Convert.ChangeType(args[1].Value, typeof(string))));
					// NReplacedWith is read from args[2], one index below its slot 3 in Invoke.
					this._NReplacedWith = ((string)(Convert.ChangeType(args[2].Value, typeof(string))));
				}
				public virtual string result {
					get {
						return ((string)(this._SString));
					}
					set {
						this._SString = value;
						_returnValue.Value = value;
					}
				}
				public virtual string inParam1 {
					get {
						return ((string)(this._NString));
					}
				}
				public virtual string inParam2 {
					get {
						return ((string)(this._NReplaceMe));
					}
				}
				public virtual string inParam3 {
					get {
						return ((string)(this._NReplacedWith));
					}
				}
			}
			
			/// <summary>
			/// Handlers receive the singleton as sender and can change only result.
			/// </summary>
			public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
		}
		
		/// <summary>
		/// Has no members; Commands exposes it as an empty container.
		/// </summary>
		public class FormCommands {
			
			protected internal FormCommands() {
			}
		}
		
		/// <summary>
		/// Holds lazily built table objects for this form. Each object is created on first read and
		/// reused for the life of this FormTables instance.
		/// </summary>
		public class FormTables {
			
			/// <summary>
			/// Null until SyUserNotesMstr is first read.
			/// </summary>
			private SyUserNotesMstrTable _SyUserNotesMstr;
			
			private TwoRegistrationTable _TwoRegistration;
			
			/// <summary>
			/// protected internal, so outside the assembly only a derived class can construct it;
			/// the form builds its single instance with its field initializer.
			/// </summary>
			protected internal FormTables() {
			}
			
			/// <summary>
			/// The table object is constructed with the form name TWO_xRegistrationObjects and then
			/// returned unchanged on later reads.
			/// </summary>
			[OriginalName("SY_User_Notes_MSTR")]
			public SyUserNotesMstrTable SyUserNotesMstr {
				get {
					if ((_SyUserNotesMstr == null)) {
						_SyUserNotesMstr = new SyUserNotesMstrTable("TWO_xRegistrationObjects");
					}
					return _SyUserNotesMstr;
				}
			}
			
			/// <summary>
			/// Built the same way as SyUserNotesMstr, with the same form name passed to the table's
			/// constructor.
			/// </summary>
			[OriginalName("TWO_Registration")]
			public TwoRegistrationTable TwoRegistration {
				get {
					if ((_TwoRegistration == null)) {
						// Created on the first read only; later reads return this same object.
						_TwoRegistration = new TwoRegistrationTable("TWO_xRegistrationObjects");
					}
					return _TwoRegistration;
				}
			}
		}
	}
}

/*
 * Lets .NET code run and hook IG_Write_SQL_AutoGrant, the one procedure here that takes a
 * parameter. Invoke on the _Instance singleton sends a single value named Database into the
 * script. Event handlers read that value back as inParam1 from the InvokeEventArgs that
 * FireInvokeEvent creates for each call.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	using System;
	using System.Collections.Generic;
	using Dex = Microsoft.Dexterity.Bridge;
	
	[Dex.DictionaryReferenceAttribute(null, "Procedures/IG_Write_SQL_AutoGrant")]
	public class IgWriteSqlAutoGrantProcedure : Dex.ProcedureBase {
		
		private static IgWriteSqlAutoGrantProcedure instance;
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		
		private string documentation;
		
		/// <summary>
		/// Attached with AttachType.Before, so these handlers see the Database argument before the
		/// script runs.
		/// </summary>
		public event InvokeEventHandler InvokeBeforeOriginal {
			add {
				AddEventHandler(value, Dex.AttachType.Before);
			}
			remove {
				RemoveEventHandler(value);
			}
		}
		
		public event InvokeEventHandler InvokeAfterOriginal {
			add {
				AddEventHandler(value, Dex.AttachType.After);
			}
			remove {
				RemoveEventHandler(value);
			}
		}
		
		/// <summary>
		/// Private, leaving _Instance as the only source of an object.
		/// </summary>
		private IgWriteSqlAutoGrantProcedure() {
		}
		
		protected override Dex.Script WrappedScript {
			get {
				return root.Dictionary.Procedures["IG_Write_SQL_AutoGrant"];
			}
		}
		
		[System.CLSCompliant(false)]
		public static IgWriteSqlAutoGrantProcedure _Instance {
			get {
				if ((instance == null)) {
					// Built on first access and reused afterwards.
					instance = new IgWriteSqlAutoGrantProcedure();
				}
				return instance;
			}
		}
		
		public System.Collections.Generic.Dictionary<string, string> UserProperties {
			get {
				if ((userProperties == null)) {
					System.Collections.Generic.Dictionary<string, string> tempUserProperties = new System.Collections.Generic.Dictionary<string, string>();
					userProperties = tempUserProperties;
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
		
		protected override void FireInvokeEvent(Dex.Argument[] args, Delegate handler) {
			// Throws InvalidCastException if the delegate is not an InvokeEventHandler.
			InvokeEventHandler invokeHandler = ((InvokeEventHandler)(handler));
			invokeHandler(this, new InvokeEventArgs(args));
		}
		
		public void Invoke(Dex.FieldReadOnly<string> Database) {
			Dex.Argument[] args = new Dex.Argument[1];
			// PrimitiveToArgument turns the read-only field wrapper into the single Argument the
			// script receives at index 0.
			args[0] = base.PrimitiveToArgument(Database);
			this.WrappedScript.Invoke(args, default(Dex.InvokeOptions));
		}
		
		public class InvokeEventArgs : Dex.ProcedureEventArgs {
			
			private string _Database;
			
			internal InvokeEventArgs(Dex.Argument[] args) : 
					base(args) {
				// Reads index 0, so an empty args array throws IndexOutOfRangeException; a null
				// Value gives null, because Convert.ChangeType returns null when the target is a
				// reference type.
				this._Database = ((string)(Convert.ChangeType(args[0].Value, typeof(string))));
			}
			
			/// <summary>
			/// Returns the string converted in the constructor.
			/// </summary>
			public virtual string inParam1 {
				get {
					return this._Database;
				}
			}
		}
		
		public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
	}
}

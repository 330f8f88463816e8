/*
 * Wraps the dictionary procedure named IG_Help_Processing so .NET code can run it and hook its
 * calls. _Instance hands out one shared object. Invoke resolves the script through WrappedScript
 * and runs it with an empty argument list. Handlers added to the two events are registered through
 * the base class and receive an InvokeEventArgs built in FireInvokeEvent.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	using System;
	using System.Collections.Generic;
	using Dex = Microsoft.Dexterity.Bridge;
	
	[Dex.DictionaryReferenceAttribute(null, "Procedures/IG_Help_Processing")]
	public class IgHelpProcessingProcedure : Dex.ProcedureBase {
		
		private static IgHelpProcessingProcedure instance;
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		
		private string documentation;
		
		/// <summary>
		/// Handlers added here are registered with AttachType.Before, so they are attached ahead of
		/// the procedure's own script.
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
		/// Private, so _Instance is the only way to get an object of this class.
		/// </summary>
		private IgHelpProcessingProcedure() {
		}
		
		protected override Dex.Script WrappedScript {
			get {
				// The lookup runs on every access rather than being cached, and the name matches
				// the path in the attribute on the class.
				return root.Dictionary.Procedures["IG_Help_Processing"];
			}
		}
		
		[System.CLSCompliant(false)]
		public static IgHelpProcessingProcedure _Instance {
			get {
				if ((instance == null)) {
					instance = new IgHelpProcessingProcedure();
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
			// The cast throws InvalidCastException if a delegate of any other type is passed in.
			InvokeEventHandler invokeHandler = ((InvokeEventHandler)(handler));
			invokeHandler(this, new InvokeEventArgs(args));
		}
		
		public void Invoke() {
			// Zero-length because this wrapper passes the procedure no parameters.
			Dex.Argument[] args = new Dex.Argument[0];
			this.WrappedScript.Invoke(args, default(Dex.InvokeOptions));
		}
		
		public class InvokeEventArgs : Dex.ProcedureEventArgs {
			
			internal InvokeEventArgs(Dex.Argument[] args) : 
					base(args) {
			}
		}
		
		public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
	}
}

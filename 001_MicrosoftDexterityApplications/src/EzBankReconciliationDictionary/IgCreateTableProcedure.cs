/*
 * Exposes the dictionary procedure IG_Create_Table through one shared proxy, so .NET handlers can
 * attach with attach type Before or After. Subscribing passes the handler and its attach type to
 * the base class. When the procedure runs, FireInvokeEvent turns the stored delegate back into an
 * InvokeEventHandler and calls it with the arguments wrapped in InvokeEventArgs.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	using System;
	using System.Collections.Generic;
	using Dex = Microsoft.Dexterity.Bridge;
	
	[Dex.DictionaryReferenceAttribute(null, "Procedures/IG_Create_Table")]
	public class IgCreateTableProcedure : Dex.ProcedureBase {
		
		private static IgCreateTableProcedure instance;
		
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
		
		private IgCreateTableProcedure() {
		}
		
		protected override Dex.Script WrappedScript {
			get {
				// The script is fetched by name on every read; it is not cached the way the table
				// proxies cache theirs.
				return root.Dictionary.Procedures["IG_Create_Table"];
			}
		}
		
		[System.CLSCompliant(false)]
		public static IgCreateTableProcedure _Instance {
			get {
				if ((instance == null)) {
					instance = new IgCreateTableProcedure();
				}
				return instance;
			}
		}
		
		protected override void FireInvokeEvent(Dex.Argument[] args, Delegate handler) {
			// This cast holds for the handlers added through the two events here, since both
			// accept only InvokeEventHandler.
			InvokeEventHandler invokeHandler = ((InvokeEventHandler)(handler));
			invokeHandler(this, new InvokeEventArgs(args));
		}
		
		public class InvokeEventArgs : Dex.ProcedureEventArgs {
			
			internal InvokeEventArgs(Dex.Argument[] args) : 
					base(args) {
			}
		}
		
		public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
	}
}

/*
 * Wraps the form's "OPEN" procedure in one lazily created object. Handlers added through
 * InvokeBeforeOriginal or InvokeAfterOriginal go to the base class, tagged Before or After.
 * FireInvokeEvent casts a stored handler back to InvokeEventHandler and calls it, with this object
 * as sender and the arguments wrapped in InvokeEventArgs. Invoke runs the procedure directly with
 * no arguments.
 */
using Microsoft.Dexterity.Bridge;
using System;
using System.Collections.Generic;
using System.Diagnostics.CodeAnalysis;

namespace Microsoft.Dexterity.Applications {
    namespace EzBankReconciliationDictionary {

        public partial class TwoSetupWizardForm {
            public class OpenProcedure : ProcedureBase {
                private static OpenProcedure instance;
                private Dictionary<String, String> userProperties;
                private String documentation;
                
                private OpenProcedure() {}
                
                /// <summary>
                /// Both events remove through the same call, which is not given the attach type.
                /// </summary>
                public event InvokeEventHandler InvokeBeforeOriginal { add { AddEventHandler(value, AttachType.Before); } remove {RemoveEventHandler(value); }    }
                public event InvokeEventHandler InvokeAfterOriginal { add { AddEventHandler(value, AttachType.After); } remove {RemoveEventHandler(value); }    }
                
                /// <summary>
                /// The procedure is looked up by form and script name on every read, so nothing
                /// about the script is cached here.
                /// </summary>
                protected override Script WrappedScript { get { return root.Dictionary.Forms["TWO_Setup_Wizard"].Procedures["OPEN"]; } }

                [SuppressMessage("Microsoft.Design", "CA1720")]
                [CLSCompliant(false)]
                public static OpenProcedure _Instance { get { return instance??(instance = new OpenProcedure()); } }
                public Dictionary<String, String> UserProperties {get { return userProperties??(userProperties = new Dictionary<String, String>()); } }
                /// <summary>
                /// Returns an empty string, which is cached on the first read.
                /// </summary>
                public String Documentation { get { return documentation??(documentation = ""); } }
                
                protected override void FireInvokeEvent(Argument[] args, Delegate handler) {
                    var e = new InvokeEventArgs(args);
                    // Throws InvalidCastException if a delegate of any other type reaches this
                    // method.
                    var castHandler = (InvokeEventHandler)handler;
                    castHandler(this, e);
                }
                
                public void Invoke() {
                    // An empty argument array is passed because this wrapper supplies no
                    // parameters to OPEN.
                    var args = new Argument[0];
                    WrappedScript.Invoke(args, InvokeOptions.None);
                }
                
                public class InvokeEventArgs : ProcedureEventArgs {
                    internal InvokeEventArgs(Argument[] args):base(args) {}
                }
                
                public delegate void InvokeEventHandler(object sender, InvokeEventArgs e);
            }
        }
    }
}

/*
 * Wraps the dictionary form named "TWO_Setup_Wizard" in a single, lazily created proxy. The proxy
 * exposes the form's procedures, functions, tables and commands through holder objects, and each
 * holder is created with the proxy. The Instance property builds the proxy on first access, and
 * the constructor binds it to the form looked up by name. Dispose removes that form from the
 * dictionary's form collection, marks the proxy disposed and clears the static reference.
 */
using Microsoft.Dexterity.Bridge;
using System;
using System.Diagnostics.CodeAnalysis;

// TWO Setup Wizard
namespace Microsoft.Dexterity.Applications {
    namespace EzBankReconciliationDictionary {

        [OriginalName("TWO_Setup_Wizard")]
        public partial class TwoSetupWizardForm : FormProxy, IDisposable {

            private static TwoSetupWizardForm instance;
            private Boolean disposed;
            
            [SuppressMessage("Microsoft.Usage", "CA2213")]
            public void Dispose() {
                Dispose(true);
            }

            /// <summary>
            /// Dispose(false) returns without doing anything. On the managed path, the Disposed_
            /// flag turns a second call into a no-op, so the form is removed from the collection
            /// only once.
            /// </summary>
            protected virtual void Dispose(Boolean managedResources) {
                if (!managedResources) {
                    return;
                }

                if (!Disposed_) {
                    root.Dictionary.Forms.Remove(root.Dictionary.Forms["TWO_Setup_Wizard"]);
                    Disposed_ = true;
                    // Clearing the static reference makes the next Instance read construct a new
                    // proxy instead of returning this disposed one.
                    instance = null;
                }
            }
            private FormProcedures procedures = new FormProcedures();
            private FormFunctions functions = new FormFunctions();
            private FormTables tables = new FormTables();
            private FormCommands commands = new FormCommands();
            
            public FormProcedures Procedures { get { return procedures; } }
            public FormFunctions Functions { get { return functions; } }
            public FormTables Tables { get { return tables; } }
            public FormCommands Commands { get { return commands; } }
            
            protected TwoSetupWizardForm():base(root.Dictionary.Forms["TWO_Setup_Wizard"]) {}
            
            /// <summary>
            /// Created on the first read and then reused by every later read until Dispose clears
            /// the static field.
            /// </summary>
            internal static TwoSetupWizardForm Instance {
                get {
                    if (null == instance) {
                        instance = new TwoSetupWizardForm();
                    }

                    return instance;
                }
            }
            
            private Boolean Disposed_ {
                get { return disposed; }
                set { disposed = value; }
            }
        }
    }
}

/*
 * Declares the command holder for the wizard form; only this assembly or derived types can
 * construct it.
 */
using Microsoft.Dexterity.Bridge;
using System.Diagnostics.CodeAnalysis;

// TWO Setup Wizard
namespace Microsoft.Dexterity.Applications {
    namespace EzBankReconciliationDictionary {

        public partial class TwoSetupWizardForm {
            public partial class FormCommands {
                protected internal FormCommands() {}
                }
        }
    }
}

/*
 * Declares the function holder for the wizard form; construction is limited to this assembly or
 * derived types.
 */
using Microsoft.Dexterity.Bridge;
using System.Diagnostics.CodeAnalysis;

namespace Microsoft.Dexterity.Applications {
    namespace EzBankReconciliationDictionary {

        public partial class TwoSetupWizardForm {
            public partial class FormFunctions {
                protected internal FormFunctions() {}
                }
        }
    }
}

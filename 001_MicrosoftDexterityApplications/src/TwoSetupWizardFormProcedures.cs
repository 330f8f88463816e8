/*
 * Exposes the wizard form's two procedures. Both properties return the static single wrapper for
 * their procedure, so every FormProcedures object hands out the same objects.
 */
using Microsoft.Dexterity.Bridge;
using System.Diagnostics.CodeAnalysis;

namespace Microsoft.Dexterity.Applications {
    namespace EzBankReconciliationDictionary {

        public partial class TwoSetupWizardForm {

            public partial class FormProcedures {
                protected internal FormProcedures() {}

                [OriginalName("OPEN")]
                public OpenProcedure Open {get {return OpenProcedure._Instance;}}
                [OriginalName("OpenForm")]
                public OpenFormProcedure OpenForm {get {return OpenFormProcedure._Instance;}}
            }
        }
    }
}

/*
 * Gives the wizard form lazy access to its UPR_MSTR table.
 */
using Microsoft.Dexterity.Bridge;
using System.Diagnostics.CodeAnalysis;

// TWO Setup Wizard
namespace Microsoft.Dexterity.Applications {
    namespace EzBankReconciliationDictionary {

        public partial class TwoSetupWizardForm {
            public partial class FormTables {
                private UprMstrTable _UprMstr;
                protected internal FormTables() {}
                [OriginalName("UPR_MSTR")]
                public UprMstrTable UprMstr {
                    get {
                        // Created once per FormTables object and tied to the form by name. Unlike
                        // the procedure wrappers it is not static, so separate FormTables objects
                        // hold separate table objects.
                        return _UprMstr??(_UprMstr = new UprMstrTable("TWO_Setup_Wizard"));
                    }
                }
            }
        }
    }
}

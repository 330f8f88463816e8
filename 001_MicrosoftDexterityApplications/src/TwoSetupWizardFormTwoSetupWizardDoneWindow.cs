/*
 * Wraps the "TWO_Setup_Wizard_Done" window of the wizard form and the fields on it. The window
 * object is created lazily, once per form proxy. Each field property looks its field up by form,
 * window and field name on every read and casts it to the expected wrapper type. Because nothing
 * is cached, a wrong name or type shows up as an exception only when that property is read.
 */
using Microsoft.Dexterity.Bridge;
using System;
using System.Diagnostics.CodeAnalysis;

// TWO_Setup_Wizard_Done
namespace Microsoft.Dexterity.Applications {
    namespace EzBankReconciliationDictionary {

        public partial class TwoSetupWizardForm {
            private TwoSetupWizardDoneWindow _TwoSetupWizardDone;
            
            [OriginalName("TWO_Setup_Wizard_Done")]
            public TwoSetupWizardDoneWindow TwoSetupWizardDone { get { return _TwoSetupWizardDone??(_TwoSetupWizardDone = new TwoSetupWizardDoneWindow()); } }

            [OriginalName("TWO_Setup_Wizard_Done")]
            public class TwoSetupWizardDoneWindow : WindowProxy {
                /// <summary>
                /// The base constructor receives the window found by form and window name at
                /// construction time.
                /// </summary>
                protected internal TwoSetupWizardDoneWindow():base(root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"]) {}

                [OriginalName("Data Pathname")]
                public FieldWithEvents<String> DataPathname { get { return (FieldWithEvents<String>)root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"].Fields["Data Pathname"]; } }

                [OriginalName("(L) PB_Tables")]
                public PushButton LocalPbTables { get { return (PushButton)root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"].Fields["(L) PB_Tables"]; } }

                [OriginalName("(L) PB_ECRSetup")]
                public PushButton LocalPbEcrSetup { get { return (PushButton)root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"].Fields["(L) PB_ECRSetup"]; } }

                [OriginalName("(L) PB_EDocuments")]
                public SingleSelectList<Int16> LocalPbEDocuments { get { return (SingleSelectList<Int16>)root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"].Fields["(L) PB_EDocuments"]; } }

                [OriginalName("(L) BDL_BankRecSetup")]
                public SingleSelectList<Int16> LocalBdlBankRecSetup { get { return (SingleSelectList<Int16>)root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"].Fields["(L) BDL_BankRecSetup"]; } }

                [OriginalName("Cancel Button C")]
                public PushButton CancelButtonC { get { return (PushButton)root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"].Fields["Cancel Button C"]; } }

                [OriginalName("OK Button K")]
                public PushButton OkButtonK { get { return (PushButton)root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"].Fields["OK Button K"]; } }

                [OriginalName("Text Field")]
                public FieldWithEvents<String> TextField { get { return (FieldWithEvents<String>)root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"].Fields["Text Field"]; } }

                [OriginalName("Path Button[1]")]
                public PushButton PathButton1 { get { return (PushButton)root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"].Fields["Path Button[1]"]; } }

                [OriginalName("WindowHelp")]
                public PushButton WindowHelp { get { return (PushButton)root.Dictionary.Forms["TWO_Setup_Wizard"].Windows["TWO_Setup_Wizard_Done"].Fields["WindowHelp"]; } }
            }
        }
    }
}

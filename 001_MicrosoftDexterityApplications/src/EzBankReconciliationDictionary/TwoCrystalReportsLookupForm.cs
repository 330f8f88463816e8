using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;
using Dict = Microsoft.Dexterity.Applications;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	public partial class TwoCrystalReportsLookupForm
	{
		#region User Defined

        /// <summary>
        /// Represents the INITIALIZE procedure of the form.
        /// </summary>
        public class InitializeProcedure : global::Microsoft.Dexterity.Bridge.ProcedureBase {
            
            public delegate void InvokeEventHandler(object sender, InvokeEventArgs e) ;
            
            private static new global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.InitializeProcedure instance;
            
            private global::System.Collections.Generic.Dictionary<string, string> userProperties;
            
            private string documentation;
            
            /// <summary>
            /// Defines the Invoke event before the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.InvokeOptions.BeforeOriginal" />
            public event InvokeEventHandler InvokeBeforeOriginal {
                add {
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.Before);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            /// <summary>
            /// Defines the Invoke event after the original code.
            /// </summary>
            /// <seealso cref="global::Microsoft.Dexterity.Bridge.InvokeOptions.AfterOriginal" />
            public event InvokeEventHandler InvokeAfterOriginal {
                add {
                    this.AddEventHandler(value, global::Microsoft.Dexterity.Bridge.AttachType.After);
                }
                remove {
                    this.RemoveEventHandler(value);
                }
            }
            
            private InitializeProcedure() {
            }
            
            /// <summary>
            /// Gets the Script instance that is being wrapped.
            /// </summary>
            protected override global::Microsoft.Dexterity.Bridge.Script WrappedScript {
                get {
                    return (global::Microsoft.Dexterity.Bridge.Script)(global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.root.Dictionary.Forms["TWO_Crystal_Reports_Lookup"].Procedures["INITIALIZE"]);
                }
            }
                        
            /// <summary>
            /// Provides access to the singleton procedure instance.
            /// </summary>
            [global::System.CLSCompliant(false)]
            public static new global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.InitializeProcedure _Instance {
                get {
                    if ((global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.InitializeProcedure.instance == null)) {
                        global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.InitializeProcedure.instance = new TwoCrystalReportsLookupForm.InitializeProcedure();
                    }
                    return global::Microsoft.Dexterity.Applications.EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.InitializeProcedure.instance;
                }
            }
            
            /// <summary>
            /// Gets the user properties for the procedure. Changes to the collection will not be reflected in the Dictionary.
            /// </summary>
            public global::System.Collections.Generic.Dictionary<string, string> UserProperties {
                get {
                    if ((this.userProperties == null)) {
                        global::System.Collections.Generic.Dictionary<string, string> tmp = new System.Collections.Generic.Dictionary<string, string>();
                        this.userProperties = tmp;
                    }
                    return this.userProperties;
                }
            }
            
            /// <summary>
            /// Gets the procedure documentation string.
            /// </summary>
            public string Documentation {
                get {
                    if ((this.documentation == null)) {
                        this.documentation = "";
                    }
                    return this.documentation;
                }
            }

            /// <summary>
            /// Raises the invoke event on the given handler.
            /// </summary>
            /// <param name="args">The procedure arguments.</param>
            /// <param name="handler">The handler to call.</param>
            protected override void FireInvokeEvent(global::Microsoft.Dexterity.Bridge.Argument[] args, global::System.Delegate handler) {
                InvokeEventHandler invokeHandler = ((InvokeEventHandler)(handler));
                invokeHandler(this, new InvokeEventArgs(args));
            }

            /// <summary>
            /// Invokes the procedure.
            /// </summary>
            /// <param name="NTaskCode">Parameter NTaskCode.</param>
            /// <param name="NDescription">Parameter NDescription.</param>
            /// <param name="NSortBy">Parameter NSortBy.</param>
            public void Invoke(global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NTaskCode, global::Microsoft.Dexterity.Bridge.FieldReadOnly<string> NDescription, global::Microsoft.Dexterity.Bridge.FieldReadOnly<System.Int16> NSortBy) {
                global::Microsoft.Dexterity.Bridge.Argument[] args = new global::Microsoft.Dexterity.Bridge.Argument[3];
                args[0] = this.PrimitiveToArgument(NTaskCode);
                args[1] = this.PrimitiveToArgument(NDescription);
                args[2] = this.PrimitiveToArgument(NSortBy);
                this.WrappedScript.Invoke(args, global::Microsoft.Dexterity.Bridge.InvokeOptions.None);
            }
            
            /// <summary>
            /// Provides information about the invoke events.
            /// </summary>
            public class InvokeEventArgs : global::Microsoft.Dexterity.Bridge.ProcedureEventArgs {
                
                private string _NTaskCode;
                
                private string _NDescription;
                
                private System.Int16 _NSortBy;
                
                internal InvokeEventArgs(global::Microsoft.Dexterity.Bridge.Argument[] args) : 
                        base(args) {
                    this._NTaskCode = ((string)(global::System.Convert.ChangeType(args[0].Value, typeof(string))));
                    this._NDescription = ((string)(global::System.Convert.ChangeType(args[1].Value, typeof(string))));
                    this._NSortBy = ((System.Int16)(global::System.Convert.ChangeType(args[2].Value, typeof(System.Int16))));
                }

                    /// <summary>
                    /// Gets the value passed into the NTaskCode parameter.
                    /// </summary>
                    /// <value>
                    /// Represents Dexterity type CHAR^11.
                    /// </value>
                    public virtual string inParam1 {
                        get {
                            return this._NTaskCode;
                        }
                    }
                    /// <summary>
                    /// Gets the value passed into the NDescription parameter.
                    /// </summary>
                    /// <value>
                    /// Represents Dexterity type CHAR^30.
                    /// </value>
                    public virtual string inParam2 {
                        get {
                            return this._NDescription;
                        }
                    }
                    /// <summary>
                    /// Gets the value passed into the NSortBy parameter.
                    /// </summary>
                    /// <value>
                    /// Represents Dexterity type WORD.
                    /// </value>
                    public virtual System.Int16 inParam3 {
                        get {
                            return this._NSortBy;
                        }
                    }
            }
        }
        
        /// <summary>
        /// Provides source access to the form procedures.
        /// </summary>
        public class FormProcedures {
            
            /// <summary>
            /// Initializes a new instance of the <see cref="FormProcedures"/> class.
            /// </summary>
            protected internal FormProcedures() {
            }
            
            /// <summary>
            /// Proxy for the INITIALIZE procedure.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("INITIALIZE")]
            public TwoCrystalReportsLookupForm.InitializeProcedure Initialize {
                get {
                    return TwoCrystalReportsLookupForm.InitializeProcedure._Instance;
                }
            }
        }
        
        /// <summary>
        /// Provides source access to the form functions.
        /// </summary>
        public class FormFunctions {
            
            /// <summary>
            /// Initializes a new instance of the <see cref="FormFunctions"/> class.
            /// </summary>
            protected internal FormFunctions() {
            }
        }
        
        /// <summary>
        /// Provides source access to the form tables.
        /// </summary>
        public class FormTables {
            
            private TwoCrystalReportsMstrTable _TwoCrystalReportsMstr;
            
            /// <summary>
            /// Initializes a new instance of the <see cref="FormTables"/> class.
            /// </summary>
            protected internal FormTables() {
            }
            
            /// <summary>
            /// Proxy for the TWO_Crystal_Reports_MSTR table and navigable tables.
            /// </summary>
            [global::Microsoft.Dexterity.Bridge.OriginalNameAttribute("TWO_Crystal_Reports_MSTR")]
            public TwoCrystalReportsMstrTable TwoCrystalReportsMstr {
                get {
                    if ((this._TwoCrystalReportsMstr == null)) {
                        this._TwoCrystalReportsMstr = new TwoCrystalReportsMstrTable("TWO_Crystal_Reports_Lookup");
                    }
                    return this._TwoCrystalReportsMstr;
                }
            }
        }
        
        /// <summary>
        /// Provides source access to the form commands.
        /// </summary>
        public class FormCommands {
            
            /// <summary>
            /// Initializes a new instance of the <see cref="FormCommands"/> class.
            /// </summary>
            protected internal FormCommands() {
            }
        }
		#endregion

    }
}

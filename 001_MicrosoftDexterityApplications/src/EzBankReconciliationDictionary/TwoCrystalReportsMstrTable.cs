/*
 * Wraps the dictionary table named in the WrappedTable getter in a proxy with typed properties for
 * its string and short fields. The table handle is fetched on first use from the dictionary or
 * from a named form, depending on how the proxy was built, and then cached. Clone hands a copied
 * handle to a new proxy, and _Instance supplies one shared dictionary-level proxy.
 */
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class TwoCrystalReportsMstrTable : Microsoft.Dexterity.Bridge.TableProxy 
    {
        public TwoCrystalReportsMstrTable Clone()
        {
            TwoCrystalReportsMstrTable _Clone = new TwoCrystalReportsMstrTable();
            // WrappedTable is read before Clone, so cloning an unresolved proxy first resolves it.
            _Clone.wrappedTable = WrappedTable.Clone();
            return _Clone;
        }
        public TwoCrystalReportsMstrTable Clone (Microsoft.Dexterity.Bridge.TableReferenceValue arg)
        {
            TwoCrystalReportsMstrTable _Clone = new TwoCrystalReportsMstrTable();
            _Clone.wrappedTable = WrappedTable.Clone(arg);
            return _Clone;
        }
        private string formName;
        private static TwoCrystalReportsMstrTable instance;
        /// <summary>
        /// Cached handle. Every field property and both Clone overloads go through WrappedTable to
        /// reach it.
        /// </summary>
        private Microsoft.Dexterity.Bridge.Table wrappedTable;

        internal TwoCrystalReportsMstrTable(string formName)
        {
            this.formName = formName;
        }
        /// <summary>
        /// Used by Clone and _Instance, and formName stays null.
        /// </summary>
        private TwoCrystalReportsMstrTable(){ }

        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    if (formName == null)
                    {
                        wrappedTable = root.Dictionary.Tables["TWO_Crystal_Reports_MSTR"];
                    }
                    else
                    {
                         // For a proxy made with a form name, the table is fetched from that form
                         // rather than from the dictionary.
                         wrappedTable = root.Dictionary.Forms[formName].Tables["TWO_Crystal_Reports_MSTR"];
                    }
                }
                return wrappedTable;
            }
        }

        [System.CLSCompliant(false)]
        public static TwoCrystalReportsMstrTable _Instance
        {
            get
            {
                if (instance == null)
                {
                    // This object is never replaced once set, so the shared proxy keeps the table
                    // it resolved on first use.
                    instance = new TwoCrystalReportsMstrTable();
                }
                return instance;
            }
        }

        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Report Name")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> ReportName
        {
            get
            {
                // Each access looks the field up by its dictionary name again; nothing is cached
                // per field.
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["Report Name"];
            }
        }


        /// <summary>
        /// The report type and default output type fields are shorts, and the cast fixes that type
        /// for callers.
        /// </summary>
        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Crystal Report Type")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> CrystalReportType
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<short>)WrappedTable.Fields["Crystal Report Type"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Crystal Source File")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> CrystalSourceFile
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["Crystal Source File"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Description")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> Description
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)WrappedTable.Fields["Description"];
            }
        }


        [Microsoft.Dexterity.Bridge.OriginalNameAttribute("Default Output Type")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<short> DefaultOutputType
        {
            get
            {
                return (Microsoft.Dexterity.Bridge.FieldReadWrite<short>)WrappedTable.Fields["Default Output Type"];
            }
        }

}
}

/*
 * Gives typed, named access to the fields of the table "TWO_Crystal_Documents_MSTR", either at
 * dictionary level or on a given form. The underlying Table is looked up lazily on the first read
 * of WrappedTable and then cached, and every field property goes through that lookup. A shared
 * form-less proxy is reached through _Instance. Form-bound proxies come from the internal
 * constructor. Clones receive an already resolved table.
 */
using Microsoft.Dexterity.Bridge;
using System;
using System.ComponentModel;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    /// <summary>
    /// The mode is fixed at construction: a null form name means the dictionary-level table, and a
    /// non-null one means that form's table of the same name.
    /// </summary>
    public class TwoCrystalDocumentsMstrTable : TableProxy
    {
        /// <summary>
        /// Reading WrappedTable resolves the source table first if needed, and its copy is stored
        /// straight into the new proxy. The clone's formName stays null, but that is never
        /// consulted because its wrappedTable is already set.
        /// </summary>
        public TwoCrystalDocumentsMstrTable Clone()
        {
            TwoCrystalDocumentsMstrTable table = new TwoCrystalDocumentsMstrTable();
            table.wrappedTable = this.WrappedTable.Clone();
            return table;
        }
        /// <summary>
        /// Same as Clone, except the TableReferenceValue is handed to Table.Clone.
        /// </summary>
        public TwoCrystalDocumentsMstrTable Clone(TableReferenceValue arg)
        {
            TwoCrystalDocumentsMstrTable table = new TwoCrystalDocumentsMstrTable();
            table.wrappedTable = this.WrappedTable.Clone(arg);
            return table;
        }

        /// <summary>
        /// Only code in this assembly can bind the proxy to a form. The name is not checked here;
        /// it is looked up in root.Dictionary.Forms on first access, so a wrong name only fails
        /// then.
        /// </summary>
        internal TwoCrystalDocumentsMstrTable(string formName)
        {
            this.formName = formName;
        }

        /// <summary>
        /// Not public: outside code gets a form-less proxy only through _Instance.
        /// </summary>
        TwoCrystalDocumentsMstrTable()
        {
        }

        string formName = null;
        /// <summary>
        /// Shared by all callers of _Instance and never reset once set.
        /// </summary>
        static TwoCrystalDocumentsMstrTable instance = null;

        /// <summary>
        /// The table is resolved once and cached. The first read chooses the dictionary or form
        /// table by formName, and every later read returns the same Table, even if the lookup could
        /// now resolve differently.
        /// </summary>
        override protected Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    if (formName == null)
                    {
                        wrappedTable = root.Dictionary.Tables["TWO_Crystal_Documents_MSTR"];
                    }
                    else
                    {
                        wrappedTable = root.Dictionary.Forms[formName].Tables["TWO_Crystal_Documents_MSTR"];
                    }
                }
                return wrappedTable;
            }
        }

        /// <summary>
        /// The first call creates the form-less proxy, and later calls return that same object. It
        /// therefore always reads the dictionary-level table.
        /// </summary>
        [CLSCompliant(false)]
        public static TwoCrystalDocumentsMstrTable _Instance
        {
            get
            {
                if (instance == null)
                {
                    instance = new TwoCrystalDocumentsMstrTable();
                }
                return instance;
            }
        }
        /// <summary>
        /// Null until WrappedTable is first read or a Clone assigns it.
        /// </summary>
        Table wrappedTable;

        /// <summary>
        /// Each property read triggers the lazy table lookup, then fetches the field by its exact
        /// name. The explicit cast throws InvalidCastException if the stored field is not of that
        /// FieldReadWrite type.
        /// </summary>
        [OriginalName("Email Dictionary ID")]
            public FieldReadWrite<Int16> EmailDictionaryId
        {
            get
            {
                return (FieldReadWrite<Int16>)WrappedTable.Fields["Email Dictionary ID"];
            }
        }

        [OriginalName("Email From Address")]
            public FieldReadWrite<string> EmailFromAddress
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["Email From Address"];
            }
        }

        [OriginalName("Email Card ID")]
            public FieldReadWrite<string> EmailCardId
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["Email Card ID"];
            }
        }

        [OriginalName("Report Name")]
            public FieldReadWrite<string> ReportName
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["Report Name"];
            }
        }

        /// <summary>
        /// The string key must match the table's field name exactly, spaces and case included, as
        /// given in the attribute.
        /// </summary>
        [OriginalName("Default Report")]
            public FieldReadWrite<bool> DefaultReport
        {
            get
            {
                return (FieldReadWrite<bool>)WrappedTable.Fields["Default Report"];
            }
        }

        [OriginalName("Description")]
            public FieldReadWrite<string> Description
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["Description"];
            }
        }

        [OriginalName("Email Document")]
            public FieldReadWrite<bool> EmailDocument
        {
            get
            {
                return (FieldReadWrite<bool>)WrappedTable.Fields["Email Document"];
            }
        }

        [OriginalName("Email Document Format")]
            public FieldReadWrite<Int16> EmailDocumentFormat
        {
            get
            {
                return (FieldReadWrite<Int16>)WrappedTable.Fields["Email Document Format"];
            }
        }

        [OriginalName("Email Message ID")]
            public FieldReadWrite<string> EmailMessageId
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["Email Message ID"];
            }
        }

        [OriginalName("Auto Send Email")]
            public FieldReadWrite<bool> AutoSendEmail
        {
            get
            {
                return (FieldReadWrite<bool>)WrappedTable.Fields["Auto Send Email"];
            }
        }

        [OriginalName("Auto Export")]
            public FieldReadWrite<bool> AutoExport
        {
            get
            {
                return (FieldReadWrite<bool>)WrappedTable.Fields["Auto Export"];
            }
        }

        /// <summary>
        /// Stored as Int16. This proxy does not interpret the value.
        /// </summary>
        [OriginalName("Crystal Report Type")]
            public FieldReadWrite<Int16> CrystalReportType
        {
            get
            {
                return (FieldReadWrite<Int16>)WrappedTable.Fields["Crystal Report Type"];
            }
        }

        [OriginalName("Crystal Source File")]
            public FieldReadWrite<string> CrystalSourceFile
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["Crystal Source File"];
            }
        }

        [OriginalName("Crystal Destination File")]
            public FieldReadWrite<string> CrystalDestinationFile
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["Crystal Destination File"];
            }
        }

        /// <summary>
        /// The To, Bcc and Cc addresses are separate string fields; nothing here splits or checks
        /// their content.
        /// </summary>
        [OriginalName("Email To Address")]
            public FieldReadWrite<string> EmailToAddress
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["Email To Address"];
            }
        }

        [OriginalName("Email Bcc Address")]
            public FieldReadWrite<string> EmailBccAddress
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["Email Bcc Address"];
            }
        }

        [OriginalName("Email Cc Address")]
            public FieldReadWrite<string> EmailCcAddress
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["Email Cc Address"];
            }
        }
    
    }
}

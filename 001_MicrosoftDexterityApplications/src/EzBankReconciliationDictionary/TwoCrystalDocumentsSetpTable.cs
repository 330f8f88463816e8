/*
 * Gives typed, named access to the fields of the table "TWO_CrystalDocuments_SETP", either at
 * dictionary level or on a given form. The Table is resolved on the first read of WrappedTable and
 * cached. _Instance supplies one shared form-less proxy, and Clone gives a new proxy over a copy
 * of the resolved table. Each property fetches its field by name and casts it to the matching
 * FieldReadWrite type.
 */
using Microsoft.Dexterity.Bridge;
using System;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    /// <summary>
    /// A null formName selects the dictionary table; a form name selects that form's table of the
    /// same name.
    /// </summary>
    public class TwoCrystalDocumentsSetpTable : TableProxy
    {
        /// <summary>
        /// The new proxy gets the copied Table directly, so its null formName is never used for a
        /// lookup.
        /// </summary>
        public TwoCrystalDocumentsSetpTable Clone()
        {
            TwoCrystalDocumentsSetpTable table = new TwoCrystalDocumentsSetpTable();
            table.wrappedTable = this.WrappedTable.Clone();
            return table;
        }
        public TwoCrystalDocumentsSetpTable Clone(TableReferenceValue arg)
        {
            TwoCrystalDocumentsSetpTable table = new TwoCrystalDocumentsSetpTable();
            table.wrappedTable = this.WrappedTable.Clone(arg);
            return table;
        }

        /// <summary>
        /// The form name is only used on first access, where root.Dictionary.Forms must contain it.
        /// </summary>
        internal TwoCrystalDocumentsSetpTable(string formName)
        {
            this.formName = formName;
        }

        TwoCrystalDocumentsSetpTable()
        {
        }

        string formName = null;
        /// <summary>
        /// Shared by all _Instance callers and kept for the life of the type.
        /// </summary>
        static TwoCrystalDocumentsSetpTable instance = null;

        /// <summary>
        /// The lookup key is written without an underscore between Crystal and Documents and is
        /// matched exactly. Once set, the cached table is returned without another lookup.
        /// </summary>
        override protected Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    if (formName == null)
                    {
                        wrappedTable = root.Dictionary.Tables["TWO_CrystalDocuments_SETP"];
                    }
                    else
                    {
                        wrappedTable = root.Dictionary.Forms[formName].Tables["TWO_CrystalDocuments_SETP"];
                    }
                }
                return wrappedTable;
            }
        }

        /// <summary>
        /// Created on first use from the form-less constructor; later calls return the same proxy.
        /// </summary>
        [CLSCompliant(false)]
        public static TwoCrystalDocumentsSetpTable _Instance
        {
            get
            {
                if (instance == null)
                {
                    instance = new TwoCrystalDocumentsSetpTable();
                }
                return instance;
            }
        }
        Table wrappedTable;

        /// <summary>
        /// Like every property here, this reads through WrappedTable and throws
        /// InvalidCastException if the stored field is not FieldReadWrite&lt;Int16&gt;.
        /// </summary>
        [OriginalName("Setup Key")]
            public FieldReadWrite<Int16> SetupKey
        {
            get
            {
                return (FieldReadWrite<Int16>)WrappedTable.Fields["Setup Key"];
            }
        }

        [OriginalName("CB_UseSMTP")]
            public FieldReadWrite<bool> CbUseSmtp
        {
            get
            {
                return (FieldReadWrite<bool>)WrappedTable.Fields["CB_UseSMTP"];
            }
        }

        [OriginalName("SMTP_eMailAddress")]
            public FieldReadWrite<string> SmtpEMailAddress
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["SMTP_eMailAddress"];
            }
        }

        [OriginalName("SMTP_EnableSSL")]
            public FieldReadWrite<bool> SmtpEnableSsl
        {
            get
            {
                return (FieldReadWrite<bool>)WrappedTable.Fields["SMTP_EnableSSL"];
            }
        }

        /// <summary>
        /// Read and written as a plain string field; this proxy does not transform the value.
        /// </summary>
        [OriginalName("SMTP_Password")]
            public FieldReadWrite<string> SmtpPassword
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["SMTP_Password"];
            }
        }

        /// <summary>
        /// The port is typed as a string field, not a number, so it comes back as text.
        /// </summary>
        [OriginalName("SMTP_PortID")]
            public FieldReadWrite<string> SmtpPortId
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["SMTP_PortID"];
            }
        }

        [OriginalName("SMTP_ServerID")]
            public FieldReadWrite<string> SmtpServerId
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["SMTP_ServerID"];
            }
        }

        [OriginalName("SMTP_UserID")]
            public FieldReadWrite<string> SmtpUserId
        {
            get
            {
                return (FieldReadWrite<string>)WrappedTable.Fields["SMTP_UserID"];
            }
        }

        /// <summary>
        /// Stored as Int16. This proxy does not interpret the value.
        /// </summary>
        [OriginalName("RG_eInvoiceBilling")]
            public FieldReadWrite<Int16> RgEInvoiceBilling
        {
            get
            {
                return (FieldReadWrite<Int16>)WrappedTable.Fields["RG_eInvoiceBilling"];
            }
        }
    
    }
}

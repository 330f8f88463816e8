/*
 * Exposes the resources of one application dictionary to .NET callers through one static entry
 * point, EzBankReconciliation. Its five static properties each return a container grouped by
 * resource kind: tables, globals, procedures, functions and forms. The static constructor builds
 * these containers once and keeps them in private static fields. Each container property does no
 * work of its own beyond reading the matching static member of a nested type in
 * EzBankReconciliationDictionary on every call: _Instance for tables, procedures and functions,
 * and Instance for forms. Callers chain two property reads, as in
 * EzBankReconciliation.Tables.TwoActivityMstr, and this code requires no call to be made first.
 */
namespace Microsoft.Dexterity.Applications
{
    using Microsoft.Dexterity.Bridge;

    /// <summary>
    /// Sealed, and given only a private instance constructor, so outside code can neither create it
    /// nor derive from it. Every member is static, and callers reach the dictionary only through
    /// the five properties below.
    /// </summary>
    public sealed class EzBankReconciliation
    {
        #region Private Static Fields

        /// <summary>
        /// Assigned once by the static constructor and not reassigned anywhere in the shown code,
        /// so every read of Tables returns the same reference and all callers share one container
        /// object.
        /// </summary>
        private static EzBankReconciliationTables tables;
        /// <summary>
        /// Set once like the others. Its type has no members beyond a constructor, so the object
        /// handed out through Globals offers nothing beyond what object itself provides.
        /// </summary>
        private static EzBankReconciliationGlobals globals;
        /// <summary>
        /// These three fields follow the same rule as tables: the static constructor sets them, and
        /// afterwards they are only read through their matching properties.
        /// </summary>
        private static EzBankReconciliationProcedures procedures;
        private static EzBankReconciliationFunctions functions;
        private static EzBankReconciliationForms forms;

        #endregion

        #region Constructors

        /// <summary>
        /// Private and empty, so no code outside this class can create an EzBankReconciliation. The
        /// class serves only as a holder for the static containers.
        /// </summary>
        private EzBankReconciliation()
        {
        }

        /// <summary>
        /// The runtime runs this once, before the first access to any static member of
        /// EzBankReconciliation. The first read of Procedures, say, therefore creates all five
        /// containers, not just the procedures one. Each assignment stores a freshly created
        /// object, so none of the five properties below ever returns null.
        /// </summary>
        static EzBankReconciliation()
        {
            // The five assignments carry no ordering dependency. Each container constructor is
            // empty and none reads another field, so reordering these lines would not change what
            // callers see.
            tables = new EzBankReconciliationTables();
            globals = new EzBankReconciliationGlobals();
            procedures = new EzBankReconciliationProcedures();
            functions = new EzBankReconciliationFunctions();
            forms = new EzBankReconciliationForms();
        }

        #endregion

        #region Public Static Properties

        /// <summary>
        /// Returns the shared tables container. A caller may keep this reference, since the shown
        /// code never replaces the field after the static constructor runs.
        /// </summary>
        public static EzBankReconciliationTables Tables { get { return tables; } }
        /// <summary>
        /// Returns a container that has no properties, so code looking for a global value will find
        /// nothing to read through it.
        /// </summary>
        public static EzBankReconciliationGlobals Globals { get { return globals; } }
        /// <summary>
        /// Procedures, Functions and Forms work the same way as Tables: a plain read of the field
        /// the static constructor filled, with no work done on the way.
        /// </summary>
        public static EzBankReconciliationProcedures Procedures { get { return procedures; } }
        public static EzBankReconciliationFunctions Functions { get { return functions; } }
        public static EzBankReconciliationForms Forms { get { return forms; } }

        #endregion

        #region Container Classes

        /// <summary>
        /// Holds one property per table. Every property reads
        /// EzBankReconciliationDictionary.&lt;Name&gt;Table._Instance at the moment of the call and
        /// stores nothing. Whatever that member holds at that time is what the caller gets, and
        /// this container keeps no state of its own.
        /// </summary>
        public class EzBankReconciliationTables
        {
            #region Constructors

            /// <summary>
            /// protected internal lets the enclosing class, other code in the same assembly and
            /// derived types build this container. Callers in other assemblies must go through
            /// EzBankReconciliation.Tables instead.
            /// </summary>
            protected internal EzBankReconciliationTables() { }

            #endregion

            #region Properties

            /// <summary>
            /// Each OriginalName string keeps the resource name as spelled in the dictionary. The
            /// property and nested type use a PascalCase form of it, with underscores dropped and
            /// each word starting with a capital, so TWO_CrystalDocuments_SETP becomes
            /// TwoCrystalDocumentsSetp.
            /// </summary>
            [OriginalName("TWO_CrystalDocuments_SETP")]
            public EzBankReconciliationDictionary.TwoCrystalDocumentsSetpTable TwoCrystalDocumentsSetp { get { return EzBankReconciliationDictionary.TwoCrystalDocumentsSetpTable._Instance; } }

            /// <summary>
            /// TWO_Crystal_Documents_MSTR and TWO_CrystalDocuments_SETP both produce names
            /// beginning TwoCrystalDocuments, though the dictionary spells them differently. When
            /// tracing a resource, trust the attribute string rather than the property name.
            /// </summary>
            [OriginalName("TWO_Crystal_Documents_MSTR")]
            public EzBankReconciliationDictionary.TwoCrystalDocumentsMstrTable TwoCrystalDocumentsMstr { get { return EzBankReconciliationDictionary.TwoCrystalDocumentsMstrTable._Instance; } }

            [OriginalName("TWO_Crystal_Reports_MSTR")]
            public EzBankReconciliationDictionary.TwoCrystalReportsMstrTable TwoCrystalReportsMstr { get { return EzBankReconciliationDictionary.TwoCrystalReportsMstrTable._Instance; } }

            [OriginalName("TWO_Activity_MSTR")]
            public EzBankReconciliationDictionary.TwoActivityMstrTable TwoActivityMstr { get { return EzBankReconciliationDictionary.TwoActivityMstrTable._Instance; } }

            /// <summary>
            /// The name TWO_BankRec_Transaction_Types is also used by a form in
            /// EzBankReconciliationForms. The two properties live in separate containers and return
            /// different nested types (...Table versus ...Form), so
            /// Tables.TwoBankRecTransactionTypes and Forms.TwoBankRecTransactionTypes never clash.
            /// </summary>
            [OriginalName("TWO_BankRec_Transaction_Types")]
            public EzBankReconciliationDictionary.TwoBankRecTransactionTypesTable TwoBankRecTransactionTypes { get { return EzBankReconciliationDictionary.TwoBankRecTransactionTypesTable._Instance; } }

            /// <summary>
            /// The _HIST, _OPEN and _WORK variants differ only in their last segment, yet each maps
            /// to its own nested type. The suffix becomes a capitalised word: Hist, Open or Work.
            /// </summary>
            [OriginalName("TWO_BankTrxImports_HIST")]
            public EzBankReconciliationDictionary.TwoBankTrxImportsHistTable TwoBankTrxImportsHist { get { return EzBankReconciliationDictionary.TwoBankTrxImportsHistTable._Instance; } }

            [OriginalName("TWO_BankTrxImports_OPEN")]
            public EzBankReconciliationDictionary.TwoBankTrxImportsOpenTable TwoBankTrxImportsOpen { get { return EzBankReconciliationDictionary.TwoBankTrxImportsOpenTable._Instance; } }

            [OriginalName("TWO_BankTrxImports_WORK")]
            public EzBankReconciliationDictionary.TwoBankTrxImportsWorkTable TwoBankTrxImportsWork { get { return EzBankReconciliationDictionary.TwoBankTrxImportsWorkTable._Instance; } }

            /// <summary>
            /// An all-capital segment such as TEMP or MSTR keeps only its first letter capital, so
            /// TWO_BankTrxMatching_TEMP becomes TwoBankTrxMatchingTemp.
            /// </summary>
            [OriginalName("TWO_BankTrxMatching_TEMP")]
            public EzBankReconciliationDictionary.TwoBankTrxMatchingTempTable TwoBankTrxMatchingTemp { get { return EzBankReconciliationDictionary.TwoBankTrxMatchingTempTable._Instance; } }

            [OriginalName("TWO_BankTrxRec_HIST")]
            public EzBankReconciliationDictionary.TwoBankTrxRecHistTable TwoBankTrxRecHist { get { return EzBankReconciliationDictionary.TwoBankTrxRecHistTable._Instance; } }

            [OriginalName("TWO_BankTrxRec_WORK")]
            public EzBankReconciliationDictionary.TwoBankTrxRecWorkTable TwoBankTrxRecWork { get { return EzBankReconciliationDictionary.TwoBankTrxRecWorkTable._Instance; } }

            [OriginalName("TWO_Tolerances_MSTR")]
            public EzBankReconciliationDictionary.TwoTolerancesMstrTable TwoTolerancesMstr { get { return EzBankReconciliationDictionary.TwoTolerancesMstrTable._Instance; } }

            [OriginalName("TWO_Tolerance_Fields")]
            public EzBankReconciliationDictionary.TwoToleranceFieldsTable TwoToleranceFields { get { return EzBankReconciliationDictionary.TwoToleranceFieldsTable._Instance; } }

            [OriginalName("TWO_Import_HDR")]
            public EzBankReconciliationDictionary.TwoImportHdrTable TwoImportHdr { get { return EzBankReconciliationDictionary.TwoImportHdrTable._Instance; } }

            [OriginalName("TWO_Import_MSTR")]
            public EzBankReconciliationDictionary.TwoImportMstrTable TwoImportMstr { get { return EzBankReconciliationDictionary.TwoImportMstrTable._Instance; } }

            [OriginalName("TWO_Virtual_Tables_MSTR")]
            public EzBankReconciliationDictionary.TwoVirtualTablesMstrTable TwoVirtualTablesMstr { get { return EzBankReconciliationDictionary.TwoVirtualTablesMstrTable._Instance; } }

            [OriginalName("TWO_Virtual_Tables_Fields")]
            public EzBankReconciliationDictionary.TwoVirtualTablesFieldsTable TwoVirtualTablesFields { get { return EzBankReconciliationDictionary.TwoVirtualTablesFieldsTable._Instance; } }

            [OriginalName("TWO_Window_Settings_MSTR")]
            public EzBankReconciliationDictionary.TwoWindowSettingsMstrTable TwoWindowSettingsMstr { get { return EzBankReconciliationDictionary.TwoWindowSettingsMstrTable._Instance; } }

            [OriginalName("TWO_TableConversion_TEMP")]
            public EzBankReconciliationDictionary.TwoTableConversionTempTable TwoTableConversionTemp { get { return EzBankReconciliationDictionary.TwoTableConversionTempTable._Instance; } }

            /// <summary>
            /// TWO_Registration is also the name of a form. SY_Registration further down is a
            /// separate table with its own nested type, and the prefix is what tells the two apart.
            /// </summary>
            [OriginalName("TWO_Registration")]
            public EzBankReconciliationDictionary.TwoRegistrationTable TwoRegistration { get { return EzBankReconciliationDictionary.TwoRegistrationTable._Instance; } }

            /// <summary>
            /// From here on the names lose the TWO prefix, but the same conversion applies:
            /// EPA_TEMP_FUTA_SUTA gives EpaTempFutaSuta.
            /// </summary>
            [OriginalName("EPA_TEMP_FUTA_SUTA")]
            public EzBankReconciliationDictionary.EpaTempFutaSutaTable EpaTempFutaSuta { get { return EzBankReconciliationDictionary.EpaTempFutaSutaTable._Instance; } }

            [OriginalName("ECR_User_Master")]
            public EzBankReconciliationDictionary.EcrUserMasterTable EcrUserMaster { get { return EzBankReconciliationDictionary.EcrUserMasterTable._Instance; } }

            [OriginalName("ECR_Report_Access_Temp")]
            public EzBankReconciliationDictionary.EcrReportAccessTempTable EcrReportAccessTemp { get { return EzBankReconciliationDictionary.EcrReportAccessTempTable._Instance; } }

            [OriginalName("ECR_Dependencies_temp")]
            public EzBankReconciliationDictionary.EcrDependenciesTempTable EcrDependenciesTemp { get { return EzBankReconciliationDictionary.EcrDependenciesTempTable._Instance; } }

            [OriginalName("ECR_Company_Access")]
            public EzBankReconciliationDictionary.EcrCompanyAccessTable EcrCompanyAccess { get { return EzBankReconciliationDictionary.EcrCompanyAccessTable._Instance; } }

            [OriginalName("SOP_HDR_HIST")]
            public EzBankReconciliationDictionary.SopHdrHistTable SopHdrHist { get { return EzBankReconciliationDictionary.SopHdrHistTable._Instance; } }

            [OriginalName("SOP_LINE_HIST")]
            public EzBankReconciliationDictionary.SopLineHistTable SopLineHist { get { return EzBankReconciliationDictionary.SopLineHistTable._Instance; } }

            /// <summary>
            /// A lower-camel dictionary name such as syEmailMessages only gains a capital first
            /// letter and becomes SyEmailMessages; its inner capitals stay as they are.
            /// </summary>
            [OriginalName("syEmailMessages")]
            public EzBankReconciliationDictionary.SyEmailMessagesTable SyEmailMessages { get { return EzBankReconciliationDictionary.SyEmailMessagesTable._Instance; } }

            [OriginalName("syEmailFields")]
            public EzBankReconciliationDictionary.SyEmailFieldsTable SyEmailFields { get { return EzBankReconciliationDictionary.SyEmailFieldsTable._Instance; } }

            [OriginalName("SOP_HDR_WORK")]
            public EzBankReconciliationDictionary.SopHdrWorkTable SopHdrWork { get { return EzBankReconciliationDictionary.SopHdrWorkTable._Instance; } }

            [OriginalName("SOP_LINE_WORK")]
            public EzBankReconciliationDictionary.SopLineWorkTable SopLineWork { get { return EzBankReconciliationDictionary.SopLineWorkTable._Instance; } }

            [OriginalName("RM_Customer_MSTR")]
            public EzBankReconciliationDictionary.RmCustomerMstrTable RmCustomerMstr { get { return EzBankReconciliationDictionary.RmCustomerMstrTable._Instance; } }

            /// <summary>
            /// coINetAddrs keeps its inner capitals unchanged and becomes CoINetAddrs, so the
            /// property name does not split the original into new words.
            /// </summary>
            [OriginalName("coINetAddrs")]
            public EzBankReconciliationDictionary.CoINetAddrsTable CoINetAddrs { get { return EzBankReconciliationDictionary.CoINetAddrsTable._Instance; } }

            [OriginalName("rmStmtEmailAddrs")]
            public EzBankReconciliationDictionary.RmStmtEmailAddrsTable RmStmtEmailAddrs { get { return EzBankReconciliationDictionary.RmStmtEmailAddrsTable._Instance; } }

            [OriginalName("SY_User_Notes_MSTR")]
            public EzBankReconciliationDictionary.SyUserNotesMstrTable SyUserNotesMstr { get { return EzBankReconciliationDictionary.SyUserNotesMstrTable._Instance; } }

            [OriginalName("UPR_Account_Cache")]
            public EzBankReconciliationDictionary.UprAccountCacheTable UprAccountCache { get { return EzBankReconciliationDictionary.UprAccountCacheTable._Instance; } }

            [OriginalName("UPR_Distribution_WORK")]
            public EzBankReconciliationDictionary.UprDistributionWorkTable UprDistributionWork { get { return EzBankReconciliationDictionary.UprDistributionWorkTable._Instance; } }

            [OriginalName("UPR_WORK_Post")]
            public EzBankReconciliationDictionary.UprWorkPostTable UprWorkPost { get { return EzBankReconciliationDictionary.UprWorkPostTable._Instance; } }

            [OriginalName("UPR_SETP_Account")]
            public EzBankReconciliationDictionary.UprSetpAccountTable UprSetpAccount { get { return EzBankReconciliationDictionary.UprSetpAccountTable._Instance; } }

            [OriginalName("UPR_MSTR")]
            public EzBankReconciliationDictionary.UprMstrTable UprMstr { get { return EzBankReconciliationDictionary.UprMstrTable._Instance; } }

            [OriginalName("UPR_Keys_MSTR")]
            public EzBankReconciliationDictionary.UprKeysMstrTable UprKeysMstr { get { return EzBankReconciliationDictionary.UprKeysMstrTable._Instance; } }

            [OriginalName("UPR_SETP_Info")]
            public EzBankReconciliationDictionary.UprSetpInfoTable UprSetpInfo { get { return EzBankReconciliationDictionary.UprSetpInfoTable._Instance; } }

            [OriginalName("UPR_Transaction_HIST_HDR")]
            public EzBankReconciliationDictionary.UprTransactionHistHdrTable UprTransactionHistHdr { get { return EzBankReconciliationDictionary.UprTransactionHistHdrTable._Instance; } }

            [OriginalName("UPR_TRX_Batch_HDR")]
            public EzBankReconciliationDictionary.UprTrxBatchHdrTable UprTrxBatchHdr { get { return EzBankReconciliationDictionary.UprTrxBatchHdrTable._Instance; } }

            [OriginalName("UPR_Manual_Check_HDR")]
            public EzBankReconciliationDictionary.UprManualCheckHdrTable UprManualCheckHdr { get { return EzBankReconciliationDictionary.UprManualCheckHdrTable._Instance; } }

            [OriginalName("UPR_Manual_Check_Detail")]
            public EzBankReconciliationDictionary.UprManualCheckDetailTable UprManualCheckDetail { get { return EzBankReconciliationDictionary.UprManualCheckDetailTable._Instance; } }

            [OriginalName("UPR_TRX_Batch_Activity")]
            public EzBankReconciliationDictionary.UprTrxBatchActivityTable UprTrxBatchActivity { get { return EzBankReconciliationDictionary.UprTrxBatchActivityTable._Instance; } }

            [OriginalName("UPR_TRX_Batch_Detail")]
            public EzBankReconciliationDictionary.UprTrxBatchDetailTable UprTrxBatchDetail { get { return EzBankReconciliationDictionary.UprTrxBatchDetailTable._Instance; } }

            /// <summary>
            /// Batch_Headers has no prefix at all and maps directly to BatchHeaders.
            /// </summary>
            [OriginalName("Batch_Headers")]
            public EzBankReconciliationDictionary.BatchHeadersTable BatchHeaders { get { return EzBankReconciliationDictionary.BatchHeadersTable._Instance; } }

            [OriginalName("GL_Account_Index_MSTR")]
            public EzBankReconciliationDictionary.GlAccountIndexMstrTable GlAccountIndexMstr { get { return EzBankReconciliationDictionary.GlAccountIndexMstrTable._Instance; } }

            [OriginalName("SY_Batch_Activity_MSTR")]
            public EzBankReconciliationDictionary.SyBatchActivityMstrTable SyBatchActivityMstr { get { return EzBankReconciliationDictionary.SyBatchActivityMstrTable._Instance; } }

            [OriginalName("IV_TRX_HIST_HDR")]
            public EzBankReconciliationDictionary.IvTrxHistHdrTable IvTrxHistHdr { get { return EzBankReconciliationDictionary.IvTrxHistHdrTable._Instance; } }

            [OriginalName("IV_TRX_WORK_HDR")]
            public EzBankReconciliationDictionary.IvTrxWorkHdrTable IvTrxWorkHdr { get { return EzBankReconciliationDictionary.IvTrxWorkHdrTable._Instance; } }

            [OriginalName("IV_TRX_WORK_LINE")]
            public EzBankReconciliationDictionary.IvTrxWorkLineTable IvTrxWorkLine { get { return EzBankReconciliationDictionary.IvTrxWorkLineTable._Instance; } }

            [OriginalName("IV_TRX_HIST_LINE")]
            public EzBankReconciliationDictionary.IvTrxHistLineTable IvTrxHistLine { get { return EzBankReconciliationDictionary.IvTrxHistLineTable._Instance; } }

            [OriginalName("RM_Sales_WORK")]
            public EzBankReconciliationDictionary.RmSalesWorkTable RmSalesWork { get { return EzBankReconciliationDictionary.RmSalesWorkTable._Instance; } }

            [OriginalName("RM_Keys_MSTR")]
            public EzBankReconciliationDictionary.RmKeysMstrTable RmKeysMstr { get { return EzBankReconciliationDictionary.RmKeysMstrTable._Instance; } }

            [OriginalName("RM_Cash_WORK")]
            public EzBankReconciliationDictionary.RmCashWorkTable RmCashWork { get { return EzBankReconciliationDictionary.RmCashWorkTable._Instance; } }

            [OriginalName("RM_OPEN")]
            public EzBankReconciliationDictionary.RmOpenTable RmOpen { get { return EzBankReconciliationDictionary.RmOpenTable._Instance; } }

            [OriginalName("RM_HISTORY")]
            public EzBankReconciliationDictionary.RmHistoryTable RmHistory { get { return EzBankReconciliationDictionary.RmHistoryTable._Instance; } }

            [OriginalName("SY_Security_Log")]
            public EzBankReconciliationDictionary.SySecurityLogTable SySecurityLog { get { return EzBankReconciliationDictionary.SySecurityLogTable._Instance; } }

            [OriginalName("syCmdBarButtons")]
            public EzBankReconciliationDictionary.SyCmdBarButtonsTable SyCmdBarButtons { get { return EzBankReconciliationDictionary.SyCmdBarButtonsTable._Instance; } }

            [OriginalName("SY_Company_MSTR")]
            public EzBankReconciliationDictionary.SyCompanyMstrTable SyCompanyMstr { get { return EzBankReconciliationDictionary.SyCompanyMstrTable._Instance; } }

            [OriginalName("SY_User_Company_Access_REL")]
            public EzBankReconciliationDictionary.SyUserCompanyAccessRelTable SyUserCompanyAccessRel { get { return EzBankReconciliationDictionary.SyUserCompanyAccessRelTable._Instance; } }

            [OriginalName("SY_Registration")]
            public EzBankReconciliationDictionary.SyRegistrationTable SyRegistration { get { return EzBankReconciliationDictionary.SyRegistrationTable._Instance; } }

            [OriginalName("syShortcutMstr")]
            public EzBankReconciliationDictionary.SyShortcutMstrTable SyShortcutMstr { get { return EzBankReconciliationDictionary.SyShortcutMstrTable._Instance; } }

            /// <summary>
            /// This is the last table accessor. Another table would be added in this region as a
            /// property of the same shape, reading its own nested type's _Instance.
            /// </summary>
            [OriginalName("SY_Users_MSTR")]
            public EzBankReconciliationDictionary.SyUsersMstrTable SyUsersMstr { get { return EzBankReconciliationDictionary.SyUsersMstrTable._Instance; } }

            #endregion
        }

        /// <summary>
        /// Has only a constructor and no properties, so Globals yields an object with nothing to
        /// read. The static constructor still creates it like the other containers.
        /// </summary>
        public class EzBankReconciliationGlobals
        {
            #region Constructors

            protected internal EzBankReconciliationGlobals() { }

            #endregion
        }

        /// <summary>
        /// Holds one property per procedure, each reading the matching ...Procedure._Instance on
        /// every call. The container only forwards that object, so running a procedure happens on
        /// the returned object, never here.
        /// </summary>
        public class EzBankReconciliationProcedures
        {
            #region Constructors

            protected internal EzBankReconciliationProcedures() { }

            #endregion

            #region Properties

            /// <summary>
            /// Procedure names follow the same conversion as the tables, so IG_Create_Table becomes
            /// IgCreateTable.
            /// </summary>
            [OriginalName("IG_Create_Table")]
            public EzBankReconciliationDictionary.IgCreateTableProcedure IgCreateTable { get { return EzBankReconciliationDictionary.IgCreateTableProcedure._Instance; } }

            [OriginalName("IG_CreateSecurityData")]
            public EzBankReconciliationDictionary.IgCreateSecurityDataProcedure IgCreateSecurityData { get { return EzBankReconciliationDictionary.IgCreateSecurityDataProcedure._Instance; } }

            [OriginalName("IG_CreateSecurityData_Admin")]
            public EzBankReconciliationDictionary.IgCreateSecurityDataAdminProcedure IgCreateSecurityDataAdmin { get { return EzBankReconciliationDictionary.IgCreateSecurityDataAdminProcedure._Instance; } }

            [OriginalName("IG_CreateSecurityData_Cards")]
            public EzBankReconciliationDictionary.IgCreateSecurityDataCardsProcedure IgCreateSecurityDataCards { get { return EzBankReconciliationDictionary.IgCreateSecurityDataCardsProcedure._Instance; } }

            [OriginalName("IG_CreateSecurityData_Inquiry")]
            public EzBankReconciliationDictionary.IgCreateSecurityDataInquiryProcedure IgCreateSecurityDataInquiry { get { return EzBankReconciliationDictionary.IgCreateSecurityDataInquiryProcedure._Instance; } }

            [OriginalName("IG_CreateSecurityData_Rpts")]
            public EzBankReconciliationDictionary.IgCreateSecurityDataRptsProcedure IgCreateSecurityDataRpts { get { return EzBankReconciliationDictionary.IgCreateSecurityDataRptsProcedure._Instance; } }

            [OriginalName("IG_CreateSecurityData_Setup")]
            public EzBankReconciliationDictionary.IgCreateSecurityDataSetupProcedure IgCreateSecurityDataSetup { get { return EzBankReconciliationDictionary.IgCreateSecurityDataSetupProcedure._Instance; } }

            [OriginalName("IG_CreateSecurityData_Trxs")]
            public EzBankReconciliationDictionary.IgCreateSecurityDataTrxsProcedure IgCreateSecurityDataTrxs { get { return EzBankReconciliationDictionary.IgCreateSecurityDataTrxsProcedure._Instance; } }

            [OriginalName("IG_Help_Processing")]
            public EzBankReconciliationDictionary.IgHelpProcessingProcedure IgHelpProcessing { get { return EzBankReconciliationDictionary.IgHelpProcessingProcedure._Instance; } }

            [OriginalName("IG_Install_Main")]
            public EzBankReconciliationDictionary.IgInstallMainProcedure IgInstallMain { get { return EzBankReconciliationDictionary.IgInstallMainProcedure._Instance; } }

            [OriginalName("IG_OpenCommandForm")]
            public EzBankReconciliationDictionary.IgOpenCommandFormProcedure IgOpenCommandForm { get { return EzBankReconciliationDictionary.IgOpenCommandFormProcedure._Instance; } }

            [OriginalName("IG_Post_Install")]
            public EzBankReconciliationDictionary.IgPostInstallProcedure IgPostInstall { get { return EzBankReconciliationDictionary.IgPostInstallProcedure._Instance; } }

            [OriginalName("IG_Setup_SQL_Tables")]
            public EzBankReconciliationDictionary.IgSetupSqlTablesProcedure IgSetupSqlTables { get { return EzBankReconciliationDictionary.IgSetupSqlTablesProcedure._Instance; } }

            [OriginalName("IG_Setup_SQL_Views")]
            public EzBankReconciliationDictionary.IgSetupSqlViewsProcedure IgSetupSqlViews { get { return EzBankReconciliationDictionary.IgSetupSqlViewsProcedure._Instance; } }

            [OriginalName("IG_Write_SQL_AutoGrant")]
            public EzBankReconciliationDictionary.IgWriteSqlAutoGrantProcedure IgWriteSqlAutoGrant { get { return EzBankReconciliationDictionary.IgWriteSqlAutoGrantProcedure._Instance; } }

            [OriginalName("IG_Write_SQL_View_two_vw_ese_ar_trxs")]
            public EzBankReconciliationDictionary.IgWriteSqlViewTwoVwEseArTrxsProcedure IgWriteSqlViewTwoVwEseArTrxs { get { return EzBankReconciliationDictionary.IgWriteSqlViewTwoVwEseArTrxsProcedure._Instance; } }

            /// <summary>
            /// Lower-case words are capitalised and an all-capital tail is reduced, so
            /// IG_Write_two_sp_getNextNoteIDX becomes IgWriteTwoSpGetNextNoteIdx. The original
            /// casing survives only in the attribute.
            /// </summary>
            [OriginalName("IG_Write_two_sp_getNextNoteIDX")]
            public EzBankReconciliationDictionary.IgWriteTwoSpGetNextNoteIdxProcedure IgWriteTwoSpGetNextNoteIdx { get { return EzBankReconciliationDictionary.IgWriteTwoSpGetNextNoteIdxProcedure._Instance; } }

            [OriginalName("IG_Write_two_vw_gl_transactions")]
            public EzBankReconciliationDictionary.IgWriteTwoVwGlTransactionsProcedure IgWriteTwoVwGlTransactions { get { return EzBankReconciliationDictionary.IgWriteTwoVwGlTransactionsProcedure._Instance; } }

            /// <summary>
            /// Startup and startup_Reconcile differ only in the suffix and in the case of the first
            /// letter. They map to StartupProcedure and StartupReconcileProcedure, two separate
            /// nested types.
            /// </summary>
            [OriginalName("Startup")]
            public EzBankReconciliationDictionary.StartupProcedure Startup { get { return EzBankReconciliationDictionary.StartupProcedure._Instance; } }

            [OriginalName("startup_Reconcile")]
            public EzBankReconciliationDictionary.StartupReconcileProcedure StartupReconcile { get { return EzBankReconciliationDictionary.StartupReconcileProcedure._Instance; } }

            /// <summary>
            /// TRIG_ names follow the same rule. CheckbookID_CHG becomes CheckbookIdChg, so the ID
            /// segment loses its second capital.
            /// </summary>
            [OriginalName("TRIG_CM_Reconcile_CheckbookID_CHG")]
            public EzBankReconciliationDictionary.TrigCmReconcileCheckbookIdChgProcedure TrigCmReconcileCheckbookIdChg { get { return EzBankReconciliationDictionary.TrigCmReconcileCheckbookIdChgProcedure._Instance; } }

            [OriginalName("TRIG_CM_Reconcile_Form_POST")]
            public EzBankReconciliationDictionary.TrigCmReconcileFormPostProcedure TrigCmReconcileFormPost { get { return EzBankReconciliationDictionary.TrigCmReconcileFormPostProcedure._Instance; } }

            [OriginalName("TRIG_Open_Registration")]
            public EzBankReconciliationDictionary.TrigOpenRegistrationProcedure TrigOpenRegistration { get { return EzBankReconciliationDictionary.TrigOpenRegistrationProcedure._Instance; } }

            [OriginalName("TRIG_Write_Installation_Information")]
            public EzBankReconciliationDictionary.TrigWriteInstallationInformationProcedure TrigWriteInstallationInformation { get { return EzBankReconciliationDictionary.TrigWriteInstallationInformationProcedure._Instance; } }

            #endregion
        }

        /// <summary>
        /// Functions use the same pattern: each property returns the matching
        /// ...Function._Instance, read at call time, and the container keeps no state.
        /// </summary>
        public class EzBankReconciliationFunctions
        {
            #region Constructors

            protected internal EzBankReconciliationFunctions() { }

            #endregion

            #region Properties

            /// <summary>
            /// fn_conv_to_date shows snake case becoming FnConvToDate, with one capital per word.
            /// </summary>
            [OriginalName("fn_conv_to_date")]
            public EzBankReconciliationDictionary.FnConvToDateFunction FnConvToDate { get { return EzBankReconciliationDictionary.FnConvToDateFunction._Instance; } }

            [OriginalName("fn_get_acct_str")]
            public EzBankReconciliationDictionary.FnGetAcctStrFunction FnGetAcctStr { get { return EzBankReconciliationDictionary.FnGetAcctStrFunction._Instance; } }

            /// <summary>
            /// Only the first letter of each underscore-separated word is raised, so
            /// fn_instantiate_companyclass gives FnInstantiateCompanyclass, not CompanyClass.
            /// </summary>
            [OriginalName("fn_instantiate_companyclass")]
            public EzBankReconciliationDictionary.FnInstantiateCompanyclassFunction FnInstantiateCompanyclass { get { return EzBankReconciliationDictionary.FnInstantiateCompanyclassFunction._Instance; } }

            [OriginalName("fn_instantiate_connclass")]
            public EzBankReconciliationDictionary.FnInstantiateConnclassFunction FnInstantiateConnclass { get { return EzBankReconciliationDictionary.FnInstantiateConnclassFunction._Instance; } }

            [OriginalName("fn_security")]
            public EzBankReconciliationDictionary.FnSecurityFunction FnSecurity { get { return EzBankReconciliationDictionary.FnSecurityFunction._Instance; } }

            [OriginalName("fn_validate_customer")]
            public EzBankReconciliationDictionary.FnValidateCustomerFunction FnValidateCustomer { get { return EzBankReconciliationDictionary.FnValidateCustomerFunction._Instance; } }

            [OriginalName("fn_warning")]
            public EzBankReconciliationDictionary.FnWarningFunction FnWarning { get { return EzBankReconciliationDictionary.FnWarningFunction._Instance; } }

            [OriginalName("fn_zoom_form")]
            public EzBankReconciliationDictionary.FnZoomFormFunction FnZoomForm { get { return EzBankReconciliationDictionary.FnZoomFormFunction._Instance; } }

            /// <summary>
            /// GF_Security and the earlier fn_security stay two separate members, GfSecurity and
            /// FnSecurity, each with its own nested type.
            /// </summary>
            [OriginalName("GF_Security")]
            public EzBankReconciliationDictionary.GfSecurityFunction GfSecurity { get { return EzBankReconciliationDictionary.GfSecurityFunction._Instance; } }

            /// <summary>
            /// rw_QuoteInString keeps its inner capitals and becomes RwQuoteInString.
            /// </summary>
            [OriginalName("rw_QuoteInString")]
            public EzBankReconciliationDictionary.RwQuoteInStringFunction RwQuoteInString { get { return EzBankReconciliationDictionary.RwQuoteInStringFunction._Instance; } }

            [OriginalName("rw_replace_all")]
            public EzBankReconciliationDictionary.RwReplaceAllFunction RwReplaceAll { get { return EzBankReconciliationDictionary.RwReplaceAllFunction._Instance; } }

            [OriginalName("rw_substitute_word")]
            public EzBankReconciliationDictionary.RwSubstituteWordFunction RwSubstituteWord { get { return EzBankReconciliationDictionary.RwSubstituteWordFunction._Instance; } }

            #endregion
        }

        /// <summary>
        /// Unlike the other containers, each form property reads a member named Instance, not
        /// _Instance, from its ...Form type. As elsewhere, that member is read on every call and
        /// nothing is cached here.
        /// </summary>
        public class EzBankReconciliationForms
        {
            #region Constructors

            protected internal EzBankReconciliationForms() { }

            #endregion

            #region Properties

            /// <summary>
            /// TWO_BankRec_TransactionTypes_Lookup shares a prefix with a table but maps to a form
            /// type. Its Lookup suffix keeps it distinct from TWO_BankRec_Transaction_Types just
            /// below.
            /// </summary>
            [OriginalName("TWO_BankRec_TransactionTypes_Lookup")]
            public EzBankReconciliationDictionary.TwoBankRecTransactionTypesLookupForm TwoBankRecTransactionTypesLookup { get { return EzBankReconciliationDictionary.TwoBankRecTransactionTypesLookupForm.Instance; } }

            /// <summary>
            /// This OriginalName string matches a table property in EzBankReconciliationTables. The
            /// Form suffix on the nested type is what separates the two.
            /// </summary>
            [OriginalName("TWO_BankRec_Transaction_Types")]
            public EzBankReconciliationDictionary.TwoBankRecTransactionTypesForm TwoBankRecTransactionTypes { get { return EzBankReconciliationDictionary.TwoBankRecTransactionTypesForm.Instance; } }

            [OriginalName("TWO_Crystal_Reports_Lookup")]
            public EzBankReconciliationDictionary.TwoCrystalReportsLookupForm TwoCrystalReportsLookup { get { return EzBankReconciliationDictionary.TwoCrystalReportsLookupForm.Instance; } }

            /// <summary>
            /// TWO_Crystal_Reports_MSTR, TWO_Crystal_Documents_MSTR and TWO_Crystal_Documents_SETP
            /// each appear in both the tables and forms containers under identical property names.
            /// Which one a caller gets depends on whether they go through Tables or Forms.
            /// </summary>
            [OriginalName("TWO_Crystal_Reports_MSTR")]
            public EzBankReconciliationDictionary.TwoCrystalReportsMstrForm TwoCrystalReportsMstr { get { return EzBankReconciliationDictionary.TwoCrystalReportsMstrForm.Instance; } }

            [OriginalName("TWO_Crystal_Documents_MSTR")]
            public EzBankReconciliationDictionary.TwoCrystalDocumentsMstrForm TwoCrystalDocumentsMstr { get { return EzBankReconciliationDictionary.TwoCrystalDocumentsMstrForm.Instance; } }

            [OriginalName("TWO_Crystal_Documents_SETP")]
            public EzBankReconciliationDictionary.TwoCrystalDocumentsSetpForm TwoCrystalDocumentsSetp { get { return EzBankReconciliationDictionary.TwoCrystalDocumentsSetpForm.Instance; } }

            /// <summary>
            /// commands_TWO puts the prefix last, so CommandsTwo reads in the reverse order from
            /// the TWO-prefixed names around it.
            /// </summary>
            [OriginalName("commands_TWO")]
            public EzBankReconciliationDictionary.CommandsTwoForm CommandsTwo { get { return EzBankReconciliationDictionary.CommandsTwoForm.Instance; } }

            /// <summary>
            /// A lone lower-case x after TWO_ becomes a capital word, so TWO_xTable_Objects gives
            /// TwoXTableObjects.
            /// </summary>
            [OriginalName("TWO_xTable_Objects")]
            public EzBankReconciliationDictionary.TwoXTableObjectsForm TwoXTableObjects { get { return EzBankReconciliationDictionary.TwoXTableObjectsForm.Instance; } }

            [OriginalName("TWO_xSecurity_Setup")]
            public EzBankReconciliationDictionary.TwoXSecuritySetupForm TwoXSecuritySetup { get { return EzBankReconciliationDictionary.TwoXSecuritySetupForm.Instance; } }

            [OriginalName("TWO_xRegistrationObjects")]
            public EzBankReconciliationDictionary.TwoXRegistrationObjectsForm TwoXRegistrationObjects { get { return EzBankReconciliationDictionary.TwoXRegistrationObjectsForm.Instance; } }

            [OriginalName("TWO_xPayrollObjects")]
            public EzBankReconciliationDictionary.TwoXPayrollObjectsForm TwoXPayrollObjects { get { return EzBankReconciliationDictionary.TwoXPayrollObjectsForm.Instance; } }

            [OriginalName("TWO_xMessages")]
            public EzBankReconciliationDictionary.TwoXMessagesForm TwoXMessages { get { return EzBankReconciliationDictionary.TwoXMessagesForm.Instance; } }

            [OriginalName("TWO_xLookupObjects")]
            public EzBankReconciliationDictionary.TwoXLookupObjectsForm TwoXLookupObjects { get { return EzBankReconciliationDictionary.TwoXLookupObjectsForm.Instance; } }

            /// <summary>
            /// TWO_xGLPostingObject reduces the capital run GL to Gl, giving TwoXGlPostingObject.
            /// </summary>
            [OriginalName("TWO_xGLPostingObject")]
            public EzBankReconciliationDictionary.TwoXGlPostingObjectForm TwoXGlPostingObject { get { return EzBankReconciliationDictionary.TwoXGlPostingObjectForm.Instance; } }

            [OriginalName("TWO_xCommonObjects")]
            public EzBankReconciliationDictionary.TwoXCommonObjectsForm TwoXCommonObjects { get { return EzBankReconciliationDictionary.TwoXCommonObjectsForm.Instance; } }

            [OriginalName("TWO_Uninstall_Main")]
            public EzBankReconciliationDictionary.TwoUninstallMainForm TwoUninstallMain { get { return EzBankReconciliationDictionary.TwoUninstallMainForm.Instance; } }

            [OriginalName("TWO_TableConversion")]
            public EzBankReconciliationDictionary.TwoTableConversionForm TwoTableConversion { get { return EzBankReconciliationDictionary.TwoTableConversionForm.Instance; } }

            [OriginalName("TWO_Setup_Wizard")]
            public EzBankReconciliationDictionary.TwoSetupWizardForm TwoSetupWizard { get { return EzBankReconciliationDictionary.TwoSetupWizardForm.Instance; } }

            /// <summary>
            /// TWO_Registration is shared with a table, so Forms.TwoRegistration and
            /// Tables.TwoRegistration return different types.
            /// </summary>
            [OriginalName("TWO_Registration")]
            public EzBankReconciliationDictionary.TwoRegistrationForm TwoRegistration { get { return EzBankReconciliationDictionary.TwoRegistrationForm.Instance; } }

            [OriginalName("TWO_Progress")]
            public EzBankReconciliationDictionary.TwoProgressForm TwoProgress { get { return EzBankReconciliationDictionary.TwoProgressForm.Instance; } }

            [OriginalName("TWO_Modified_Window_Security")]
            public EzBankReconciliationDictionary.TwoModifiedWindowSecurityForm TwoModifiedWindowSecurity { get { return EzBankReconciliationDictionary.TwoModifiedWindowSecurityForm.Instance; } }

            /// <summary>
            /// This is the last form accessor. ECR_User_Access exists only as a form here, while
            /// the related ECR_ names appear among the tables.
            /// </summary>
            [OriginalName("ECR_User_Access")]
            public EzBankReconciliationDictionary.EcrUserAccessForm EcrUserAccess { get { return EzBankReconciliationDictionary.EcrUserAccessForm.Instance; } }

            #endregion
        }

        #endregion
    }
}

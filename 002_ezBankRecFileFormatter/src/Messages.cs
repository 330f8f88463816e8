namespace ezBankRecFileFormatter
{
	public class Messages
	{
		public Messages() { }

		//Config File TAGS
		public static string ConfigClient = "ezBankRec";
		public static string ConfigVersion = "12.0.1";
		public static string ConfigTag = "Config";
		public static string TrxTypeTag = "TrxType";
		public static string TrxDateTag = "TrxDate";
		public static string DateFormatTag = "Format";
		public static string TrxDocumentTag = "TrxDocumentNumber";
		public static string TrxDepositAmtTag = "TrxDepositAmount";
		public static string TrxPaymentAmtTag = "TrxPaymentAmount";
		public static string TrxDescriptionTag = "TrxDescription";

		//Newer file structure
		public static string TrxAmountColumnTag = "TrxAmountColumn";
		public static string DeterminationModelTag = "DeterminationModel";
		public static string ModelAttribTag = "Model";
		public static string SimpleModelTag = "SimpleModel";
		public static string NegativesTag = "Negatives";
		public static string ComplexModelTag = "ComplexModel";
		public static string FieldIndicatorTag = "FieldIndicator";
		public static string DepositsTag = "Deposits";
		/// <summary>
		/// Also the value SimpleType.Negatives must equal for negative single-column amounts to be
		/// treated as payments.
		/// </summary>
		public static string PaymentsTag = "Payments";
		public static string ValuesTag = "Values";
		public static string ValueTag = "Value";
		public static string SourceColumnNumberTag = "SourceColumnNumber";
		public static string SingleColumnSourceTag = "SingleColumnSourceColumn";
		public static string EnabledTag = "Enabled";
		public static string TranslationsTag = "Translations";
		public static string ExcludedTypesTag = "ExcludedTypes";
		public static string ExcludeTag = "Exclude";

		/// <summary>
		/// Seven transaction type codes, the same count as the TranslationType properties in
		/// Translations.
		/// </summary>
		public static string DEPTag = "DEP";
		public static string INCTag = "INC";
		public static string RECTag = "REC";
		public static string CHKTag = "CHK";
		public static string DECTag = "DEC";
		public static string WDLTag = "WDL";
		public static string XFRTag = "XFR";

		public static string ModelComplex = "Complex";
		public static string ModelSimple = "Simple";			// used to compare the model in Schema File


		public static string InvalidConfigFile = "You must indicate a valid Schema File first.";
		public static string ValueNotFound = "The value in the source file is not setup in the schema file for a complex model.";
		public static string FileNotFoundError = "File was not found.";
		/// <summary>
		/// ParseFile replaces {0} with the path of the _Errs.Txt file.
		/// </summary>
		public static string ParserErrorsFound = "Errors were found during parsing.  Please check the {0} file for error messages.";
		public static string RecordsProcessesdParm1 = "Records Processed: {0}";
		/// <summary>
		/// Expects one format argument for {0}.
		/// </summary>
		public static string ExceptionInvalidTranslateParm1 = "Invalid translation or missing translation for: {0}.  Conversion Aborted.";
		public static string ExceptionConfigFileMissingTag = "Config file is missing element";
		public static string ExceptionConfigExcludesSectionMissing = "Config file is missing ExcludedTypes section";
	}
}

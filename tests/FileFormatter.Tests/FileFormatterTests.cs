/*
 * Schema loads the ezBankRecSchema.xml that sits beside the test assembly and applies an optional
 * edit to its Config element. It saves the result into a temp folder created for each test
 * instance and wraps it in a ConfigFileInfo; GetConfigProperties turns that into ImportMappings.
 * Info writes the source text to bank.csv and builds a ProcessorInfo aimed at import.txt.
 * FileProcessor then writes a tab-separated import file whose first line must equal Header, and
 * Format chains these steps and returns the lines after that header. Dispose deletes the folder
 * together with any import and error files written into it.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DRAVONIX.Exceptions;
using EvtaNex.ConfigProcessing;
using ezBankRecFileFormatter;
using ezBankRecFileFormatter.BAL;
using Xunit;

namespace FileFormatter.Tests
{
	// The shipped schema file loaded into mappings, and bank files formatted through ProcessFiles.FileProcessor.
	public class FileFormatterTests : IDisposable
	{
		private const string Header = "Type\tDocumentNumber\tTrxDate\tDepositAmount\tPaymentAmount\tDescription";
		/// <summary>
		/// A unique name per test instance keeps parallel tests from sharing bank.csv, schema.xml
		/// or import.txt.
		/// </summary>
		private readonly string _dir = Path.Combine(Path.GetTempPath(), "ff-" + Guid.NewGuid().ToString("N"));

		public FileFormatterTests()
		{
			Directory.CreateDirectory(_dir);
		}

		public void Dispose()
		{
			Directory.Delete(_dir, true);
		}

		// The shipped schema, changed by edit, saved in the test folder
		private ConfigFileInfo Schema(Action<XElement> edit = null)
		{
			XDocument doc = XDocument.Load(Path.Combine(Path.GetDirectoryName(typeof(FileFormatterTests).Assembly.Location), "ezBankRecSchema.xml"));
			if (edit != null)
				edit(doc.Root.Element("Config"));
			string path = Path.Combine(_dir, "schema.xml");
			doc.Save(path);
			return new ConfigFileInfo(path);
		}

		private ProcessorInfo Info(string source, ConfigFileInfo schema, string delimiter = ",", bool header = false, bool append = false)
		{
			File.WriteAllText(Path.Combine(_dir, "bank.csv"), source);
			return new ProcessorInfo()
			{
				ConfigInfo = schema, SourceFile = Path.Combine(_dir, "bank.csv"), DestFile = Path.Combine(_dir, "import.txt"),
				Delimiter = new string[] { delimiter }, HeaderIncluded = header, AppendFile = append
			};
		}

		// Formats the source; the import file's lines after its header
		private string[] Format(string source, Action<XElement> edit = null, string delimiter = ",")
		{
			ProcessorInfo pi = Info(source, Schema(edit), delimiter);
			pi.FileProcessor();
			string[] lines = File.ReadAllLines(pi.DestFile);
			Assert.Equal(Header, lines[0]);
			return lines.Skip(1).ToArray();
		}

		/// <summary>
		/// Switches the schema's DeterminationModel to Complex. An amount's sign then comes from an
		/// indicator column instead of the amount itself.
		/// </summary>
		private static Action<XElement> Complex = c => c.Descendants("DeterminationModel").Single().SetAttributeValue("Model", "Complex");

		[Fact]
		public void LoadsSchemaIntoMappings()
		{
			ImportMappings im = Schema().GetConfigProperties();

			Assert.Equal(new[] { 2, 1, 3, 4, 5, 6 }, new[] { im.TrxType.SourceColumn, im.TrxDate.SourceColumn, im.Docnumber.SourceColumn,
				im.Description.SourceColumn, im.DepositAmount.SourceColumn, im.CheckAmount.SourceColumn });
			Assert.Equal("yyyy-MM-dd", im.DateIncommingFormat);
			Assert.True(im.SimpleTypeUsed);
			Assert.False(im.ComplexTypeUsed);
			Assert.Equal("Payments", im.SimpleModel.SimpleType.Negatives);
			Assert.Equal(5, im.SimpleModel.SimpleType.SourceColumn);
			Assert.Equal(new[] { "DEBIT CARD", "ATM" }, im.Translations.Withdrawl.Source);
			Assert.Equal(BankRecTypes.WDL, im.Translations.Withdrawl.BankRecType);
			Assert.Equal(new[] { "MEMO" }, im.ExcludedTypes);
		}

		[Fact]
		public void LoadsComplexModel()
		{
			ImportMappings im = Schema(Complex).GetConfigProperties();

			Assert.True(im.ComplexTypeUsed);
			Assert.False(im.SimpleTypeUsed);
			Assert.Equal(5, im.ComplexModel.SourceColumn);
			Assert.Equal(6, im.ComplexModel.Deposits.SourceColumn);
			Assert.Equal(new[] { "CR" }, im.ComplexModel.Deposits.Values);
			Assert.Equal(new[] { "DR" }, im.ComplexModel.Payments.Values);
		}

		[Fact]
		public void TranslationsDisabledAndExcludesMissingLeaveThemOut()
		{
			// Disabling Translations or removing them gives null. Removing ExcludedTypes, or
			// dropping its Enabled attribute, gives an empty list. Once the amount column's
			// Enabled attribute is gone, neither determination model is in use.
			ImportMappings im = Schema(c =>
			{
				c.Descendants("Translations").Single().SetAttributeValue("Enabled", "0");
				c.Descendants("ExcludedTypes").Remove();
			}).GetConfigProperties();

			Assert.Null(im.Translations);
			Assert.Empty(im.ExcludedTypes);

			im = Schema(c =>
			{
				c.Descendants("Translations").Remove();
				c.Element("TrxAmountColumn").SetAttributeValue("Enabled", null);
				c.Descendants("ExcludedTypes").Single().SetAttributeValue("Enabled", null);
			}).GetConfigProperties();

			Assert.Null(im.Translations);
			Assert.Empty(im.ExcludedTypes);
			Assert.False(im.SimpleTypeUsed || im.ComplexTypeUsed);
		}

		[Fact]
		public void UnknownDeterminationModelThrows()
		{
			ConfigFileInfo schema = Schema(c => c.Descendants("DeterminationModel").Single().SetAttributeValue("Model", "Other"));

			// Any model name other than the ones handled makes GetConfigProperties throw
			// OutOfRangeException.
			Assert.Throws<OutOfRangeException>(() => schema.GetConfigProperties());
		}

		[Fact]
		public void FormatsBankFile()
		{
			// header: true skips the first source line. The quoted description keeps its comma as
			// part of one field.
			ProcessorInfo pi = Info("Date,Type,Reference,Description,Amount\n"
				+ "2026-12-01,DEPOSIT,100234,\"Customer deposit, Contoso\",1500.00\n"
				+ "2026-12-02,CHECK,1045-ABCDEFGHIJKLMNOPQRS,Check 1045 Fabrikam Office Supplies Incorporated,-245.10\n"
				+ "2026-12-03,ATM,88213,Cash,-60.00\n"
				+ "2026-12-04,INTEREST,INT1204,Monthly interest,2.15\n"
				+ "2026-12-05,SERVICE FEE,FEE1205,Service fee,-12.00\n"
				+ "2026-12-06,TRANSFER,XF77,To savings,-500.00\n"
				+ "2026-12-07,ACH CREDIT,ACH5561,Northwind,820.40\n"
				+ "2026-12-08,MEMO,M1,Balance memo,0.00\n", Schema(), header: true);

			pi.FileProcessor();

			// Eight records are counted even though the excluded MEMO line writes nothing.
			// Negative amounts move to the payment column without their sign, the document number
			// is cut to 20 characters, the description to 30, and dates are rewritten as
			// month/day/year.
			Assert.Equal(8, pi.RecordsProcessed);
			Assert.Equal(new[] { Header,
				"DEP\t100234\t12/01/2026\t1500.00\t0\tCustomer deposit, Contoso",
				"CHK\t1045-ABCDEFGHIJKLMNO\t12/02/2026\t0\t245.10\tCheck 1045 Fabrikam Office Sup",
				"WDL\t88213\t12/03/2026\t0\t60.00\tCash",
				"INC\tINT1204\t12/04/2026\t2.15\t0\tMonthly interest",
				"DEC\tFEE1205\t12/05/2026\t0\t12.00\tService fee",
				"XFR\tXF77\t12/06/2026\t0\t500.00\tTo savings",
				"REC\tACH5561\t12/07/2026\t820.40\t0\tNorthwind" }, File.ReadAllLines(pi.DestFile));
		}

		[Fact]
		public void TabDelimitedFieldsAreNotQuoteEnclosedAndAreScrubbed()
		{
			// With a tab delimiter, the leading quote does not start an enclosed field, so the tab
			// after 77 still splits. Quotes, backticks and the accented character are dropped from
			// the description.
			string[] lines = Format("2026-12-01\tDEPOSIT\t\"77\tCaf\u00e9 `Corner`, \"north\"\t10.00\n", null, "\t");

			Assert.Equal(new[] { "DEP\t77\t12/01/2026\t10.00\t0\tCaf Corner, north" }, lines);
		}

		[Fact]
		public void MissingTranslationThrows()
		{
			// A type with no translation entry throws, and the message names that type.
			Exception e = Assert.Throws<OutOfRangeException>(() => Format("2026-12-01,WIRE,1,Wire,10.00\n"));

			Assert.Equal(string.Format(Messages.ExceptionInvalidTranslateParm1, "WIRE"), e.Message);
		}

		[Fact]
		public void TwoColumnAmounts()
		{
			// With the single amount column disabled, column 5 is read as the deposit and column 6
			// as the payment.
			string[] lines = Format("2026-12-01,DEPOSIT,1,In,100.00,\n2026-12-02,CHECK,2,Out,,40.25\n",
				c => c.Element("TrxAmountColumn").SetAttributeValue("Enabled", "0"));

			Assert.Equal(new[] { "DEP\t1\t12/01/2026\t100.00\t0\tIn", "CHK\t2\t12/02/2026\t0\t40.25\tOut" }, lines);
		}

		[Theory]
		[InlineData("-5.00", "5.00\t0")]
		[InlineData("5.00", "0\t5.00")]
		public void SimpleModelWithNegativeDeposits(string amount, string amounts)
		{
			// When Negatives is Deposits, -5.00 goes to the deposit column and a positive amount
			// goes to the payment column.
			string[] lines = Format("2026-12-01,DEPOSIT,1,X," + amount + "\n", c => c.Descendants("Negatives").Single().Value = "Deposits");

			Assert.Equal(new[] { "DEP\t1\t12/01/2026\t" + amounts + "\tX" }, lines);
		}

		[Theory]
		[InlineData("CR", "12.50\t0")]
		[InlineData("dr", "0\t12.50")]
		public void ComplexModelIndicatorFound(string indicator, string amounts)
		{
			// The indicator is matched against CR and DR regardless of case, so "dr" selects the
			// payment column.
			string[] lines = Format("2026-12-01,DEPOSIT,1,X,12.50," + indicator + "\n", Complex);

			Assert.Equal(new[] { "DEP\t1\t12/01/2026\t" + amounts + "\tX" }, lines);
		}

		[Fact]
		public void ComplexModelIndicatorNotFoundThrows()
		{
			Assert.Throws<OutOfRangeException>(() => Format("2026-12-01,DEPOSIT,1,X,12.50,ZZ\n", Complex));
		}

		[Fact]
		public void AppendKeepsTheImportFile()
		{
			ProcessorInfo pi = Info("2026-12-01,DEPOSIT,1,X,1.00\n", Schema());
			// AppendFile is set after Info, so the earlier content stays first and the new record
			// is added at the end.
			File.WriteAllText(pi.DestFile, "earlier\n");
			pi.AppendFile = true;

			pi.FileProcessor();

			string[] lines = File.ReadAllLines(pi.DestFile);
			Assert.Equal("earlier", lines.First());
			Assert.Equal("DEP\t1\t12/01/2026\t1.00\t0\tX", lines.Last());
		}

		[Fact]
		public void MissingSourceFileThrows()
		{
			ProcessorInfo pi = Info("", Schema());
			pi.SourceFile = Path.Combine(_dir, "none.csv");

			Assert.Throws<FileMissingException>(() => pi.FileProcessor());
		}

		[Fact]
		public void MalformedLineGoesToErrsFile()
		{
			ProcessorInfo pi = Info("2026-12-01,DEPOSIT,1,X,1.00\n2026-12-02,DEPOSIT,2,\"bad\"line,2.00\n2026-12-03,CHECK,3,Y,-3.00\n", Schema());
			// The WinForms Timer ticks inside the modal loop and closes every open form. The test
			// expects exactly one.
			int closed = 0;
			// ParseFile ends with a MessageBox: close it from inside its own modal loop
			using (Timer timer = new Timer() { Interval = 100 })
			{
				timer.Tick += (s, e) =>
				{
					foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
					{
						form.Close();
						closed++;
					}
				};
				timer.Start();
				pi.FileProcessor();
			}

			Assert.Equal(1, closed);
			// The line with a quote in the middle of a field goes to import_Errs.Txt with its
			// source line number. The import file keeps the header and the two good lines.
			Assert.Equal(new[] { "Line #: 2 - 2026-12-02,DEPOSIT,2,\"bad\"line,2.00" }, File.ReadAllLines(Path.Combine(_dir, "import_Errs.Txt")));
			Assert.Equal(3, File.ReadAllLines(pi.DestFile).Length);
		}
	}
}

/*
 * Converts a delimited bank export into a tab-separated file with a fixed six-column header.
 * FileProcessor loads ImportMappings from the config and passes them to ParseFile, which reads
 * each line with TextFieldParser, removes unwanted characters via ScrubStringArray, maps fields
 * through ResolveMapping, skips excluded types and writes the formatted row. Lines the parser
 * cannot split go to a sibling _Errs.Txt file and are reported in a message box at the end; any
 * other exception stops the run.
 */
using System;
using System.Windows.Forms;
using System.IO;
using System.Text;
using System.Reflection;
using Microsoft.VisualBasic.FileIO;
using DRAVONIX.Exceptions;
using ezBankRecFileFormatter.BAL;
using EvtaNex.Shared;
using ezBankRecFileFormatter.Shared;
using EvtaNex.ConfigProcessing;
using EvtaNex.FileIO;
using System.Text.RegularExpressions;

namespace ezBankRecFileFormatter
{
	public static class ProcessFiles
	{
		public static void FileProcessor(this ProcessorInfo processorInfo)
		{
			ImportMappings im = ConfigProcessing.GetConfigProperties(processorInfo.ConfigInfo);
			ParseFile(processorInfo, im);
		}

		public static void ParseFile(ProcessorInfo pi, ImportMappings imp)
		{
			RegexOptions options = RegexOptions.CultureInvariant | RegexOptions.IgnoreCase | RegexOptions.IgnorePatternWhitespace;
			// Matches any character outside printable ASCII (space to tilde) and single quote,
			// backtick or double quote; every match is deleted, so O'Brien becomes OBrien.
			Regex rgx = new Regex("[^ -~]|['`\"]", options);

			bool errFound = false;
			bool header = true;

			// For DestFile out\rec.txt the log is out\rec_Errs.Txt; it is deleted first because
			// the catch below only appends, so the log holds just this run's bad lines.
			string errPath = Path.Combine(Path.GetDirectoryName(pi.DestFile), Path.GetFileNameWithoutExtension(pi.DestFile) + "_Errs.Txt");
			if (File.Exists(errPath))
			{
				File.Delete(errPath);
			}

			// Check for an existing Source file
			if (!File.Exists(pi.SourceFile))
				throw new FileMissingException(pi.SourceFile + " - " + Messages.FileNotFoundError);

			if (!File.Exists(pi.DestFile))
			{
				File.Delete(pi.DestFile);
			}

			using (TextFieldParser tfp = new TextFieldParser(pi.SourceFile))
			{
				string TAB = char.ConvertFromUtf32(9);

				using (StreamWriter sw = new StreamWriter(pi.DestFile, pi.AppendFile))
				{
					ExportHeader(sw);
					
					tfp.TextFieldType = FieldType.Delimited;
					tfp.Delimiters = pi.Delimiter;
					// Quoted fields are honoured unless the first delimiter is a tab; Delimiter
					// needs at least one entry or this index throws.
					tfp.HasFieldsEnclosedInQuotes = pi.Delimiter[0] == TAB ? false : true;
					tfp.TrimWhiteSpace = true;

					DestinationRecord destRecord = new DestinationRecord();
					string[] currSourceRecord = new string[] { };

					while (!tfp.EndOfData)
					{
						try
						{
							StringBuilder sb1 = new StringBuilder();

							// Only the first line is skipped, and it is not counted in
							// RecordsProcessed.
							if (pi.HeaderIncluded && header)
							{
								// Not exporting anything
								tfp.ReadLine();			// Skip it
								header = false;
							}
							else
							{
								currSourceRecord = tfp.ReadFields();
								// Counted before the exclusion check, so excluded rows still add
								// to the total.
								pi.RecordsProcessed++;

								// Clean up Source record
								// Cleans up invalid characters that cause issues down the road in processing.
								currSourceRecord = currSourceRecord.ScrubStringArray(rgx);
								destRecord = currSourceRecord.ResolveMapping(imp);

								// Compares the raw source type before translation, so
								// ExcludedTypes must list values as they appear in the file.
								if (imp.ExcludedTypes.Contains(destRecord.TrxType))
								{
									continue;
								}

								sb1.Append(destRecord.TrxType.ToBankRecType(imp.Translations));
								sb1.Append(TAB);
								sb1.Append(destRecord.DocumentNumber);
								sb1.Append(TAB);
								// Parsed with the configured incoming format and always written as
								// MM/dd/yyyy.
								sb1.Append(destRecord.TrxDate.ToDateTime(imp.DateIncommingFormat).ToString("MM/dd/yyyy"));
								sb1.Append(TAB);
								sb1.Append(Common.ToNumeric(destRecord.DepositAmount));
								sb1.Append(TAB);
								sb1.Append(Common.ToNumeric(destRecord.PaymentAmount));
								sb1.Append(TAB);
								sb1.Append(destRecord.Description);

								//Exports the records to file.
								sw.WriteLine(sb1.ToString());
							}
						}
						catch (MalformedLineException)
						{
							// Opened for each bad line in append mode; parsing then continues with
							// the next line.
							using (StreamWriter swErr = new StreamWriter(errPath, true))
							{
								swErr.WriteLine("Line #: " + tfp.ErrorLineNumber + " - " + tfp.ErrorLine);
								errFound = true;
							}
						}
					}
					sw.Close();
				}
				tfp.Close();
			}

			if (errFound)
			{
				MessageBox.Show(string.Format(Messages.ParserErrorsFound, errPath));
			}
		}

		/// <summary>
		/// Exports the ezBankRec header
		/// </summary>
		public static void ExportHeader(StreamWriter sw)
		{
			// Column order matches the fields ParseFile appends per record; the header is written
			// on every run, including when AppendFile adds to an existing file.
			string TAB = char.ConvertFromUtf32(9);

			StringBuilder sb1 = new StringBuilder();
			sb1.Append("Type");
			sb1.Append(TAB);
			sb1.Append("DocumentNumber");
			sb1.Append(TAB);
			sb1.Append("TrxDate");
			sb1.Append(TAB);
			sb1.Append("DepositAmount");
			sb1.Append(TAB);
			sb1.Append("PaymentAmount");
			sb1.Append(TAB);
			sb1.Append("Description");

			sw.WriteLine(sb1.ToString());
		}

		/// <summary>
		/// All SourceColumn values are 1-based; a column of 0 or past the field count throws
		/// IndexOutOfRangeException.
		/// </summary>
		public static DestinationRecord ResolveMapping(this string[] record, ImportMappings imp)
		{
			DestinationRecord dest_record = new DestinationRecord();
			dest_record.TrxType = record[imp.TrxType.SourceColumn - 1];
			dest_record.TrxDate = record[imp.TrxDate.SourceColumn - 1];

			dest_record.DocumentNumber = record[imp.Docnumber.SourceColumn-1].Mid(0, 20);
			dest_record.Description = record[imp.Description.SourceColumn - 1].Mid(0,30);

			// ComplexTypeUsed is checked first, so it wins when both flags are set; with neither,
			// the DepositAmount and CheckAmount columns are copied as read, and ParseFile converts
			// them.
			if (imp.ComplexTypeUsed || imp.SimpleTypeUsed)
			{
				//COMPLEX - Two columns - Type(send zero amount), Amount

				// SIMPLE - Single column amount - positive and negative numbers
				if (imp.ComplexTypeUsed)
				{
					// A non-null TryParse result on the Deposits type column marks a deposit;
					// Payments is tried only if that fails. Either way the amount comes from
					// ComplexModel.SourceColumn and the other side is set to "0".
					if (imp.ComplexModel.Deposits.Values.TryParse(record[imp.ComplexModel.Deposits.SourceColumn - 1]) != null)
					{
						//Deposit
						dest_record.DepositAmount = record[imp.ComplexModel.SourceColumn - 1];
						dest_record.PaymentAmount = "0";
					}
					else if (imp.ComplexModel.Payments.Values.TryParse(record[imp.ComplexModel.Payments.SourceColumn - 1]) != null)
					{
						//Payment
						dest_record.PaymentAmount = record[imp.ComplexModel.SourceColumn - 1];
						dest_record.DepositAmount = "0";
					}
					else
					{
						throw new OutOfRangeException(record[imp.ComplexModel.Deposits.SourceColumn - 1] 
							+ record[imp.ComplexModel.Deposits.SourceColumn - 1] + ": " + Messages.ValueNotFound + " - " + MethodBase.GetCurrentMethod().Name.Trim());
					}
				}
				else
				{
					//Simple
					decimal tmp = Common.ToNumeric(record[imp.SimpleModel.SimpleType.SourceColumn - 1]);
					// Negatives names the side negative amounts belong to: with Negatives equal to
					// Payments, -12.50 gives payment 12.50 and 5 gives deposit 5; any other value
					// swaps the sides. Zero is not negative, so it becomes a deposit when
					// Negatives is Payments and a payment otherwise.
					if((tmp < 0) == (imp.SimpleModel.SimpleType.Negatives == Messages.PaymentsTag))
					{
						dest_record.PaymentAmount = Math.Abs(tmp).ToString();
						dest_record.DepositAmount = "0";
					}
					else
					{ 
						dest_record.PaymentAmount = "0";
						dest_record.DepositAmount = Math.Abs(tmp).ToString();
					}
				}
			}
			else
			{
				// Two distinct columns; Deposits and Payments
				dest_record.DepositAmount = record[imp.DepositAmount.SourceColumn - 1];
				dest_record.PaymentAmount = record[imp.CheckAmount.SourceColumn - 1];
			}

			return dest_record;

		}

		/// <summary>
		/// Removes / Replaces unicode characters
		/// </summary>
		public static string[] ScrubStringArray(this string[] strArray, Regex rgx)
		{
			// Returns a new array of the same length; the input array is not changed.
			return Array.ConvertAll<string, string>(strArray, delegate (string i) { return rgx.Replace(i, String.Empty); });
		}
	}
}

/*
 * Carries one run's settings into ParseFile; RecordsProcessed rises for each data line read,
 * header excluded.
 */
using EvtaNex.ConfigProcessing;

namespace ezBankRecFileFormatter
{
	public class ProcessorInfo
	{
		public ConfigFileInfo ConfigInfo { get; set; }
		public string SourceFile { get; set; }
		public string DestFile { get; set; }
		public string[] Delimiter { get; set; }
		public bool HeaderIncluded { get; set; }
		public bool AppendFile { get; set; }
		public int RecordsProcessed { get; set; }
	}
}

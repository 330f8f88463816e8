// Example for 002: formats a bank's export into the bank reconciliation's import file, as the add-in's import does.
// Usage: FileFormatter.exe <schema file> <source file> <destination file> <delimiter: , or tab> <header: true|false> <append: true|false>
using System;
using System.IO;
using EvtaNex.ConfigProcessing;
using ezBankRecFileFormatter;

namespace FileFormatter
{
	public static class Program
	{
		public static int Main(string[] args)
		{
			if (args.Length != 6)
			{
				Console.WriteLine("usage: FileFormatter.exe <schema file> <source file> <destination file> <delimiter: , or tab> <header: true|false> <append: true|false>");
				return 2;
			}

			if (!File.Exists(args[0]))
			{
				Console.WriteLine(Messages.InvalidConfigFile);
				return 1;
			}

			ProcessorInfo pi = new ProcessorInfo()
			{
				ConfigInfo = new ConfigFileInfo(args[0]),
				SourceFile = args[1],
				DestFile = Path.GetFullPath(args[2]),
				Delimiter = new string[] { args[3] == "tab" || args[3] == "\\t" ? "\t" : args[3] },
				HeaderIncluded = bool.Parse(args[4]),
				AppendFile = bool.Parse(args[5])
			};

			pi.FileProcessor();

			Console.WriteLine(string.Format(Messages.RecordsProcessesdParm1, pi.RecordsProcessed));
			return 0;
		}
	}
}

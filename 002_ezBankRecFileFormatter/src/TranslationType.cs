/*
 * Maps a list of source type strings to one BankRecTypes value.
 */
using System.Collections.Generic;

namespace ezBankRecFileFormatter
{
	public class TranslationType
	{
		public List<string> Source { get; set; }
		public BankRecTypes BankRecType { get; set; }
	}
}

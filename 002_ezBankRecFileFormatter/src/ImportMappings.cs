/*
 * Parsed schema settings read by ResolveMapping and ParseFile: 1-based source columns per field,
 * which amount model applies, type translations, excluded raw types and the incoming date format.
 */
using System.Collections.Generic;

namespace ezBankRecFileFormatter
{
	public class ImportMappings
	{
		public Mapping TrxType { get; set; }
		public Mapping Docnumber { get; set; }
		public Mapping TrxDate { get; set; }
		public Mapping DepositAmount { get; set; }
		public Mapping CheckAmount { get; set; }
		public Mapping Description { get; set; }

		public bool ComplexTypeUsed { get; set; }
		public bool SimpleTypeUsed { get; set; }

		public ComplexModel ComplexModel { get; set; }
		public SimpleModel SimpleModel { get; set; }

		public Translations Translations { get; set; }

		public List<string> ExcludedTypes { get; set; }

		public string DateIncommingFormat { get; set; }


		public ImportMappings()
		{
			// Starts empty so the Contains check in ParseFile has a list even when nothing is
			// excluded.
			ExcludedTypes = new List<string>();
		}
	}
}

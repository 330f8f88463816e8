/*
 * Pairs a 1-based source column with a destination field type.
 */
using ezBankRecFileFormatter.Shared;

namespace ezBankRecFileFormatter
{
	public class Mapping
	{
		public int SourceColumn { get; set; }
		public FieldTypes DestColumn { get; set; }

	}
}

/*
 * Wraps the single-column amount settings used by ResolveMapping's simple branch.
 */
namespace ezBankRecFileFormatter
{
	public class SimpleModel
	{
		public SimpleType SimpleType { get; set; }
	}
}

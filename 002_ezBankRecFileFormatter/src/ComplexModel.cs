/*
 * Two-column amount model: deposit and payment type values, plus the amount column.
 */
namespace ezBankRecFileFormatter
{
	public class ComplexModel
	{
		public ComplexType Deposits { get; set; }
		public ComplexType Payments { get; set; }
		public int SourceColumn { get; set; }
	}
}

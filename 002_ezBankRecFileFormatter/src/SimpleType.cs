namespace ezBankRecFileFormatter
{
	/// <summary>
	/// Models the simple type, an amount in a single column
	/// </summary>
	public class SimpleType
	{
		public string Negatives { get; set; }
		public int SourceColumn { get; set; }
	}
}

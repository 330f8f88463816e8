using System.Collections.Generic;

namespace ezBankRecFileFormatter
{
	/// <summary>
	/// Models the complex type, DEP, DRA, etc
	/// </summary>
	public class ComplexType
	{
		public int SourceColumn { get; set; }
		public List<string> Values { get; set; }
	}
}

/*
 * Holds one output row as strings filled by ResolveMapping; Clone returns a shallow
 * MemberwiseClone copy.
 */
using System;

namespace ezBankRecFileFormatter
{
	public class DestinationRecord : ICloneable
	{
		public string TrxType { get; set; }
		public string DocumentNumber { get; set; }
		public string TrxDate { get; set; }
		public string DepositAmount { get; set; }
		public string PaymentAmount { get; set; }
		public string Description { get; set; }

		public object Clone()
		{
			return this.MemberwiseClone();
		}
	}
}

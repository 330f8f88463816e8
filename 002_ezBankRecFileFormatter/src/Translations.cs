/*
 * Groups the seven type translations and lets callers iterate them as a sequence of
 * TranslationType. The enumerator yields the properties directly, so the sequence always has seven
 * entries.
 */
using System.Collections;
using System.Collections.Generic;

namespace ezBankRecFileFormatter
{
	public class Translations : IEnumerable<TranslationType>
	{
		public TranslationType Increase { get; set; }
		public TranslationType Deposit { get; set; }
		public TranslationType Receipt { get; set; }
		public TranslationType Check { get; set; }
		public TranslationType Decrease { get; set; }
		public TranslationType Withdrawl { get; set; }
		public TranslationType Transfer { get; set; }

		/// <summary>
		/// Yields in a fixed order with Deposit before Increase; any property not set is yielded as
		/// null.
		/// </summary>
		public IEnumerator<TranslationType> GetEnumerator()
		{
			yield return Deposit;
			yield return Increase;
			yield return Receipt;
			yield return Check;
			yield return Decrease;
			yield return Withdrawl;
			yield return Transfer;
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return GetEnumerator();
		}
	}
}

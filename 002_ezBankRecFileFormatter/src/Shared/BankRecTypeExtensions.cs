// Written for this repository: the conversion of a bank's transaction type that ProcessFiles.cs calls and no file holds.
using System;
using System.Linq;
using DRAVONIX.Exceptions;

namespace ezBankRecFileFormatter.Shared
{
	public static class BankRecTypeExtensions
	{
		/// <summary>
		/// The BankRec type (DEP, INC, REC, CHK, DEC, WDL, XFR) of a bank's type: through the translations, else the type itself
		/// </summary>
		public static string ToBankRecType(this string bankType, Translations translations)
		{
			if (translations != null)
			{
				foreach (TranslationType translation in translations)
				{
					if (translation.Source.Exists(s => String.Equals(s, bankType, StringComparison.OrdinalIgnoreCase)))
						return translation.BankRecType.ToString();
				}
			}

			if (Enum.GetNames(typeof(BankRecTypes)).Contains(bankType))
				return bankType;

			throw new OutOfRangeException(string.Format(Messages.ExceptionInvalidTranslateParm1, bankType));
		}
	}
}

// Written for this repository: the author's shared library (EvtaNex) is not part of it. These are the members of
// EvtaNex.Shared that 002 calls (callers: BAL/ConfigProcessing.cs, ProcessFiles.cs). Common.ToNumeric is the one of
// EvtaNex/Shared/Common.vb.
using System;
using System.Globalization;

namespace EvtaNex.Shared
{
	public static class StringExtensions
	{
		/// <summary>
		/// "0" for a blank value
		/// </summary>
		public static string BlankToZero(this string value)
		{
			return String.IsNullOrWhiteSpace(value) ? "0" : value;
		}

		public static int ToInt(this string value)
		{
			return Int32.Parse(value.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture);
		}

		/// <summary>
		/// A flag: a number (non-zero is true) or true/false
		/// </summary>
		public static bool ToBool(this string value)
		{
			int number;
			if (Int32.TryParse(value.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, out number))
				return number != 0;
			return Boolean.Parse(value.Trim());
		}

		/// <summary>
		/// At most length characters from the zero-based start
		/// </summary>
		public static string Mid(this string value, int start, int length)
		{
			if (value == null || start >= value.Length)
				return String.Empty;
			return value.Substring(start, Math.Min(length, value.Length - start));
		}

		/// <summary>
		/// The date written in the given format (any format when none is given)
		/// </summary>
		public static DateTime ToDateTime(this string value, string format)
		{
			if (String.IsNullOrWhiteSpace(format))
				return DateTime.Parse(value.Trim(), CultureInfo.InvariantCulture);
			return DateTime.ParseExact(value.Trim(), format, CultureInfo.InvariantCulture);
		}
	}
}

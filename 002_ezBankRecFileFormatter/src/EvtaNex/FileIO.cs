// Written for this repository: the author's shared library (EvtaNex) is not part of it. This is the member of
// EvtaNex.FileIO that 002 calls (caller: ProcessFiles.cs, the complex amount model).
using System;
using System.Collections.Generic;

namespace EvtaNex.FileIO
{
	public static class ListExtensions
	{
		/// <summary>
		/// The entry of the list equal to the value (case ignored); null when none is
		/// </summary>
		public static string TryParse(this List<string> list, string value)
		{
			return list.Find(s => String.Equals(s, value == null ? null : value.Trim(), StringComparison.OrdinalIgnoreCase));
		}
	}
}

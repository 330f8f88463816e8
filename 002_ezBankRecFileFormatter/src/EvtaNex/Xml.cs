// Written for this repository: the author's shared library (EvtaNex) is not part of it. These are the members of
// EvtaNex.Xml that 002 calls (callers: BAL/ConfigProcessing.cs, which reaches the sequence helpers Elements and
// Attributes through this namespace, not through System.Xml.Linq).
using System.Collections.Generic;
using System.Linq;
using System.Xml.Linq;

namespace EvtaNex.Xml
{
	public static class XmlExtensions
	{
		public static IEnumerable<XElement> Elements(this IEnumerable<XElement> elements)
		{
			return System.Xml.Linq.Extensions.Elements(elements);
		}

		public static IEnumerable<XElement> Elements(this IEnumerable<XElement> elements, XName name)
		{
			return System.Xml.Linq.Extensions.Elements(elements, name);
		}

		public static IEnumerable<XAttribute> Attributes(this IEnumerable<XElement> elements, XName name)
		{
			return System.Xml.Linq.Extensions.Attributes(elements, name);
		}

		/// <summary>
		/// True when the element is missing or holds no child of that name
		/// </summary>
		public static bool IsNull(this XElement element, string childName)
		{
			return element == null || element.Element(childName) == null;
		}

		/// <summary>
		/// The values of the children of that name
		/// </summary>
		public static List<string> ToList(this IEnumerable<XElement> elements, string childName)
		{
			return Elements(elements, childName).Select(e => e.Value.Trim()).ToList();
		}
	}
}

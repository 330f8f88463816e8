// Written for this repository: the author's shared library (EvtaNex) is not part of it. These are the members of
// EvtaNex.ConfigProcessing that 002 calls: the loaded schema file and its GetConfigInfo look-ups (callers: BAL/ConfigProcessing.cs).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml.Linq;

namespace EvtaNex.ConfigProcessing
{
	/// <summary>
	/// A loaded schema (config) file
	/// </summary>
	public class ConfigFileInfo
	{
		private readonly XDocument _document;

		public ConfigFileInfo(string fileName)
		{
			_document = XDocument.Load(fileName);
		}

		/// <summary>
		/// The value of the child element under the first element of that name; blank when missing, unless required
		/// </summary>
		public string GetConfigInfo(string element, string child, bool required)
		{
			XElement value = _document.Descendants(element).Elements(child).FirstOrDefault();
			if (value == null && required)
				throw new Exception(ezBankRecFileFormatter.Messages.ExceptionConfigFileMissingTag + ": " + element + "/" + child);
			return value == null ? String.Empty : value.Value.Trim();
		}

		/// <summary>
		/// The elements of that name found under the elements named parent
		/// </summary>
		public IEnumerable<XElement> GetConfigInfo(string parent, string element)
		{
			return _document.Descendants(parent).Descendants(element);
		}

		/// <summary>
		/// The value of an attribute of the first element of that name within the scope; blank when missing
		/// </summary>
		public string GetConfigInfo(IEnumerable<XElement> scope, string element, string attribute)
		{
			XAttribute value = scope.Descendants(element).Attributes(attribute).FirstOrDefault();
			return value == null ? String.Empty : value.Value.Trim();
		}

		/// <summary>
		/// The elements of that name
		/// </summary>
		public IEnumerable<XElement> GetConfigInfo(string element)
		{
			return _document.Descendants(element);
		}
	}
}

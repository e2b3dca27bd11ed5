// Stand-in for the vendor control library (not its code): an HTML start tag and its attributes.
using System;
using System.Collections.Generic;
namespace Infragistics.Documents.Reports.HTML
{
	/// <summary>
	/// Attribute names match in any case; the number and colour forms return the default when a
	/// value is missing or unparsable.
	/// </summary>
	public class StartTag : Element
	{
		internal readonly Dictionary<string, string> Attributes = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);

		public StartTag(string name)
			: base(ElementType.StartTag)
		{
			this.Name = name;
		}

		public string Name { get; private set; }

		public string GetAttribute(string name, string defaultValue)
		{
			string value;
			return this.Attributes.TryGetValue(name, out value) ? value : defaultValue;
		}

		public int GetAttribute(string name, int defaultValue)
		{
			int value;
			return int.TryParse(this.GetAttribute(name, (string)null), out value) ? value : defaultValue;
		}

		/// <summary>A colour given by name or as #RRGGBB.</summary>
		public Infragistics.Documents.Reports.Graphics.Color GetAttribute(string name, Infragistics.Documents.Reports.Graphics.Color defaultValue)
		{
			string value = this.GetAttribute(name, (string)null);
			if (string.IsNullOrEmpty(value))
				return defaultValue;
			try
			{
				return new Infragistics.Documents.Reports.Graphics.Color(System.Drawing.ColorTranslator.FromHtml(value));
			}
			catch (Exception)
			{
				return defaultValue;
			}
		}
	}
}

// Stand-in for the vendor control library (not its code): reads an HTML file piece by piece: tags with their attributes, text, entities and whitespace.
using System.IO;
using System.Text.RegularExpressions;
namespace Infragistics.Documents.Reports.HTML
{
	/// <summary>
	/// Reads the whole text at once and returns whitespace runs, entities up to ';', tags up to
	/// '&gt;' and single words. Entities keep no text, and &lt;!…&gt; and &lt;?…&gt; tags come back
	/// as Unknown.
	/// </summary>
	public class Reader
	{
		private readonly string html;
		private int position;

		public Reader(TextReader reader)
		{
			this.html = reader.ReadToEnd();
		}

		/// <summary>The next piece, or null at the end.</summary>
		public Element Next()
		{
			if (this.position >= this.html.Length)
				return null;
			char c = this.html[this.position];
			int start = this.position;
			if (char.IsWhiteSpace(c))
			{
				while (this.position < this.html.Length && char.IsWhiteSpace(this.html[this.position]))
					this.position++;
				return new Element(ElementType.Whitespace);
			}
			if (c == '&')
			{
				int end = this.html.IndexOf(';', start);
				this.position = end < 0 ? this.html.Length : end + 1;
				return new Element(ElementType.Entity);
			}
			if (c == '<')
			{
				int end = this.html.IndexOf('>', start);
				this.position = end < 0 ? this.html.Length : end + 1;
				string tag = this.html.Substring(start + 1, this.position - start - 2).Trim();
				if (tag.StartsWith("/"))
					return new EndTag(tag.Substring(1).Trim());
				if (tag.StartsWith("!") || tag.StartsWith("?") || tag.Length == 0)
					return new Element(ElementType.Unknown);
				Match name = Regex.Match(tag, @"^[^\s/]+");
				StartTag startTag = new StartTag(name.Value);
				foreach (Match attribute in Regex.Matches(tag.Substring(name.Length), @"([\w-]+)\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s""'>/]+))"))
					startTag.Attributes[attribute.Groups[1].Value] = attribute.Groups[2].Success ? attribute.Groups[2].Value : attribute.Groups[3].Success ? attribute.Groups[3].Value : attribute.Groups[4].Value;
				return startTag;
			}
			while (this.position < this.html.Length && "<&".IndexOf(this.html[this.position]) < 0 && !char.IsWhiteSpace(this.html[this.position]))
				this.position++;
			return new Content(this.html.Substring(start, this.position - start));
		}
	}
}

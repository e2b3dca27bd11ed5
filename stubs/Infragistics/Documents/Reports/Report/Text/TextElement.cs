// Stand-in for the vendor control library (not its code): a text element of a report.
using System.Text;

namespace Infragistics.Documents.Reports.Report.Text
{
	internal class TextElement : ReportElement, IText
	{
		private readonly StringBuilder content = new StringBuilder();

		public Style Style { get; set; }
		public TextElement()
		{
		}

		internal TextElement(string content)
		{
			this.content.Append(content);
		}

		private TextAlignment alignment;

		/// <summary>The alignment set (null: the cell's).</summary>
		internal TextAlignment RawAlignment
		{
			get { return this.alignment; }
		}

		public TextAlignment Alignment
		{
			get { return this.alignment ?? (this.alignment = new TextAlignment()); }
			set { this.alignment = value; }
		}

		public float Interval { get; set; }
		public Indents Indents { get; set; } = new Indents();
		public FirstLetter FirstLetter { get; set; }
		public TextHeading Heading { get; set; }

		/// <summary>Images added inline (kept; the text is written).</summary>
		internal readonly System.Collections.Generic.List<Infragistics.Documents.Reports.Graphics.Image> Images = new System.Collections.Generic.List<Infragistics.Documents.Reports.Graphics.Image>();
		internal float X { get; set; }
		internal float Y { get; set; }
		internal int Rotation { get; set; }

		internal string Content
		{
			get { return this.content.ToString(); }
		}

		public void AddContent(string text)
		{
			this.content.Append(text);
		}

		/// <summary>The linked texts and their links (the PDF writer makes each text a link to its address).</summary>
		internal System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<string, Hyperlink>> Links = new System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<string, Hyperlink>>();

		public void AddContent(string text, Hyperlink hyperlink)
		{
			this.content.Append(text);
			if (hyperlink != null)
				this.Links.Add(new System.Collections.Generic.KeyValuePair<string, Hyperlink>(text, hyperlink));
		}

		/// <summary>The parts of the content added with a style of their own: where each starts in the content, its length and the style (the PDF writer writes them in it).</summary>
		internal System.Collections.Generic.List<System.Tuple<int, int, Style>> Runs = new System.Collections.Generic.List<System.Tuple<int, int, Style>>();

		public void AddContent(string text, Style style)
		{
			System.Tuple<int, int, Style> last = this.Runs.Count > 0 ? this.Runs[this.Runs.Count - 1] : null;
			if (style != null && !string.IsNullOrEmpty(text))
			{
				// A text that goes on the run before it in the same style lengthens that run.
				if (last != null && last.Item3 == style && last.Item1 + last.Item2 == this.content.Length)
					this.Runs[this.Runs.Count - 1] = System.Tuple.Create(last.Item1, last.Item2 + text.Length, style);
				else
					this.Runs.Add(System.Tuple.Create(this.content.Length, text.Length, style));
			}
			this.content.Append(text);
		}

		public void AddContent(string text, Style style, Hyperlink hyperlink)
		{
			this.AddContent(text, style);
			if (hyperlink != null)
				this.Links.Add(new System.Collections.Generic.KeyValuePair<string, Hyperlink>(text, hyperlink));
		}

		public void AddContent(char ch, Style style)
		{
			this.AddContent(ch.ToString(), style);
		}

		public void AddContent(char ch, Style style, Hyperlink hyperlink)
		{
			this.AddContent(ch.ToString(), style, hyperlink);
		}

		public void AddContent(Infragistics.Documents.Reports.Graphics.Image image, Infragistics.Documents.Reports.Graphics.Size size)
		{
			this.Images.Add(image);
		}

		public void AddContent(Infragistics.Documents.Reports.Graphics.Image image, Infragistics.Documents.Reports.Graphics.Size size, ImageAlignment alignment, Hyperlink hyperlink)
		{
			this.Images.Add(image);
		}

		public void AddContent(Infragistics.Documents.Reports.Graphics.Image image, Infragistics.Documents.Reports.Graphics.Size size, Indents indents, ImageAlignment alignment)
		{
			this.Images.Add(image);
		}

		/// <summary>Content with markup; the stand-in writes it as it is.</summary>
		public void AddRichContent(string content)
		{
			this.content.Append(content);
		}

		public void AddLineBreak()
		{
			this.content.Append('\n');
		}

		/// <summary>Where the content holds page numbers: each is a "#" that the PDF writer writes as the number of the page.</summary>
		internal System.Collections.Generic.List<int> PageNumberPositions { get; } = new System.Collections.Generic.List<int>();

		/// <summary>The page number ("#" in the content, see PageNumberPositions).</summary>
		public void AddPageNumber()
		{
			this.PageNumberPositions.Add(this.content.Length);
			this.content.Append('#');
		}

		public void AddPageNumber(PageNumberFormat format)
		{
			this.AddPageNumber();
		}

		/// <summary>A place links inside the document go to ("#" and the name).</summary>
		public void AddTarget(string name)
		{
			this.TargetNames.Add(name);
		}

		/// <summary>The names of the targets at the text.</summary>
		internal readonly System.Collections.Generic.List<string> TargetNames = new System.Collections.Generic.List<string>();

		public void AddTarget(string name, string text)
		{
			this.content.Append(text);
			this.Targets.Add(text);
		}

		/// <summary>The texts of the targets added (an index lists them).</summary>
		internal readonly System.Collections.Generic.List<string> Targets = new System.Collections.Generic.List<string>();

		public void ApplyPattern(TextPattern pattern)
		{
			pattern.Apply(this);
		}
	}
}

// Stand-in for the vendor control library (not its code): the font settings of an appearance.
namespace Infragistics.Win
{
	/// <summary>Expandable in a property grid, so that a look's font can be set there.</summary>
	[System.ComponentModel.TypeConverter(typeof(System.ComponentModel.ExpandableObjectConverter))]
	public class FontData
	{
		private string name;

		/// <summary>The font's name; a change draws the owning appearance's control again.</summary>
		public string Name
		{
			get { return this.name; }
			set { if (this.name == value) return; this.name = value; if (this.Owner != null) this.Owner.OnChanged(); }
		}

		/// <summary>The appearance these settings belong to, if any.</summary>
		internal AppearanceBase Owner;
		private float sizeInPoints;

		/// <summary>The font's size; a change draws the owning appearance's control again.</summary>
		public float SizeInPoints
		{
			get { return this.sizeInPoints; }
			set { if (this.sizeInPoints == value) return; this.sizeInPoints = value; if (this.Owner != null) this.Owner.OnChanged(); }
		}

		/// <summary>The styles as text ("True", "False", "Default"), as designers set them: each sets and reads its style below; a text naming none is Default.</summary>
		public string BoldAsString { get { return this.Bold.ToString(); } set { this.Bold = Parse(value); } }
		public string ItalicAsString { get { return this.Italic.ToString(); } set { this.Italic = Parse(value); } }
		public string StrikeoutAsString { get { return this.Strikeout.ToString(); } set { this.Strikeout = Parse(value); } }
		public string UnderlineAsString { get { return this.Underline.ToString(); } set { this.Underline = Parse(value); } }
		private DefaultableBoolean bold, italic, underline, strikeout;

		/// <summary>The font's styles; a change draws the owning appearance's control again.</summary>
		public DefaultableBoolean Bold { get { return this.bold; } set { this.SetStyle(ref this.bold, value); } }
		public DefaultableBoolean Italic { get { return this.italic; } set { this.SetStyle(ref this.italic, value); } }
		public DefaultableBoolean Underline { get { return this.underline; } set { this.SetStyle(ref this.underline, value); } }
		public DefaultableBoolean Strikeout { get { return this.strikeout; } set { this.SetStyle(ref this.strikeout, value); } }

		private void SetStyle(ref DefaultableBoolean style, DefaultableBoolean value)
		{
			if (style == value)
				return;
			style = value;
			if (this.Owner != null)
				this.Owner.OnChanged();
		}

		private static DefaultableBoolean Parse(string text)
		{
			DefaultableBoolean value;
			System.Enum.TryParse(text, true, out value);
			return value;
		}

		/// <summary>A copy of these settings (used when an appearance is cloned).</summary>
		internal FontData Copy()
		{
			return (FontData)this.MemberwiseClone();
		}

		/// <summary>Whether the font has this font data applied to the base font (name, size, bold).</summary>
		public bool IsSameFont(System.Drawing.Font baseFont, System.Drawing.Font font)
		{
			if (font == null || baseFont == null)
				return false;
			string name = string.IsNullOrEmpty(this.Name) ? baseFont.Name : this.Name;
			float size = this.SizeInPoints > 0 ? this.SizeInPoints : baseFont.SizeInPoints;
			bool bold = this.Bold == DefaultableBoolean.True || (this.Bold != DefaultableBoolean.False && baseFont.Bold);
			return font.Name == name && font.SizeInPoints == size && font.Bold == bold;
		}
	}
}

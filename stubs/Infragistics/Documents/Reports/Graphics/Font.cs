// Stand-in for the vendor control library (not its code): a report text font.
namespace Infragistics.Documents.Reports.Graphics
{
	public class Font
	{
		private System.Drawing.Font font;

		public Font(System.Drawing.Font font)
		{
			this.font = font;
		}

		public Font(string name, float size)
			: this(name, size, FontStyle.Regular)
		{
		}

		public Font(string name, float size, FontStyle style)
			: this(new System.Drawing.Font(name, size, (System.Drawing.FontStyle)(int)style, System.Drawing.GraphicsUnit.Point))
		{
			this.requestedName = name;
		}

		/// <summary>The name asked for (the system may stand another family in).</summary>
		private readonly string requestedName;

		/// <summary>A font read from a local font file (measured and drawn on screen with the file's family; the document embeds the file's face).</summary>
		public Font(string name, float size, FontStyle style, string fileName)
			: this(FromFile(fileName, size, style))
		{
			this.requestedName = name;
			this.FileName = fileName;
		}

		/// <summary>The families read from local font files; kept for the life of the program.</summary>
		private static readonly System.Drawing.Text.PrivateFontCollection LocalFonts = new System.Drawing.Text.PrivateFontCollection();

		private static System.Drawing.Font FromFile(string fileName, float size, FontStyle style)
		{
			string path = System.IO.Path.GetFullPath(fileName);
			if (!System.IO.File.Exists(path))
				throw new System.IO.FileNotFoundException("The font file was not found.", fileName);
			lock (LocalFonts)
			{
				LocalFonts.AddFontFile(path);
				System.Drawing.FontFamily family = LocalFonts.Families[LocalFonts.Families.Length - 1];
				System.Drawing.FontStyle wanted = (System.Drawing.FontStyle)(int)style;
				foreach (System.Drawing.FontStyle candidate in new[] { wanted, System.Drawing.FontStyle.Regular, System.Drawing.FontStyle.Italic, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Italic })
					if (family.IsStyleAvailable(candidate))
						return new System.Drawing.Font(family, size, candidate, System.Drawing.GraphicsUnit.Point);
				return new System.Drawing.Font(family, size, wanted, System.Drawing.GraphicsUnit.Point);
			}
		}

		public string FileName { get; private set; }

		public FontPreferences Preferences { get; } = new FontPreferences();

		public string Name { get { return this.requestedName ?? this.font.Name; } }
		public float Size { get { return this.font.SizeInPoints; } }
		public bool Bold
		{
			get { return this.font.Bold; }
			set { this.SetStyle(System.Drawing.FontStyle.Bold, value); }
		}

		public bool Italic
		{
			get { return this.font.Italic; }
			set { this.SetStyle(System.Drawing.FontStyle.Italic, value); }
		}

		public bool Underline
		{
			get { return this.font.Underline; }
			set { this.SetStyle(System.Drawing.FontStyle.Underline, value); }
		}

		/// <summary>Turns a style on or off (the font is made again with the new style).</summary>
		private void SetStyle(System.Drawing.FontStyle style, bool on)
		{
			System.Drawing.FontStyle styles = on ? this.font.Style | style : this.font.Style & ~style;
			this.font = new System.Drawing.Font(this.font.FontFamily, this.font.Size, styles, this.font.Unit);
		}

		/// <summary>Marks the font as shared; the stand-in keeps it as it is.</summary>
		public void Seal()
		{
		}

		public System.Drawing.Font ToNative()
		{
			return this.font;
		}
	}
}

// Stand-in for the vendor control library (not its code): finds the faces of a report's fonts for PDFsharp. A font read
// from a local font file is embedded from that file; every other font is found by PDFsharp's failsafe resolver.
using System;
using System.Collections.Concurrent;
using System.IO;
using PdfSharp.Drawing;
using PdfSharp.Fonts;

namespace Infragistics.Documents.Reports.Report
{
	internal sealed class LocalFontResolver : IFontResolver
	{
		/// <summary>The faces read from local font files, by the files' full paths (the family names they are asked by).</summary>
		private static readonly ConcurrentDictionary<string, XGlyphTypeface> Files = new ConcurrentDictionary<string, XGlyphTypeface>(StringComparer.OrdinalIgnoreCase);

		private readonly IFontResolver others = new PdfSharp.Snippets.Font.FailsafeFontResolver();

		/// <summary>Reads the font file once; returns the family name that finds its face.</summary>
		public static string Add(string fileName)
		{
			string path = Path.GetFullPath(fileName);
			Files.GetOrAdd(path, file => new XGlyphTypeface(XFontSource.GetOrCreateFrom(File.ReadAllBytes(file))));
			return path;
		}

		/// <summary>A local file's face, drawn bold or italic where the file holds no such face.</summary>
		public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic)
		{
			XGlyphTypeface face;
			if (!Files.TryGetValue(familyName, out face))
				return this.others.ResolveTypeface(familyName, isBold, isItalic);
			return new FontResolverInfo(familyName, isBold && !face.IsBold, isItalic && !face.IsItalic);
		}

		public byte[] GetFont(string faceName)
		{
			XGlyphTypeface face;
			return Files.TryGetValue(faceName, out face) ? face.FontSource.Bytes : this.others.GetFont(faceName);
		}
	}
}

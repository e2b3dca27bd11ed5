// Stand-in for the vendor control library (not its code): writes formatted text into a Word document.
using System.Text.RegularExpressions;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinFormattedText.WordWriter
{
	public class UltraFormattedTextWordWriter
	{
		/// <summary>Writes the formatted text's plain text into the paragraph open in the writer: line breaks kept, tags dropped, entities decoded.</summary>
		public void Export(string formattedText, WordDocumentWriter writer)
		{
			if (string.IsNullOrEmpty(formattedText))
				return;
			string text = Regex.Replace(formattedText, @"<br\s*/?>", "\n", RegexOptions.IgnoreCase);
			text = System.Net.WebUtility.HtmlDecode(Regex.Replace(text, "<[^>]*>", string.Empty));
			string[] lines = text.Split('\n');
			for (int i = 0; i < lines.Length; i++)
			{
				if (i > 0)
					writer.AddNewLine();
				writer.AddTextRun(lines[i]);
			}
		}
	}
}

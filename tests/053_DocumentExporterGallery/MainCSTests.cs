/*
 * Runs the document exporter gallery's button handlers on a real form and reads the PDFs they
 * write with PdfSharp. The class fixture switches the current directory to a new temporary folder
 * and, if needed, copies the built resources to where the program looks for them. Both changes are
 * undone when the tests finish. Press invokes one handler while a timer closes any modal dialogs
 * it opens and records their titles. Texts and PageTexts then pull the strings out of each page's
 * content stream for the assertions.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text;
using System.Windows.Forms;
using PdfSharp.Pdf;
using PdfSharp.Pdf.Advanced;
using PdfSharp.Pdf.Content;
using PdfSharp.Pdf.Content.Objects;
using PdfSharp.Pdf.IO;
using Xunit;
using Main = Infragistics.Guidance.Documents.Main;
using Strings = Infragistics.Guidance.Documents.Strings;

namespace DocumentExporterGalleryCS.Tests
{
	/// <summary>
	/// The C# copy reads its files from the start path less a trailing "bin", then "Resources\...":
	/// a copy of the built gallery's Resources is put there while the tests run; documents are
	/// written to a working folder of their own.
	/// </summary>
	public class GalleryCSFixture : IDisposable
	{
		private readonly string oldDirectory = Environment.CurrentDirectory;
		private readonly string root = Path.Combine(Path.GetTempPath(), "hw-gallerycs-" + Guid.NewGuid().ToString("N"));
		/// <summary>
		/// TrimEnd strips any trailing 'b', 'i' and 'n' characters. For example, ".../App/bin"
		/// becomes ".../App/", and adding "Resources" gives ".../App/Resources".
		/// </summary>
		private readonly string startupResources = Application.StartupPath.TrimEnd('b', 'i', 'n') + "Resources";
		private readonly bool createdStartupResources;

		public GalleryCSFixture()
		{
			string resources = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(typeof(GalleryCSFixture).Assembly.Location), "../../../Samples/bin/053_DocumentExporterGalleryCS/Resources"));
			Directory.CreateDirectory(this.root);
			// Documents are written relative to the current directory, so each run writes into its
			// own temporary root.
			Environment.CurrentDirectory = this.root;
			// An existing Resources folder is left alone. Only a folder created here is deleted
			// again in Dispose.
			if (!Directory.Exists(this.startupResources))
			{
				Directory.CreateDirectory(this.startupResources);
				foreach (string file in Directory.GetFiles(resources))
					File.Copy(file, Path.Combine(this.startupResources, Path.GetFileName(file)));
				this.createdStartupResources = true;
			}
		}

		public void Dispose()
		{
			Environment.CurrentDirectory = this.oldDirectory;
			if (this.createdStartupResources)
				Directory.Delete(this.startupResources, true);
			Directory.Delete(this.root, true);
		}
	}

	public class MainCSTests : IClassFixture<GalleryCSFixture>
	{
		/// <summary>Calls the button's handler on a shown form, closing the dialogs it shows; returns the dialogs' texts.</summary>
		private static List<string> Press(string handler, out string file)
		{
			List<string> shown = new List<string>();
			Main form = new Main();
			// The report path is resolved against the temporary current directory. Any old file is
			// deleted so that File.Exists afterwards reflects only this call.
			file = Path.GetFullPath(form.ReportFileName);
			if (File.Exists(file))
				File.Delete(file);
			// A WinForms timer ticks on the UI thread while a modal dialog runs its own message
			// loop. Every 100 ms it cancels and closes each modal form and keeps its title, which
			// lets the handler call return.
			Timer closer = new Timer { Interval = 100 };
			closer.Tick += (s, e) =>
			{
				foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => f.Modal).ToList())
				{
					shown.Add(open.Text);
					open.DialogResult = DialogResult.Cancel;
					open.Close();
				}
			};
			try
			{
				form.Show();
				closer.Start();
				// The handler gets the form as sender and empty event args, as from a button
				// click.
				typeof(Main).GetMethod(handler, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(form, new object[] { form, EventArgs.Empty });
			}
			finally
			{
				// The timer is disposed and the form closed even when the handler throws.
				closer.Dispose();
				form.Close();
			}
			return shown;
		}

		private static string Texts(string file)
		{
			StringBuilder result = new StringBuilder();
			using (PdfDocument document = PdfReader.Open(file, PdfDocumentOpenMode.Import))
				foreach (PdfPage page in document.Pages)
					Collect(ContentReader.ReadContent(page), result);
			return result.ToString();
		}

		/// <summary>
		/// Walks the parsed content tree: strings are appended one per line, and nested sequences
		/// and operator operands are searched recursively. Text shown through array operands is
		/// found too.
		/// </summary>
		private static void Collect(CObject content, StringBuilder result)
		{
			if (content is CString)
				result.AppendLine(((CString)content).Value);
			if (content is CSequence)
				foreach (CObject item in (CSequence)content)
					Collect(item, result);
			if (content is COperator)
				foreach (CObject operand in ((COperator)content).Operands)
					Collect(operand, result);
		}

		/// <summary>The texts written on each page, a line each.</summary>
		private static List<string> PageTexts(string file)
		{
			List<string> pages = new List<string>();
			using (PdfDocument document = PdfReader.Open(file, PdfDocumentOpenMode.Import))
				foreach (PdfPage page in document.Pages)
				{
					StringBuilder text = new StringBuilder();
					Collect(ContentReader.ReadContent(page), text);
					pages.Add(text.ToString());
				}
			return pages;
		}

		/// <summary>The repeating header and footer are on each page the table runs onto, the divider where it breaks.</summary>
		[Fact]
		public void TableRepeatsItsHeaderAndFooterWithTheDividerAtEachBreak()
		{
			string file;
			Press("Table_Click", out file);
			List<string> pages = PageTexts(file);
			Assert.True(pages.Count > 1);
			for (int i = 0; i < pages.Count; i++)
			{
				Assert.Contains("Table Header", pages[i]);
				Assert.Contains("Table Footer", pages[i]);
				// Every page except the last carries the divider, so its presence must match i <
				// pages.Count - 1.
				Assert.Equal(i < pages.Count - 1, pages[i].Contains("Table Divider"));
			}
		}

		[Fact]
		public void CanvasDrawsItsShapesAndLinksToTheSecondPage()
		{
			string file;
			Press("Canvas_Click", out file);
			List<string> pages = PageTexts(file);
			Assert.Equal(2, pages.Count);
			Assert.Contains(Strings.Canvas_GoToPage2, pages[0]);
			using (PdfDocument document = PdfReader.Open(file, PdfDocumentOpenMode.Import))
			{
				// The nine shapes are painted (stroked, filled or both).
				string[] paints = { "S", "s", "f", "F", "f*", "B", "B*", "b", "b*" };
				// These are the PDF path-painting operators for stroke, fill and both. At least
				// nine uses on page 1 count as the nine shapes.
				Assert.True(ContentReader.ReadContent(document.Pages[0]).OfType<COperator>().Count(o => paints.Contains(o.Name)) >= 9);
				PdfDictionary link = (PdfDictionary)((PdfReference)document.Pages[0].Elements.GetArray("/Annots").Elements[0]).Value;
				// The first annotation on page 1 is the link, and the first element of its /Dest
				// array must reference page 2 itself.
				Assert.Same(document.Pages[1], ((PdfReference)link.Elements.GetArray("/Dest").Elements[0]).Value);
			}
		}

		[Fact]
		public void InvoiceTotalIsTheSumOfItsRowsAndItsHeaderRepeats()
		{
			string file;
			Press("Invoice_Click", out file);
			List<string> pages = PageTexts(file);
			List<string> lines = string.Join(Environment.NewLine, pages).Split(new[] { Environment.NewLine }, StringSplitOptions.None).ToList();
			// A row is its quantity, "Item n", its unit price and its total.
			List<int> items = Enumerable.Range(0, lines.Count).Where(i => lines[i].StartsWith(Strings.Shared_Item + " ")).ToList();
			Assert.Equal(49, items.Count);
			// With a row starting at line i, the unit price is at i + 1 and the row total at i +
			// 2. The row totals are summed in the current culture, which is the same culture the
			// report formats with.
			decimal sum = items.Sum(i => decimal.Parse(lines[i + 2], NumberStyles.Number, CultureInfo.CurrentCulture));
			// The "#,#0.00" format puts group separators in and keeps two decimals, so 1234.5 is
			// written as "1,234.50" in an English culture.
			Assert.Contains(Strings.Invoice_Total + Strings.Shared_CurrencySymbol + sum.ToString("#,#0.00") + Strings.Shared_CurrencyString, lines);
			Assert.True(pages.Count > 1);
			Assert.All(pages, page => Assert.Contains(Strings.Invoice_Quantity, page));
		}

		[Fact]
		public void ConvertersReadTheFilesBesideTheProgram()
		{
			string file;
			Press("Converters_Click", out file);
			string texts = Texts(file);
			Assert.Contains("A larger blue font.", texts);
			Assert.Contains("A centred red paragraph.", texts);
			Assert.Contains("Each line becomes a text of the report.", texts);
		}

		[Fact]
		public void SectionsWritesContentsAndPageNumbers()
		{
			string file;
			Press("Sections_Click", out file);
			Assert.Contains("Page 2 of ", Texts(file));
			// The decoration on pages 2 and 3 shows the number of its page.
			Assert.Contains("DecorationPage3", Texts(file));
		}

		[Fact]
		public void ShapesWritesTheLabels()
		{
			string file;
			Press("Shapes_Click", out file);
			Assert.Contains("Polygon", Texts(file));
		}

		/// <summary>Opening the document fails here (no viewer): the copy shows the error instead of throwing.</summary>
		[Fact]
		public void OpeningWithoutAViewerShowsTheError()
		{
			string file;
			List<string> shown = Press("Tree_Click", out file);
			Assert.True(File.Exists(file));
			// Exactly one dialog appeared, the error message, and the document was still written
			// before it.
			Assert.Single(shown);
		}

		[Fact]
		public void SignatureWithoutTheCertificateWritesNothing()
		{
			string file;
			List<string> shown = Press("Signature_Click", out file);
			// The one dialog is titled "Signature", and no document was left at the report path.
			Assert.Equal("Signature", Assert.Single(shown));
			Assert.False(File.Exists(file));
		}
	}
}

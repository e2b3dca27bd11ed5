/*
 * Exports a small two-column grid to Word with the grid's Word writer, then reads the file back
 * through the Open XML SDK. The checks cover the table text, the header row, row filtering and
 * value replacement through events, and width scaling. They also cover refusal of a nested export
 * and argument checks. Each test gets its own temporary file. The licence context is swapped for
 * one holding a key while the test runs, then restored when the file is deleted.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;
using DocumentFormat.OpenXml.Packaging;
using Infragistics.Documents.Word;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinGrid.WordWriter;
using Xunit;
using W = DocumentFormat.OpenXml.Wordprocessing;

namespace Infragistics.Stubs.Tests
{
	// 309_WordWriter: the grid's Word writer (UltraGridWordWriter) writing a document through the
	// Word document writer stand-in (Open XML SDK).
	public class WordWriterTests : IDisposable
	{
		/// <summary>
		/// A new GUID per test instance keeps each test's file apart from the others.
		/// </summary>
		private readonly string path = Path.Combine(Path.GetTempPath(), "l3-word-" + Guid.NewGuid().ToString("N") + ".docx");
		/// <summary>
		/// Captured when the instance is made, before the constructor replaces the context, so
		/// Dispose can put it back.
		/// </summary>
		private readonly LicenseContext savedContext = LicenseManager.CurrentContext;

		// The writer checks its licence when made: the application holds a key for it here.
		private sealed class KeyedLicenseContext : LicenseContext
		{
			/// <summary>
			/// Returns the same key for every type, which lets the writer's licence check pass in
			/// these tests.
			/// </summary>
			public override string GetSavedLicenseKey(Type type, System.Reflection.Assembly resourceAssembly)
			{
				return "test-key";
			}
		}

		public WordWriterTests()
		{
			LicenseManager.CurrentContext = new KeyedLicenseContext();
		}

		public void Dispose()
		{
			LicenseManager.CurrentContext = this.savedContext;
			if (File.Exists(this.path))
				File.Delete(this.path);
		}

		private static UltraGrid Grid()
		{
			DataTable table = new DataTable("People");
			table.Columns.Add("Name", typeof(string));
			table.Columns.Add("Qty", typeof(int));
			table.Rows.Add("Alice", 3);
			table.Rows.Add("Bob", 5);
			UltraGrid grid = new UltraGrid();
			grid.DataSource = table;
			return grid;
		}

		private static string[][] TableTexts(W.Table table)
		{
			return table.Elements<W.TableRow>().Select(r => r.Elements<W.TableCell>().Select(c => c.InnerText).ToArray()).ToArray();
		}

		private W.Body ReadBody()
		{
			// The body is deep-cloned so it stays readable after the document is disposed.
			using (WordprocessingDocument document = WordprocessingDocument.Open(this.path, false))
				return (W.Body)document.MainDocumentPart.Document.Body.CloneNode(true);
		}

		[Fact]
		public void Export_WritesTheGridAsATableWithAHeaderRow()
		{
			using (UltraGridWordWriter writer = new UltraGridWordWriter())
				writer.Export(Grid(), this.path);

			W.Table table = this.ReadBody().Elements<W.Table>().Single();
			Assert.Equal(new[] { new[] { "Name", "Qty" }, new[] { "Alice", "3" }, new[] { "Bob", "5" } }, TableTexts(table));
			// The first row carries a table-header mark, so Word treats it as the repeating header
			// row.
			Assert.NotNull(table.Elements<W.TableRow>().First().TableRowProperties.GetFirstChild<W.TableHeader>());
		}

		[Fact]
		public void Export_IntoTheCallersWriter_LeavesTheDocumentOpenForMoreContent()
		{
			WordDocumentWriter document = WordDocumentWriter.Create(this.path);
			document.StartDocument();
			document.StartParagraph();
			document.AddTextRun("Before");
			document.EndParagraph();
			using (UltraGridWordWriter writer = new UltraGridWordWriter())
				writer.Export(Grid(), document);
			document.StartParagraph();
			document.AddTextRun("After");
			document.EndParagraph();
			document.EndDocument();
			document.Close();

			W.Body body = this.ReadBody();
			// Tables are reduced to their first cell and elements without text are dropped, so
			// what is compared is the order paragraph, table, paragraph.
			Assert.Equal(new[] { "Before", "Name", "After" }, body.ChildElements.Select(e => e is W.Table ? TableTexts((W.Table)e)[0][0] : e.InnerText).Where(t => t.Length > 0).ToArray());
		}

		[Fact]
		public void HiddenAndSkippedRows_AreLeftOut_AndCellExportingReplacesValues()
		{
			UltraGrid grid = Grid();
			// The first row is hidden in the grid, the added row is skipped in InitializeRow, and
			// each Qty value is replaced in CellExporting. That leaves one data row, with "qty 5".
			grid.Rows[0].Hidden = true;
			DataTable table = (DataTable)grid.DataSource;
			table.Rows.Add("Carol", 7);
			using (UltraGridWordWriter writer = new UltraGridWordWriter())
			{
				writer.InitializeRow += (s, e) => { if ((string)e.Row.GetCellValue(e.Row.Band.Columns["Name"]) == "Carol") e.SkipRow = true; };
				writer.CellExporting += (s, e) => { if (e.GridColumn.Key == "Qty") e.ExportValue = "qty " + e.GridRow.GetCellValue(e.GridColumn); };
				writer.Export(grid, this.path);
			}

			Assert.Equal(new[] { new[] { "Name", "Qty" }, new[] { "Bob", "qty 5" } }, TableTexts(this.ReadBody().Elements<W.Table>().Single()));
		}

		[Fact]
		public void CancelledHeaderRow_IsNotWritten()
		{
			using (UltraGridWordWriter writer = new UltraGridWordWriter())
			{
				// Cancelling the header row leaves only the data rows in the table.
				writer.HeaderRowExporting += (s, e) => e.Cancel = true;
				writer.Export(Grid(), this.path);
			}

			Assert.Equal(new[] { new[] { "Alice", "3" }, new[] { "Bob", "5" } }, TableTexts(this.ReadBody().Elements<W.Table>().Single()));
		}

		[Fact]
		public void ATableWiderThan22Inches_IsScaledDownToThatWidth()
		{
			UltraGrid grid = Grid();
			foreach (UltraGridColumn column in grid.DisplayLayout.Bands[0].Columns)
				column.Width = 1200;
			using (UltraGridWordWriter writer = new UltraGridWordWriter())
			{
				writer.AutoSize = Infragistics.Win.UltraWinGrid.WordWriter.AutoSize.SizeRowsToContent;
				writer.Export(grid, this.path);
			}

			int twips = this.ReadBody().Descendants<W.GridColumn>().Sum(c => int.Parse(c.Width.Value));
			// The summed column widths, in twips at 1440 per inch, must come out at most 22 inches
			// and no more than 4 twips short of it.
			Assert.InRange(twips, 22 * 1440 - 4, 22 * 1440);
		}

		[Fact]
		public void ASecondExport_WhileOneRuns_IsRefused_ButExportEndedMayStartTheNext()
		{
			UltraGrid grid = Grid();
			string second = this.path + ".second.docx";
			try
			{
				using (UltraGridWordWriter writer = new UltraGridWordWriter())
				{
					Exception refused = null;
					bool startedNext = false;
					// The started handler tries a nested export once; the null check keeps the
					// second export's own start from trying again.
					writer.ExportStarted += (s, e) =>
					{
						if (refused == null)
							refused = Record.Exception(() => writer.Export(grid, WordDocumentWriter.Create(new MemoryStream())));
					};
					// Starting the next export from ExportEnded is accepted; the flag stops the
					// second export's end from starting a third.
					writer.ExportEnded += (s, e) =>
					{
						if (!startedNext)
						{
							startedNext = true;
							writer.Export(grid, second);
						}
					};
					writer.Export(grid, this.path);

					Assert.IsType<InvalidOperationException>(refused);
					Assert.True(File.Exists(second));
				}
			}
			finally
			{
				// The second file is not the one Dispose deletes, so it is removed here.
				File.Delete(second);
			}
		}

		[Fact]
		public void WithoutALicenceKey_TheWriterIsRefused()
		{
			// Putting back the saved context removes the key, so the constructor throws; Dispose
			// restores the context again as well.
			LicenseManager.CurrentContext = this.savedContext;

			Assert.Throws<LicenseException>(() => new UltraGridWordWriter());
		}

		[Fact]
		public void Export_RejectsAMissingGrid_AndAutoSizeAnUndefinedValue()
		{
			using (UltraGridWordWriter writer = new UltraGridWordWriter())
			{
				Assert.Throws<ArgumentNullException>(() => writer.Export(null, this.path));
				// 42 is not an AutoSize value, so the setter rejects it.
				Assert.Throws<InvalidEnumArgumentException>(() => writer.AutoSize = (Infragistics.Win.UltraWinGrid.WordWriter.AutoSize)42);
			}
		}
	}
}

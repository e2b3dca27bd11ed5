/*
 * Exercises the grid's document exporter end to end. Each test builds a small grid bound to a
 * DataTable and exports it to a PDF in a per-test temporary file or to a Report. PDFsharp then
 * reads the PDF back to check page text, page size, or which errors and events surfaced. The
 * constructor installs a licence context that hands out a key, because constructing the exporter
 * needs one. Dispose restores the saved context and deletes the temporary file, so the
 * process-wide licence state is the same after each test as before it. ReadPages and Collect
 * reduce each page's content stream to the strings drawn on it, in stream order, so assertions can
 * compare text order without caring about drawing operators.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO;
using Infragistics.Documents.Reports.Report;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinGrid.DocumentExport;
using PdfSharp.Pdf;
using PdfSharp.Pdf.Content;
using PdfSharp.Pdf.Content.Objects;
using PdfSharp.Pdf.IO;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 306_DocumentExport: the grid's document exporter (UltraGridDocumentExporter) building a report
	// that the report stand-in publishes as PDF (PDFsharp).
	public class DocumentExportTests : IDisposable
	{
		/// <summary>
		/// A unique name for each test instance, since xUnit creates one instance per test. Only an
		/// export creates the file, and Dispose removes it if it exists.
		/// </summary>
		private readonly string path = Path.Combine(Path.GetTempPath(), "l3-report-" + Guid.NewGuid().ToString("N") + ".pdf");
		/// <summary>
		/// Captured at construction, before the constructor replaces the context, so Dispose and
		/// the no-licence test can put the original back.
		/// </summary>
		private readonly LicenseContext savedContext = LicenseManager.CurrentContext;

		// The exporter checks its licence when made: the application holds a key for it here.
		private sealed class KeyedLicenseContext : LicenseContext
		{
			/// <summary>
			/// Returns one fixed, non-null key for any type, so the licence check made when an
			/// exporter is constructed finds a saved key. The last test shows that without this
			/// context, construction throws LicenseException.
			/// </summary>
			public override string GetSavedLicenseKey(Type type, System.Reflection.Assembly resourceAssembly)
			{
				return "test-key";
			}
		}

		public DocumentExportTests()
		{
			// LicenseManager.CurrentContext is process-wide. Swapping it per test relies on the
			// assembly-level attribute that turns off test parallelisation, and on Dispose
			// restoring it.
			LicenseManager.CurrentContext = new KeyedLicenseContext();
		}

		public void Dispose()
		{
			LicenseManager.CurrentContext = this.savedContext;
			// Tests that export to a missing directory or to a Report never create this file,
			// hence the existence check.
			if (File.Exists(this.path))
				File.Delete(this.path);
		}

		private static UltraGrid Grid()
		{
			// Two rows, Alice/3 and Bob/5, under the headers Name and Qty. The tests expect
			// exactly these six strings, headers first, then each row left to right.
			DataTable table = new DataTable("People");
			table.Columns.Add("Name", typeof(string));
			table.Columns.Add("Qty", typeof(int));
			table.Rows.Add("Alice", 3);
			table.Rows.Add("Bob", 5);
			UltraGrid grid = new UltraGrid();
			grid.DataSource = table;
			return grid;
		}

		/// <summary>The text strings written on each page of the PDF.</summary>
		private List<List<string>> ReadPages()
		{
			List<List<string>> pages = new List<List<string>>();
			// Import mode is enough to read page contents. The using block closes the file so
			// Dispose can delete it afterwards.
			using (PdfDocument document = PdfReader.Open(this.path, PdfDocumentOpenMode.Import))
			{
				foreach (PdfPage page in document.Pages)
				{
					List<string> texts = new List<string>();
					// ContentReader parses the page's content stream into a sequence of operators.
					// Collect walks it to gather every string operand in the order it is drawn.
					Collect(ContentReader.ReadContent(page), texts);
					pages.Add(texts);
				}
			}
			return pages;
		}

		/// <summary>
		/// Depth-first walk: a CString adds its value, a CSequence recurses into each item, and a
		/// COperator recurses into its operands, so strings nested inside an operator's array
		/// operand are reached too. Blank strings are kept here and filtered out by the callers.
		/// </summary>
		private static void Collect(CObject content, List<string> texts)
		{
			CString text = content as CString;
			if (text != null)
				texts.Add(text.Value);
			CSequence sequence = content as CSequence;
			if (sequence != null)
				foreach (CObject item in sequence)
					Collect(item, texts);
			COperator op = content as COperator;
			if (op != null)
				foreach (CObject operand in op.Operands)
					Collect(operand, texts);
		}

		[Fact]
		public void Export_PublishesAPdfWithTheHeadersAndCellsInOrder()
		{
			using (UltraGridDocumentExporter exporter = new UltraGridDocumentExporter())
				exporter.Export(Grid(), this.path, GridExportFileFormat.PDF);

			List<List<string>> pages = this.ReadPages();
			// The filter drops whitespace-only strings, so only header and cell texts are
			// compared, in drawing order.
			Assert.Single(pages);
			Assert.Equal(new[] { "Name", "Qty", "Alice", "3", "Bob", "5" }, pages[0].FindAll(t => t.Trim().Length > 0));
		}

		[Fact]
		public void CancelledRows_AndTerminatingInitializeRow_LeaveRowsOut_AndEndCancelled()
		{
			// Carol is added as a third row so that row index 2 exists for the InitializeRow
			// handler.
			UltraGrid grid = Grid();
			((DataTable)grid.DataSource).Rows.Add("Carol", 7);
			// Null until ExportEnded runs, so Assert.True below fails both when the event never
			// fires and when it reports false.
			bool? canceled = null;
			using (UltraGridDocumentExporter exporter = new UltraGridDocumentExporter())
			{
				// Cancelling RowExporting for row 0 leaves Alice out. Index is the extension
				// defined at the end of this file.
				exporter.RowExporting += (s, e) => e.Cancel = e.GridRow.Index() == 0;
				// TerminateExport on row 2 stops the export before Carol is written, and
				// ExportEnded then reports the export as canceled.
				exporter.InitializeRow += (s, e) => e.TerminateExport = e.Row.Index() == 2;
				exporter.ExportEnded += (s, e) => canceled = e.Canceled;
				exporter.Export(grid, this.path, GridExportFileFormat.PDF);
			}

			Assert.Equal(new[] { "Name", "Qty", "Bob", "5" }, this.ReadPages()[0].FindAll(t => t.Trim().Length > 0));
			Assert.True(canceled);
		}

		[Fact]
		public void AGridWiderThanThePage_GetsALargerPageOfTheSameShape()
		{
			UltraGrid grid = Grid();
			// Two 600-pixel columns make the grid 1200 pixels wide, wider than the target page.
			foreach (UltraGridColumn column in grid.DisplayLayout.Bands[0].Columns)
				column.Width = 600;
			using (UltraGridDocumentExporter exporter = new UltraGridDocumentExporter())
			{
				exporter.AutoSize = Infragistics.Win.UltraWinGrid.DocumentExport.AutoSize.SizeRowsToContent;
				exporter.Export(grid, this.path, GridExportFileFormat.PDF);
			}

			using (PdfDocument document = PdfReader.Open(this.path, PdfDocumentOpenMode.Import))
			{
				// 1200 pixels are 900 points, plus two half-inch margins; the target page (letter with its
				// margins added, 684 by 864) grows in proportion.
				double width = document.Pages[0].Width.Point, height = document.Pages[0].Height.Point;
				Assert.Equal(972, width, 0);
				// The page keeps the target page's shape: 864 × 972 / 684 ≈ 1227.8 points,
				// compared at zero decimal places.
				Assert.Equal(864 * 972.0 / 684, height, 0);
			}
		}

		[Fact]
		public void ASynchronousPublishError_IsThrown_AnAsynchronousOneRaisedAsAnEvent()
		{
			// A path under a freshly named directory that is never created, so writing the PDF
			// fails with DirectoryNotFoundException.
			string badPath = Path.Combine(Path.GetTempPath(), "l3-missing-" + Guid.NewGuid().ToString("N"), "report.pdf");
			using (UltraGridDocumentExporter exporter = new UltraGridDocumentExporter())
			{
				// The synchronous Export lets the publish error propagate to its caller.
				Assert.Throws<DirectoryNotFoundException>(() => exporter.Export(Grid(), badPath, GridExportFileFormat.PDF));
			}
			using (UltraGridDocumentExporter exporter = new UltraGridDocumentExporter())
			{
				AsynchronousExportErrorEventArgs error = null;
				bool ended = false;
				exporter.AsynchronousExportError += (s, e) =>
				{
					error = e;
					// Every asynchronous failure handler in these tests clears
					// DisplayErrorMessage, because the test consumes the error itself.
					e.DisplayErrorMessage = false;
				};
				exporter.ExportEnded += (s, e) => ended = true;
				// The assertions read error right after this call without waiting, so the error
				// must already have been raised when ExportAsync returns. ExportEnded is expected
				// not to fire for this failure.
				exporter.ExportAsync(Grid(), badPath, GridExportFileFormat.PDF);

				Assert.Equal(badPath, error.FileName);
				Assert.IsType<DirectoryNotFoundException>(error.Exception);
				Assert.False(ended);
			}
		}

		[Fact]
		public void AnExportStarting_WhileOneRuns_IsRefused()
		{
			using (UltraGridDocumentExporter exporter = new UltraGridDocumentExporter())
			{
				Exception refused = null;
				// A second export started from ExportStarted, while the first is in progress, must
				// throw InvalidOperationException. Record.Exception captures it so it does not
				// abort the outer export.
				exporter.ExportStarted += (s, e) => refused = Record.Exception(() => exporter.ExportAsync(Grid(), new Report()));
				exporter.Export(Grid(), new Report());

				Assert.IsType<InvalidOperationException>(refused);
			}
		}

		[Fact]
		public void ASynchronousExport_AfterAnAsynchronousOne_ThrowsItsPublishError_AndWaitsForARunningOne()
		{
			string badPath = Path.Combine(Path.GetTempPath(), "l3-missing-" + Guid.NewGuid().ToString("N"), "report.pdf");
			using (UltraGridDocumentExporter exporter = new UltraGridDocumentExporter())
			{
				Exception refused = null;
				exporter.AsynchronousExportError += (s, e) => e.DisplayErrorMessage = false;
				// The ?? makes the handler attempt a nested export only the first time. When the
				// synchronous export below raises ExportStarted again, the handler does nothing.
				exporter.ExportStarted += (s, e) => refused = refused ?? Record.Exception(() => exporter.Export(Grid(), new Report()));
				// A synchronous Export attempted while this asynchronous one is starting is
				// refused with InvalidOperationException.
				exporter.ExportAsync(Grid(), new Report());

				Assert.IsType<InvalidOperationException>(refused);
				// Once the asynchronous export has returned, a synchronous export runs and throws
				// its own publish error rather than being refused.
				Assert.Throws<DirectoryNotFoundException>(() => exporter.Export(Grid(), badPath, GridExportFileFormat.PDF));
			}
		}

		[Fact]
		public void AFailedSynchronousPublish_StillEndsTheExport()
		{
			string badPath = Path.Combine(Path.GetTempPath(), "l3-missing-" + Guid.NewGuid().ToString("N"), "report.pdf");
			using (UltraGridDocumentExporter exporter = new UltraGridDocumentExporter())
			{
				Assert.Throws<DirectoryNotFoundException>(() => exporter.Export(Grid(), badPath, GridExportFileFormat.PDF));
				// After a failed synchronous publish the exporter must accept a new export. This
				// one writes the file that ReadPages checks below.
				exporter.ExportAsync(Grid(), this.path, GridExportFileFormat.PDF);
			}

			// Index 2 is the first data cell, after the Name and Qty headers.
			Assert.Equal("Alice", this.ReadPages()[0].FindAll(t => t.Trim().Length > 0)[2]);
		}

		[Fact]
		public void AnAsynchronousStreamPublishError_IsRaisedAsAnEvent_AndEndsTheExport()
		{
			using (UltraGridDocumentExporter exporter = new UltraGridDocumentExporter())
			{
				AsynchronousExportErrorEventArgs error = null;
				exporter.AsynchronousExportError += (s, e) =>
				{
					error = e;
					e.DisplayErrorMessage = false;
				};
				// A zero-length MemoryStream created with writable set to false, so publishing
				// into it fails and the error arrives through AsynchronousExportError.
				exporter.ExportAsync(Grid(), new MemoryStream(new byte[0], false), GridExportFileFormat.PDF);

				Assert.NotNull(error.Exception);
				// If this second export on the same exporter writes the file, the failed export
				// was properly ended.
				exporter.ExportAsync(Grid(), this.path, GridExportFileFormat.PDF);
			}

			Assert.True(File.Exists(this.path));
		}

		[Fact]
		public void ImageTransparentMapColor_TakesOnlyOpaqueColours_AndExportNeedsAFileName()
		{
			using (UltraGridDocumentExporter exporter = new UltraGridDocumentExporter())
			{
				// Alpha 128 is only partly opaque and is rejected. Opaque Red and Color.Empty are
				// both accepted.
				Assert.Throws<ArgumentOutOfRangeException>(() => exporter.ImageTransparentMapColor = Color.FromArgb(128, Color.Red));
				exporter.ImageTransparentMapColor = Color.Red;
				exporter.ImageTransparentMapColor = Color.Empty;
				// The cast selects the file-name overload of Export, which rejects a null name
				// with ArgumentNullException.
				Assert.Throws<ArgumentNullException>(() => exporter.Export(Grid(), (string)null, GridExportFileFormat.PDF));
			}
		}

		[Fact]
		public void WithoutALicenceKey_TheExporterIsRefused()
		{
			// Puts back the original context, which holds no key, so construction fails. Dispose
			// then assigns the same context again.
			LicenseManager.CurrentContext = this.savedContext;

			Assert.Throws<LicenseException>(() => new UltraGridDocumentExporter());
		}
	}

	/// <summary>
	/// Gives the event handlers above a row position to test against.
	/// </summary>
	internal static class DocumentExportTestRows
	{
		/// <summary>The row's position in its rows collection.</summary>
		public static int Index(this UltraGridRow row)
		{
			// Searches the layout's top-level Rows by reference and returns the zero-based
			// position. Returns -1 when the row is not in that collection.
			int index = 0;
			foreach (UltraGridRow other in row.Band.Layout.Rows)
			{
				if (other == row)
					return index;
				index++;
			}
			return -1;
		}
	}
}

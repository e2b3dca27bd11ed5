/*
 * Tests the PrintPreview form through its private fields and handlers. Run shows a fresh form,
 * lets it load, runs one check and closes the form in a finally block. InitializePrint calls the
 * form's print handler directly with new arguments, so page range and header settings can be
 * checked without a printer. The preview tests press the button and do their checks from an
 * Application.Idle handler, because the modal dialog keeps PerformClick from returning until it
 * closes.
 */
using System;
using System.Drawing.Printing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.Printing;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace PrintPreview.Tests
{
    public class PrintPreviewTests
    {
        /// <summary>
        /// Looks up a non-public instance field by name and casts its value to T. A wrong name
        /// makes GetField return null, and GetValue on that null then throws.
        /// </summary>
        static T Field<T>(object form, string name)
        {
            return (T)form.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);
        }

        static void Run(Action<global::PrintPreview.PrintPreview> check)
        {
            // Each check gets its own form, so settings typed in one test never reach another.
            global::PrintPreview.PrintPreview form = new global::PrintPreview.PrintPreview();
            try
            {
                form.Show();
                // DoEvents after Show lets the form's Load work run before the check reads the
                // grid and combo.
                Application.DoEvents();
                check(form);
            }
            finally
            {
                form.Close();
            }
        }

        // The grid raises InitializePrint when its document starts printing (no printer here): the handler is called as the grid calls it.
        static CancelablePrintEventArgs InitializePrint(global::PrintPreview.PrintPreview form)
        {
            // New arguments carry a new PrintDocument and layout info, so every call starts from
            // default printer settings and an empty header.
            CancelablePrintEventArgs args = new CancelablePrintEventArgs { DefaultLogicalPageLayoutInfo = new LogicalPageLayoutInfo(), PrintDocument = new PrintDocument() };
            form.GetType().GetMethod("ultraGrid1_InitializePrint", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(form, new object[] { Field<UltraGrid>(form, "ultraGrid1"), args });
            return args;
        }

        [Fact]
        public void Load_BindsTheCarsAndFillsTheZoomCombo()
        {
            Run(form =>
            {
                UltraGrid grid = Field<UltraGrid>(form, "ultraGrid1");
                Assert.Equal(72, grid.Rows.Count);
                Assert.Equal("Ford", grid.Rows[1].Cells["Make"].Text);
                UltraComboEditor zoom = Field<UltraComboEditor>(form, "cmboZoomFactor");
                Assert.Equal(7, zoom.Items.Count);
                Assert.Equal("100", zoom.Text);
            });
        }

        [Fact]
        public void PreviewButton_ShowsTheDialogWithTheGridsDocumentTitleAndZoom()
        {
            Run(form =>
            {
                Field<UltraTextEditor>(form, "txtTitle").Text = "Cars for sale";
                // The assert below expects index 3 of the zoom combo to reach the dialog as a zoom
                // of 0.75.
                Field<UltraComboEditor>(form, "cmboZoomFactor").SelectedIndex = 3;
                UltraPrintPreviewDialog dialog = Field<UltraPrintPreviewDialog>(form, "ultraPrintPreviewDialog1");
                bool shown = false;
                EventHandler close = null;
                // The handler unhooks itself so it acts only once, records that the dialog
                // appeared and closes it; the asserts after PerformClick run only after that
                // close.
                close = (s, e) =>
                {
                    if (dialog.Visible)
                    {
                        Application.Idle -= close;
                        shown = true;
                        dialog.Close();
                    }
                };
                Application.Idle += close;
                Field<UltraButton>(form, "btnPreview").PerformClick();
                Assert.True(shown);
                Assert.Same(Field<UltraGridPrintDocument>(form, "ultraGridPrintDocument1"), dialog.Document);
                Assert.Equal(0.75, dialog.PreviewSettings.Zoom, 3);
                Assert.Equal("Cars for sale", dialog.Document.DocumentName);
                Assert.Equal("Cars for sale", dialog.Text);
            });
        }

        [Fact]
        public void PreviewButton_ShowsThePagesOfTheRangeAtTheZoomAndPagesThroughThem()
        {
            Run(form =>
            {
                Field<UltraTextEditor>(form, "txtPageStart").Text = "2";
                Field<UltraTextEditor>(form, "txtPageEnd").Text = "3";
                Field<UltraComboEditor>(form, "cmboZoomFactor").SelectedIndex = 2;
                UltraPrintPreviewDialog dialog = Field<UltraPrintPreviewDialog>(form, "ultraPrintPreviewDialog1");
                string shown = null, all = null;
                System.Drawing.Size pageSize = System.Drawing.Size.Empty;
                EventHandler close = null;
                close = (s, e) =>
                {
                    if (!dialog.Visible)
                        return;
                    Application.Idle -= close;
                    ToolStrip bar = dialog.Controls.OfType<ToolStrip>().Single();
                    PictureBox page = dialog.Controls.OfType<Panel>().Single().Controls.OfType<PictureBox>().Single();
                    shown = bar.Items.OfType<ToolStripLabel>().Last().Text;
                    pageSize = page.Size;
                    // Clearing the start box and invalidating the preview makes the dialog rebuild
                    // its pages with no range, which gives all pages as the empty-box test shows;
                    // Next then moves to the second of two pages.
                    Field<UltraTextEditor>(form, "txtPageStart").Text = "";
                    dialog.InvalidatePreview();
                    bar.Items.OfType<ToolStripButton>().Single(b => b.Text == "Next >").PerformClick();
                    all = bar.Items.OfType<ToolStripLabel>().Last().Text;
                    dialog.Close();
                };
                Application.Idle += close;
                Field<UltraButton>(form, "btnPreview").PerformClick();
                // The 72 cars fill two pages; the range keeps the second, shown at 50%.
                Assert.Equal("Page 1 of 1", shown);
                Assert.Equal(new System.Drawing.Size(413, 584), pageSize);
                Assert.Equal("Page 2 of 2", all);
            });
        }

        [Fact]
        public void Printing_WithAPageRange_PrintsSomePagesUnderABoldCentredHeader()
        {
            Run(form =>
            {
                // Spaces around the number are accepted, so the start box reads as 1.
                Field<UltraTextEditor>(form, "txtPageStart").Text = " 1 ";
                Field<UltraTextEditor>(form, "txtPageEnd").Text = "2";
                // The handler also fills in the header: height 40, bold 20-point text, centred.
                CancelablePrintEventArgs e = InitializePrint(form);
                Assert.Equal(PrintRange.SomePages, e.PrintDocument.PrinterSettings.PrintRange);
                Assert.Equal(1, e.PrintDocument.PrinterSettings.FromPage);
                Assert.Equal(2, e.PrintDocument.PrinterSettings.ToPage);
                Assert.Equal(40, e.DefaultLogicalPageLayoutInfo.PageHeaderHeight);
                Assert.Equal(DefaultableBoolean.True, e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.Bold);
                Assert.Equal(HAlign.Center, e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign);
                Assert.Equal(20f, e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints);
            });
        }

        [Fact]
        public void Printing_WithOneBoxEmptyOrNoNumber_PrintsAllPages()
        {
            Run(form =>
            {
                // With only the start box filled the range is ignored. The end box is then set to
                // a non-number, which also falls back to all pages.
                Field<UltraTextEditor>(form, "txtPageStart").Text = "2";
                Assert.Equal(PrintRange.AllPages, InitializePrint(form).PrintDocument.PrinterSettings.PrintRange);
                Field<UltraTextEditor>(form, "txtPageEnd").Text = "x";
                Assert.Equal(PrintRange.AllPages, InitializePrint(form).PrintDocument.PrinterSettings.PrintRange);
            });
        }

        [Fact]
        public void PrintedPagesHaveTheTitleAsHeader()
        {
            Run(form =>
            {
                Field<UltraTextEditor>(form, "txtTitle").Text = "Cars for sale";
                Assert.Equal("Cars for sale", InitializePrint(form).DefaultLogicalPageLayoutInfo.PageHeader);
            });
        }
    }
}

/*
 * Tests the Gantt print demo form by showing it, reading its private designer fields through
 * reflection and driving its combos, editors, check box and buttons as a user would, then checking
 * the print document, legend settings, printed pages and preview they affect. Printing runs
 * without a printer: PrintPages invokes the protected PrintDocument hooks and draws each page into
 * a bitmap of fixed size. The preview tests start a timer before clicking, so its ticks run while
 * the modal dialog's message loop is active. xUnit creates a new instance, and so a new shown
 * form, for each test and disposes it afterwards, which closes that form.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Printing;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGanttView;
using Infragistics.Win.UltraWinGanttView.Printing;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace UltraGanttViewPrintDemo_CS.Tests
{
    public class GanttViewPrintDemoTests : IDisposable
    {
        /// <summary>
        /// These flags find public and non-public instance fields, including the designer's private
        /// ones; static fields are not matched.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
        /// <summary>
        /// Built once per test, because xUnit constructs the class for each test, so every test
        /// starts from the form's freshly loaded state.
        /// </summary>
        private readonly frmGanttViewPrintDemo form = new frmGanttViewPrintDemo();

        public GanttViewPrintDemoTests()
        {
            // Showing the form and pumping the message queue lets its Load handler run, so the
            // project, tasks and combo items exist before any test reads them.
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            // Closing ends this test's form; the next test builds its own.
            this.form.Close();
        }

        [Fact]
        public void ThirdChildTask_HasItsOwnerAsResource()
        {
            // Single throws unless there is exactly one top-level task, so this also checks the
            // tree's shape; the indexes pick the first child's third child.
            Task root = this.Part<UltraCalendarInfo>("ultraCalendarInfo1").Tasks.Single();
            // Assert.Single fails unless exactly one resource is assigned, and returns that owner.
            Owner owner = Assert.Single(root.Tasks[0].Tasks[2].Resources);
            Assert.Equal("Kathey", owner.Key);
        }

        private T Part<T>(string name)
        {
            // A misspelt field name makes GetField return null and this call throw; a field of
            // another type makes the cast throw.
            return (T)typeof(frmGanttViewPrintDemo).GetField(name, Instance).GetValue(this.form);
        }

        private UltraGanttViewPrintDocument Document
        {
            get { return this.Part<UltraGanttViewPrintDocument>("ultraGanttViewPrintDocument1"); }
        }

        /// <summary>Prints the document as printing does (begin, then pages until none is left) on 850 x 1100 pages, handing each printed page
        /// to printed if given; returns the pages' HasMorePages.</summary>
        internal static List<bool> PrintPages(UltraGanttViewPrintDocument document, Action<Bitmap> printed = null)
        {
            // OnBeginPrint and OnPrintPage are protected, so they are invoked by reflection; this
            // bypasses the print controller, so no printer is needed.
            typeof(PrintDocument).GetMethod("OnBeginPrint", Instance).Invoke(document, new object[] { new PrintEventArgs() });
            List<bool> pages = new List<bool>();
            // The loop ends when a page reports no more pages or after 20 pages, so a document
            // that keeps asking for pages cannot hang the test; the last entry is false unless
            // that cap was reached.
            do
            {
                using (Bitmap page = new Bitmap(850, 1100))
                using (Graphics g = Graphics.FromImage(page))
                {
                    // The margin bounds start at (100, 100) and are 650 x 900, so they end at
                    // (750, 1000), leaving 100 pixels on each side of the 850 x 1100 page.
                    PrintPageEventArgs e = new PrintPageEventArgs(g, new Rectangle(100, 100, 650, 900), new Rectangle(0, 0, 850, 1100), new PageSettings());
                    typeof(PrintDocument).GetMethod("OnPrintPage", Instance).Invoke(document, new object[] { e });
                    if (printed != null)
                        printed(page);
                    // HasMorePages is read after the page handler has set it: true means another
                    // page follows.
                    pages.Add(e.HasMorePages);
                }
            }
            while (pages.Last() && pages.Count < 20);
            return pages;
        }

        [Fact]
        public void Load_BuildsTheProjectAndLinksThePrintDocument()
        {
            UltraGanttView view = this.Part<UltraGanttView>("ultraGanttView1");
            UltraCalendarInfo calendar = this.Part<UltraCalendarInfo>("ultraCalendarInfo1");
            // Load creates the nine owners and a project keyed Project1, and hangs a single root
            // with five children on it.
            Assert.Equal(9, calendar.Owners.Count);
            Assert.Equal("Project1", view.Project.Key);
            Task root = calendar.Tasks.Single();
            Assert.Equal("Root Task", root.Name);
            Assert.Same(view.Project, root.Project);
            Assert.Equal(5, root.Tasks.Count);
            // The print document prints from the form's own Gantt view and is the document the
            // preview dialog shows.
            Assert.Same(view, this.Document.GanttView);
            Assert.Same(this.Document, this.Part<UltraPrintPreviewDialog>("ultraPrintPreviewDialog1").Document);
            Assert.True(this.Document.ExpandAllTasks);
        }

        [Fact]
        public void LegendCombosAndWidth_SetTheLegendSettings()
        {
            GanttViewLegendSettings legend = this.Document.LegendSettings;
            // Setting the editor's value raises its change event, whose handler copies the value
            // to the legend settings, so the assertions check that wiring rather than the control.
            this.Part<UltraComboEditor>("cmbShowLegend").Value = ShowLegend.LastPage;
            Assert.Equal(ShowLegend.LastPage, legend.ShowLegend);
            this.Part<UltraNumericEditor>("editDetailsAreaWidth").Value = 3;
            Assert.Equal(3, legend.DetailsAreaWidth);
            // Indexes depend on the combo's item order: 5 gives the user name token and 6 the
            // vertical page number token.
            this.Part<UltraComboEditor>("cmbTextCenter").SelectedIndex = 5;
            Assert.Equal(UltraPrintDocument.UserNameToken, legend.DetailsAreaSettings.TextCenter);
            this.Part<UltraComboEditor>("cmbTextRight").SelectedIndex = 6;
            Assert.Equal(UltraGanttViewPrintDocument.VerticalPageNumberToken, legend.DetailsAreaSettings.TextRight);
        }

        [Fact]
        public void AppearanceCombo_PutsThePickedLegendAppearanceInTheGrid()
        {
            GanttViewLegendSettings legend = this.Document.LegendSettings;
            PropertyGrid grid = this.Part<PropertyGrid>("pgLegendAppearances");
            UltraComboEditor combo = this.Part<UltraComboEditor>("cmbLegendAppearances");
            // Index 2 selects the key area's appearance and changes the description label; index 1
            // the details area's.
            combo.SelectedIndex = 2;
            Assert.Same(legend.KeyAreaSettings.Appearance, grid.SelectedObject);
            Assert.Equal("The appearance of the legend's key area.", this.Part<Control>("lblAppearance").Text);
            combo.SelectedIndex = 1;
            Assert.Same(legend.DetailsAreaSettings.Appearance, grid.SelectedObject);
            // An index of -1 (nothing selected) empties the grid and puts the prompt back in the
            // label.
            combo.SelectedIndex = -1;
            Assert.Null(grid.SelectedObject);
            Assert.Equal("Pick an appearance to edit it.", this.Part<Control>("lblAppearance").Text);
        }

        [Fact]
        public void PrintOptionControls_SetThePrintDocument()
        {
            this.Part<UltraComboEditor>("cmbAutoSize").Value = AutoSizeGrid.AllColumns;
            Assert.Equal(AutoSizeGrid.AllColumns, this.Document.AutoSizeGrid);
            this.Part<UltraComboEditor>("cmbTimelineAutoSize").Value = AutoSizeTimelineColumns.FitToPage;
            Assert.Equal(AutoSizeTimelineColumns.FitToPage, this.Document.AutoSizeTimelineColumns);
            this.Part<UltraComboEditor>("cmbPrintColorStyle").Value = ColorRenderMode.Grayscale;
            Assert.Equal(ColorRenderMode.Grayscale, this.Document.PrintColorStyle);
            this.Part<UltraNumericEditor>("edPrintNoOfColumns").Value = 4;
            Assert.Equal(4, this.Document.PrintXColumnsOnEveryPage);
            this.Part<UltraCheckEditor>("chkExpandTasksonPrint").Checked = false;
            Assert.False(this.Document.ExpandAllTasks);
        }

        [Fact]
        public void Printing_MovesTheRowNumberColumnOfThePrintedCopyOnly()
        {
            UltraGanttView view = this.Part<UltraGanttView>("ultraGanttView1");
            UltraGanttView printed = null;
            // The document raises InitializeGanttView with the control it prints from; the handler
            // keeps it so the test can compare it with the form's view after printing.
            this.Document.InitializeGanttView += (s, e) => printed = e.Control;
            PrintPages(this.Document);
            Assert.NotSame(view, printed);
            Assert.Same(view.Project, printed.Project);
            // The row number column is moved only on the printed copy; the view on the form keeps
            // its own position.
            Assert.Equal(1, printed.GridSettings.ColumnSettings[TaskField.RowNumber].VisiblePosition);
            Assert.NotEqual(1, view.GridSettings.ColumnSettings[TaskField.RowNumber].VisiblePosition);
        }

        [Fact]
        public void ExpandCheckBox_DecidesWhetherChildTasksArePrinted()
        {
            // The root is collapsed: checked, its child tasks are printed all the same; unchecked, not.
            this.Part<UltraCalendarInfo>("ultraCalendarInfo1").Tasks.Single().Expanded = false;
            // With the root collapsed and the box checked, the children are printed and need two
            // pages (true, then false); unchecked, only the root is printed and fits on one page.
            Assert.Equal(new[] { true, false }, PrintPages(this.Document).ToArray());
            this.Part<UltraCheckEditor>("chkExpandTasksonPrint").Checked = false;
            Assert.Equal(new[] { false }, PrintPages(this.Document).ToArray());
        }

        [Fact]
        public void PrintPreviewButton_OpensThePreviewOfTheDocument()
        {
            List<Form> opened = new List<Form>();
            // Every 200 ms the tick, run on the UI thread while the modal preview pumps messages,
            // records and closes each open form other than the test's own.
            Timer closer = new Timer { Interval = 200 };
            closer.Tick += (s, e) =>
            {
                foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => f != this.form).ToList())
                {
                    opened.Add(open);
                    open.Close();
                }
            };
            try
            {
                closer.Start();
                // PerformClick is looked up on the button's runtime type because the field is read
                // as Control; the call returns only after the preview has been closed by the
                // timer.
                this.Part<Control>("btnPrintPreview").GetType().GetMethod("PerformClick").Invoke(this.Part<Control>("btnPrintPreview"), null);
                // Distinct collapses repeated records of the same dialog, so Single fails only
                // when no preview or two different previews opened.
                UltraPrintPreviewDialog preview = opened.OfType<UltraPrintPreviewDialog>().Distinct().Single();
                Assert.Same(this.Document, preview.Document);
            }
            finally
            {
                // Stopping in finally keeps the timer from closing later tests' forms when an
                // assertion throws.
                closer.Stop();
            }
        }

        /// <summary>Opens the preview by its button and returns whether its first page has ink in the rows from top to bottom.</summary>
        private bool PreviewHasInk(int top, int bottom)
        {
            // Stays false when no tick finds a visible preview, for instance if the click opens
            // none.
            bool inked = false;
            Timer closer = new Timer { Interval = 200 };
            closer.Tick += (s, e) =>
            {
                UltraPrintPreviewDialog preview = Application.OpenForms.OfType<UltraPrintPreviewDialog>().FirstOrDefault();
                // Ticks before the dialog is shown do nothing; the first tick that sees it visible
                // stops the timer and handles it once.
                if (preview == null || !preview.Visible)
                    return;
                closer.Stop();
                // The preview's page image is taken from the single picture box inside its single
                // panel; Single throws if the layout differs.
                Bitmap page = (Bitmap)preview.Controls.OfType<Panel>().Single().Controls.OfType<PictureBox>().Single().Image;
                // Scans x from 100 to 726 and y from top to bottom - 1 for a pixel darker than
                // half brightness; for (100, 115) that is the 15 rows from 100 to 114.
                inked = Enumerable.Range(100, 627).Any(x => Enumerable.Range(top, bottom - top).Any(y => page.GetPixel(x, y).GetBrightness() < 0.5f));
                preview.Close();
            };
            closer.Start();
            this.Part<Control>("btnPrintPreview").GetType().GetMethod("PerformClick").Invoke(this.Part<Control>("btnPrintPreview"), null);
            // Stopped again in case the preview never became visible, so the timer does not keep
            // running after this returns.
            closer.Stop();
            return inked;
        }

        [Fact]
        public void PrintPreview_ShowsTheLegendLineOnlyWhileTheLegendIsShown()
        {
            // The tasks fill the page's top; the legend's texts sit on its last line above the bottom margin.
            Assert.True(this.PreviewHasInk(100, 115));
            // The band from 1040 to 1068 holds the legend's line, which disappears once the legend
            // is set to None.
            Assert.True(this.PreviewHasInk(1040, 1069));
            this.Part<UltraComboEditor>("cmbShowLegend").Value = ShowLegend.None;
            Assert.False(this.PreviewHasInk(1040, 1069));
        }
    }
}

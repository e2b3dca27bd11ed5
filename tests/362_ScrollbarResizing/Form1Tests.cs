/*
 * Tests the scroll-bar sample form: a grid of 20 products and a 50-node tree share scroll-bar
 * sizes driven by four sliders (vertical bar width, horizontal bar height, vertical arrow height,
 * horizontal arrow width), each beside a label that echoes its value or shows a reset text at
 * zero. Run shows the form, pumps messages, runs the test body and closes the form in a finally
 * block. The App Stylist test uses a timer to find and close the editor window the button opens,
 * and CreateProducts is tested on a form that is never shown.
 */
using System;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace ScrollbarResizing.Tests
{
    public class Form1Tests
    {
        private static T Find<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        private static void Run(Action<Form1> test)
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                test(form);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void Load_FillsGridAndTree_AndStartsTheSlidersAtTheSystemSizes()
        {
            Run(form =>
            {
                // The grid's DataSource must be a DataView; the cast throws otherwise.
                Assert.Equal(20, ((DataView)Find<UltraGrid>(form, "ultraGrid1").DataSource).Count);
                UltraTree tree = Find<UltraTree>(form, "ultraTree1");
                Assert.Equal(50, tree.Nodes.Count);
                Assert.Equal("Tree node 49", tree.Nodes["Key49"].Text);
                UltraTrackBar width = Find<UltraTrackBar>(form, "vertScrollbarWidthTrackbar");
                // The slider starts at the system's vertical scroll bar width capped at its
                // MaxValue; with a system width of 17 and a MaxValue of 50 it starts at 17.
                Assert.Equal(Math.Min(width.MaxValue, SystemInformation.VerticalScrollBarWidth), width.Value);
                Assert.Equal(width.Value.ToString(), Find<UltraLabel>(form, "lblWidth").Text);
                // The grid's layout takes the same starting width as the slider.
                Assert.Equal(width.Value, Find<UltraGrid>(form, "ultraGrid1").DisplayLayout.ScrollBarLook.VerticalScrollBarWidth);
            });
        }

        [Fact]
        public void ScrollBarSliders_SizeTheBarsOfGridAndTree()
        {
            Run(form =>
            {
                var gridLook = Find<UltraGrid>(form, "ultraGrid1").DisplayLayout.ScrollBarLook;
                var treeLook = Find<UltraTree>(form, "ultraTree1").ScrollBarLook;
                Find<UltraTrackBar>(form, "vertScrollbarWidthTrackbar").Value = 25;
                Find<UltraTrackBar>(form, "horizScrollbarHeightTrackbar").Value = 22;
                // The grid and the tree each hold their own ScrollBarLook, and both must take the
                // slider value.
                Assert.Equal(new[] { 25, 25 }, new[] { gridLook.VerticalScrollBarWidth, treeLook.VerticalScrollBarWidth });
                Assert.Equal(new[] { 22, 22 }, new[] { gridLook.HorizontalScrollBarHeight, treeLook.HorizontalScrollBarHeight });
                Assert.Equal("25", Find<UltraLabel>(form, "lblWidth").Text);
                Assert.Equal("22", Find<UltraLabel>(form, "lblHeight").Text);
                UltraGrid grid = Find<UltraGrid>(form, "ultraGrid1");
                // Refresh makes the grid lay out again so its scroll bar controls have their new
                // sizes before they are measured.
                grid.Refresh();
                // The grid's bars are VScrollBar and HScrollBar child controls; Single throws if
                // there is none or more than one.
                Assert.Equal(25, grid.Controls.OfType<VScrollBar>().Single().Width);
                Assert.Equal(22, grid.Controls.OfType<HScrollBar>().Single().Height);
                // The tree's bar is measured through its vertical scroll bar UI element rather
                // than a child control.
                Assert.Equal(25, Find<UltraTree>(form, "ultraTree1").UIElement.GetDescendant(typeof(VerticalScrollbarUIElement)).Rect.Width);
            });
        }

        [Fact]
        public void ArrowSliders_SizeTheArrowsOfGridAndTree()
        {
            Run(form =>
            {
                var gridLook = Find<UltraGrid>(form, "ultraGrid1").DisplayLayout.ScrollBarLook;
                var treeLook = Find<UltraTree>(form, "ultraTree1").ScrollBarLook;
                Find<UltraTrackBar>(form, "vertArrowHeightTrackbar").Value = 7;
                Find<UltraTrackBar>(form, "horizArrowWidthTrackbar").Value = 9;
                Assert.Equal(new[] { 7, 7 }, new[] { gridLook.VerticalScrollBarArrowHeight, treeLook.VerticalScrollBarArrowHeight });
                Assert.Equal(new[] { 9, 9 }, new[] { gridLook.HorizontalScrollBarArrowWidth, treeLook.HorizontalScrollBarArrowWidth });
                Assert.Equal("7", Find<UltraLabel>(form, "lblArrowHeight").Text);
                Assert.Equal("9", Find<UltraLabel>(form, "lblArrowWidth").Text);
            });
        }

        [Fact]
        public void ASliderAtZero_ShowsTheResetText()
        {
            Run(form =>
            {
                // Each pair names a slider and the label that echoes it.
                foreach (string[] pair in new[] { new[] { "vertScrollbarWidthTrackbar", "lblWidth" }, new[] { "horizScrollbarHeightTrackbar", "lblHeight" }, new[] { "vertArrowHeightTrackbar", "lblArrowHeight" }, new[] { "horizArrowWidthTrackbar", "lblArrowWidth" } })
                {
                    Find<UltraTrackBar>(form, pair[0]).Value = 0;
                    // At zero the label shows the reset text instead of "0".
                    Assert.Equal(Properties.Resources.LabelResetText, Find<UltraLabel>(form, pair[1]).Text);
                }
            });
        }

        [Fact]
        public void AppStylistButton_OpensTheStylingEditorOverTheForm()
        {
            Form1 form = new Form1();
            string caption = null;
            // A 200 ms timer looks for the editor window while the button click runs.
            Timer timer = new Timer { Interval = 200 };
            try
            {
                form.Show();
                // The assertion right after PerformClick relies on the click not returning until
                // the editor closes, so it is the timer, ticking inside that message loop, that
                // finds and closes the editor.
                timer.Tick += (s, e) =>
                {
                    // Any open form other than Form1 is taken to be the editor.
                    Form editor = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f != form);
                    if (editor != null)
                    {
                        // Stopped before the editor closes, so a later tick does not run the
                        // handler again.
                        timer.Stop();
                        caption = editor.Text;
                        editor.Close();
                    }
                };
                timer.Start();
                Find<UltraButton>(form, "btnAppStylist").PerformClick();
                Assert.Equal("Form1", caption);
                Assert.NotNull(form.appStylistRuntime);
            }
            finally
            {
                // The timer is disposed and the form closed even when an assertion fails.
                timer.Dispose();
                form.Close();
            }
        }

        [Fact]
        public void CreateProducts_KeysTheTableByProductID()
        {
            // The form is never shown; CreateProducts is called directly and the using block
            // disposes the form.
            using (Form1 form = new Form1())
            {
                DataTable products = form.CreateProducts();
                Assert.Equal(20, products.Rows.Count);
                // Rows.Find needs a primary key; key 20 finds the last of the 20 products.
                Assert.Equal("Sir Rodney's Marmalade", products.Rows.Find(20)["ProductName"]);
                // A row reusing ProductID 1 must throw a ConstraintException, which shows the key
                // is unique.
                Assert.Throws<ConstraintException>(() => products.Rows.Add(new object[] { 1, "Copy", 1, 1, "", 1.0, 0, 0, 0, 0 }));
            }
        }
    }
}

/*
 * Drives the tooltip sample form through its private controls and checks that each editor pushes
 * its value into the form's UltraToolTipManager or onto a label's tooltip. F reads a private field
 * of the form by name through reflection, and Raise calls a non-public On... method so the
 * matching event fires without real input. Run builds the form, shows it, hands it and its manager
 * to the test body, and afterwards hides any tooltip and closes the form. Every test goes through
 * Run, so each one starts from a freshly loaded form.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.FormattedLinkLabel;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinToolTip;
using Xunit;

namespace UltraToolTipManager_Basic_Features.Tests
{
    public class FormTests
    {
        /// <summary>
        /// Reads a non-public instance field of the form by its exact name and casts it to T.
        /// GetField returns null for a misspelt name, so the call then throws a
        /// NullReferenceException; a wrong T throws an InvalidCastException.
        /// </summary>
        private static T F<T>(frmUltraToolTipsBasicFeatures form, string name)
        {
            return (T)typeof(frmUltraToolTipsBasicFeatures).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        /// <summary>
        /// Looks up a non-public instance method, such as OnClick, on the target's runtime type and
        /// calls it with the single argument, which raises the event as if the user had acted.
        /// GetMethod by name alone throws an AmbiguousMatchException when that type has more than
        /// one method of that name.
        /// </summary>
        private static void Raise(object target, string onMethod, EventArgs args)
        {
            target.GetType().GetMethod(onMethod, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(target, new object[] { args });
        }

        private static void Run(Action<frmUltraToolTipsBasicFeatures, UltraToolTipManager> test)
        {
            // The manager is fetched before Show so the finally block can reach it even when Show
            // or the test body throws; Show runs the form's Load, which the first test checks.
            frmUltraToolTipsBasicFeatures form = new frmUltraToolTipsBasicFeatures();
            UltraToolTipManager manager = F<UltraToolTipManager>(form, "ultraToolTipManager1");
            try
            {
                form.Show();
                test(form, manager);
            }
            finally
            {
                // Hiding the tooltip first keeps a tip opened by a test from staying on screen;
                // Close then disposes the form, and both run even when an assertion inside the
                // body throws.
                manager.HideToolTip();
                form.Close();
            }
        }

        [Fact]
        public void Load_FillsTheCombos_AndStartsWithNoColours()
        {
            Run((form, manager) =>
            {
                // After load the display style combo is on BalloonTip and the gradient combo holds
                // one item for each GradientStyle value; the Office 2007 scheme combo stays
                // disabled until that display style is chosen.
                Assert.Equal(ToolTipDisplayStyle.BalloonTip, F<UltraComboEditor>(form, "cboDisplayStyle").Value);
                Assert.Equal(Enum.GetValues(typeof(GradientStyle)).Length, F<UltraComboEditor>(form, "cboGradientStyle").Items.Count);
                Assert.False(F<UltraComboEditor>(form, "cboOffice2007ColorScheme").Enabled);
                Assert.Equal(ToolTipDisplayStyle.BalloonTip, manager.DisplayStyle);
                Assert.Equal(ToolTipTextStyle.Smart, manager.ToolTipTextStyle);
                // Empty colours mean no colour picker has written into the manager's appearance
                // yet.
                Assert.True(manager.Appearance.BackColor.IsEmpty);
                Assert.True(manager.Appearance.ForeColor.IsEmpty);
                Assert.True(F<UltraTextEditor>(form, "txtCustomImage").Enabled);
            });
        }

        [Fact]
        public void ClickingTheSecondLabel_ShowsItsTooltip_WithTheEditorsText()
        {
            Run((form, manager) =>
            {
                F<UltraTextEditor>(form, "txtText").Text = "Plain words";
                F<UltraFormattedTextEditor>(form, "fteFormattedToolTipText").Value = "<b>Bold words</b>";
                UltraLabel label = F<UltraLabel>(form, "lblToolTip2");
                // Raising OnClick on lblToolTip2 makes the form copy both editors' texts onto that
                // label's tooltip and show it at once, which is what the three checks below
                // confirm.
                Raise(label, "OnClick", EventArgs.Empty);
                UltraToolTipInfo info = manager.GetUltraToolTip(label);
                Assert.Equal("Plain words", info.ToolTipText);
                Assert.Equal("<b>Bold words</b>", info.ToolTipTextFormatted);
                Assert.True(manager.IsToolTipVisible());
            });
        }

        [Fact]
        public void TextTitleAndFormattedText_GoToTheFirstLabelAndTheManager()
        {
            Run((form, manager) =>
            {
                F<UltraTextEditor>(form, "txtText").Text = "Tip text";
                F<UltraTextEditor>(form, "txtTitle").Text = "Tip title";
                F<UltraFormattedTextEditor>(form, "fteFormattedToolTipText").Value = "<i>x</i>";
                // The first label's tooltip follows the editors as they change, with no click
                // needed; the title goes on the manager itself, so every tooltip the manager shows
                // shares it.
                UltraToolTipInfo info = manager.GetUltraToolTip(F<UltraLabel>(form, "lblToolTip"));
                Assert.Equal("Tip text", info.ToolTipText);
                Assert.Equal("<i>x</i>", info.ToolTipTextFormatted);
                Assert.Equal("Tip title", manager.ToolTipTitle);
            });
        }

        [Fact]
        public void Delays_SetTheManager()
        {
            Run((form, manager) =>
            {
                // Setting the numeric editors' values is enough, because the form handles their
                // value changes and copies the numbers into the manager.
                F<UltraNumericEditor>(form, "uneInitialDelay").Value = 1200;
                F<UltraNumericEditor>(form, "uneAutoPopDelay").Value = 3000;
                Assert.Equal(1200, manager.InitialDelay);
                Assert.Equal(3000, manager.AutoPopDelay);
            });
        }

        /// <summary>
        /// Warning and None disable the file box, while Custom enables it.
        /// </summary>
        [Theory]
        [InlineData(ToolTipImage.Warning, false)]
        [InlineData(ToolTipImage.Custom, true)]
        [InlineData(ToolTipImage.None, false)]
        public void ChoosingAnImage_SetsTheManager_AndOnlyCustomOrDefaultAllowAFile(ToolTipImage image, bool fileAllowed)
        {
            Run((form, manager) =>
            {
                // Choosing an image in the combo both sets the manager's ToolTipImage and decides
                // whether the custom file box can be used.
                F<UltraComboEditor>(form, "cboImage").Value = image;
                Assert.Equal(image, manager.ToolTipImage);
                Assert.Equal(fileAllowed, F<UltraTextEditor>(form, "txtCustomImage").Enabled);
            });
        }

        [Fact]
        public void ColourPickers_SetTheAppearances()
        {
            Run((form, manager) =>
            {
                // Each picker maps to one property: fore, back, second back and border colour on
                // the manager's Appearance, and the title's fore colour on ToolTipTitleAppearance.
                F<UltraColorPicker>(form, "ucpForeColor").Color = Color.Navy;
                F<UltraColorPicker>(form, "ucpBackColor").Color = Color.Yellow;
                F<UltraColorPicker>(form, "ucpBackColor2").Color = Color.Orange;
                F<UltraColorPicker>(form, "ucpToolTipBorderColor").Color = Color.Red;
                F<UltraColorPicker>(form, "ucpTitleForeColor").Color = Color.Green;
                Assert.Equal(Color.Navy, manager.Appearance.ForeColor);
                Assert.Equal(Color.Yellow, manager.Appearance.BackColor);
                Assert.Equal(Color.Orange, manager.Appearance.BackColor2);
                Assert.Equal(Color.Red, manager.Appearance.BorderColor);
                Assert.Equal(Color.Green, manager.ToolTipTitleAppearance.ForeColor);
            });
        }

        [Fact]
        public void GradientAndHatch_SetTheAppearance()
        {
            Run((form, manager) =>
            {
                F<UltraComboEditor>(form, "cboGradientStyle").Value = GradientStyle.Vertical;
                F<UltraComboEditor>(form, "cboHatchStyle").Value = BackHatchStyle.Cross;
                Assert.Equal(GradientStyle.Vertical, manager.Appearance.BackGradientStyle);
                Assert.Equal(BackHatchStyle.Cross, manager.Appearance.BackHatchStyle);
            });
        }

        [Fact]
        public void Office2007Style_EnablesTheColourScheme_WhichSetsTheSharedScheme()
        {
            // Office2007ColorTable.ColorScheme is static and outlives the form, so the test saves
            // it and the outer finally restores it; without that, later tests would see Silver.
            Office2007ColorScheme before = Office2007ColorTable.ColorScheme;
            try
            {
                Run((form, manager) =>
                {
                    // Choosing Office2007 enables the scheme combo, and picking a scheme there
                    // writes the static scheme; going back to Standard disables the combo again.
                    F<UltraComboEditor>(form, "cboDisplayStyle").Value = ToolTipDisplayStyle.Office2007;
                    Assert.Equal(ToolTipDisplayStyle.Office2007, manager.DisplayStyle);
                    Assert.True(F<UltraComboEditor>(form, "cboOffice2007ColorScheme").Enabled);
                    F<UltraComboEditor>(form, "cboOffice2007ColorScheme").Value = Office2007ColorScheme.Silver;
                    Assert.Equal(Office2007ColorScheme.Silver, Office2007ColorTable.ColorScheme);
                    F<UltraComboEditor>(form, "cboDisplayStyle").Value = ToolTipDisplayStyle.Standard;
                    Assert.False(F<UltraComboEditor>(form, "cboOffice2007ColorScheme").Enabled);
                });
            }
            finally
            {
                Office2007ColorTable.ColorScheme = before;
            }
        }

        [Fact]
        public void TextStyle_SetsTheManager()
        {
            Run((form, manager) =>
            {
                F<UltraComboEditor>(form, "cboToolTipTextStyle").Value = ToolTipTextStyle.Raw;
                Assert.Equal(ToolTipTextStyle.Raw, manager.ToolTipTextStyle);
            });
        }

        [Fact]
        public void ChosenImageFile_BecomesTheTooltipImage()
        {
            // A 4 by 4 PNG in the temp folder gives the form a real file to load; its size is what
            // the first assertion checks.
            string path = Path.Combine(Path.GetTempPath(), "tooltip-image-test-cs.png");
            using (Bitmap bitmap = new Bitmap(4, 4))
                bitmap.Save(path, System.Drawing.Imaging.ImageFormat.Png);
            // The image is deleted afterwards: Mono's file dialogs make thumbnails of the images in the folder they show (the temp folder), and 247's save dialog can deadlock in that.
            try
            {
                Run((form, manager) =>
                {
                    OpenFileDialog dialog = F<OpenFileDialog>(form, "openFileDialog1");
                    dialog.FileName = path;
                    // Setting FileName and raising OnFileOk runs the form's FileOk handling
                    // without showing the dialog. The form then loads the file into the manager's
                    // Appearance.Image and writes the path into txtCustomImage.
                    Raise(dialog, "OnFileOk", new CancelEventArgs());
                    Assert.Equal(new Size(4, 4), ((Image)manager.Appearance.Image).Size);
                    Assert.Equal(path, F<UltraTextEditor>(form, "txtCustomImage").Text);
                });
            }
            finally
            {
                File.Delete(path);
            }
        }

        [Fact]
        public void TheCustomImageButton_OpensTheFileDialog()
        {
            Run((form, manager) =>
            {
                // ShowDialog blocks this thread, but a WinForms Timer still ticks through the
                // dialog's message loop. After 300 ms it closes every open form other than the
                // sample form, treating it as the dialog, and records that form's caption.
                string seen = null;
                Timer closer = new Timer { Interval = 300 };
                closer.Tick += (s, e) =>
                {
                    // ToList copies OpenForms before the loop, because closing a form removes it
                    // from that collection while it is being walked.
                    foreach (Form open in Application.OpenForms.Cast<Form>().ToList())
                    {
                        if (open != form)
                        {
                            seen = open.Text;
                            open.Close();
                        }
                    }
                };
                closer.Start();
                try
                {
                    // Raising OnEditorButtonClick on txtCustomImage opens the file dialog modally,
                    // so this call returns only after the timer has closed it.
                    Raise(F<UltraTextEditor>(form, "txtCustomImage"), "OnEditorButtonClick", new EditorButtonEventArgs());
                }
                finally
                {
                    closer.Stop();
                    closer.Dispose();
                }
                // A dialog closed without a choice counts as cancelled, so the path box is left
                // empty.
                Assert.Equal("Choose an image for the tooltip", seen);
                Assert.Equal("", F<UltraTextEditor>(form, "txtCustomImage").Text);
            });
        }

        [Fact]
        public void ClickedLabelsTooltip_ShowsTheFormattedTextWithoutItsMarkup_OrThePlainTextWhenRaw()
        {
            Run((form, manager) =>
            {
                F<UltraTextEditor>(form, "txtText").Text = "Plain words";
                F<UltraFormattedTextEditor>(form, "fteFormattedToolTipText").Value = "<b>Bold</b> words";
                UltraLabel label = F<UltraLabel>(form, "lblToolTip2");
                // shownText is a non-public field of the manager read through reflection; its
                // value after each click is what the assertions compare.
                FieldInfo shown = typeof(UltraToolTipManager).GetField("shownText", BindingFlags.Instance | BindingFlags.NonPublic);
                Raise(label, "OnClick", EventArgs.Empty);
                // With the Smart text style the formatted text is shown with its tags removed, so
                // "<b>Bold</b> words" becomes "Bold words". After switching to Raw, the next click
                // shows the plain editor text instead.
                Assert.Equal("Bold words", shown.GetValue(manager));
                F<UltraComboEditor>(form, "cboToolTipTextStyle").Value = ToolTipTextStyle.Raw;
                Raise(label, "OnClick", EventArgs.Empty);
                Assert.Equal("Plain words", shown.GetValue(manager));
            });
        }

        [Fact]
        public void TheSecondLabelsTooltip_IsDisabledOnHover()
        {
            Run((form, manager) =>
            {
                // Hovering lblToolTip2 shows no tooltip, while hovering lblToolTip does, so the
                // second label's tooltip appears only on a click.
                Raise(F<UltraLabel>(form, "lblToolTip2"), "OnMouseHover", EventArgs.Empty);
                Assert.False(manager.IsToolTipVisible());
                Raise(F<UltraLabel>(form, "lblToolTip"), "OnMouseHover", EventArgs.Empty);
                Assert.True(manager.IsToolTipVisible());
            });
        }
    }
}

/*
 * Tests a form with two tooltip managers: one, disabled, holds tips for eight labels named
 * lblShowToolTip1 to lblShowToolTip8, each titled with its label's text and carrying two lines;
 * the other, enabled, holds the tip for the instructions label. Hover calls the protected
 * OnMouseHover and then pumps messages for up to five seconds until the given manager reports a
 * visible tip. Run hides both managers' tips in a finally block before closing the form, so a tip
 * shown by one test does not outlive it.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinToolTip;
using ShowToolTip_Method_CS.Properties;
using Xunit;

namespace ShowToolTip_Method_CS.Tests
{
    public class frmShowToolTipTests
    {
        private static T Field<T>(frmShowToolTip form, string name)
        {
            return (T)typeof(frmShowToolTip).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        /// <summary>Hovers the label; where the screen's pointer already lies over it, its tip shows once the initial delay has passed, which is waited for.</summary>
        private static void Hover(Control label, UltraToolTipManager manager)
        {
            // Raising the label's MouseHover through the protected method stands in for the
            // pointer resting on it.
            typeof(Control).GetMethod("OnMouseHover", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(label, new object[] { EventArgs.Empty });
            // The loop ends as soon as the tip shows or after five seconds of wall-clock time; the
            // caller's assertion then decides the result.
            for (DateTime end = DateTime.Now.AddSeconds(5); !manager.IsToolTipVisible() && DateTime.Now < end; )
                Application.DoEvents();
        }

        private static void Run(Action<frmShowToolTip, UltraToolTipManager> test)
        {
            frmShowToolTip form = new frmShowToolTip();
            UltraToolTipManager manager = Field<UltraToolTipManager>(form, "ultraToolTipManager1");
            try
            {
                form.Show();
                Application.DoEvents();
                test(form, manager);
            }
            finally
            {
                manager.HideToolTip();
                Field<UltraToolTipManager>(form, "ultraToolTipManagerInstructions").HideToolTip();
                form.Close();
            }
        }

        [Fact]
        public void Load_DisablesHoverTips_AndGivesEachLabelItsTitleAndTwoLines()
        {
            Run((form, manager) =>
            {
                // The manager is disabled, so in the hover tests below the tips must still appear
                // through the labels' hover.
                Assert.False(manager.Enabled);
                UltraLabel label = Field<UltraLabel>(form, "lblShowToolTip4");
                UltraToolTipInfo info = manager.GetUltraToolTip(label);
                Assert.Equal(label.Text, info.ToolTipTitle);
                // The text is two resource strings joined by Environment.NewLine.
                Assert.Equal(Strings.Tooltip4Append1 + Environment.NewLine + Strings.Tooltip4Append2, info.ToolTipText);
                UltraToolTipManager instructions = Field<UltraToolTipManager>(form, "ultraToolTipManagerInstructions");
                Assert.True(instructions.Enabled);
                Assert.StartsWith("Hover the mouse", instructions.GetUltraToolTip(Field<UltraLabel>(form, "lblInstructions")).ToolTipText);
            });
        }

        [Fact]
        public void EachLabelHasItsOwnTipText()
        {
            Run((form, manager) =>
            {
                // The label numbers run 1 to 8 inclusive.
                string[] texts = Enumerable.Range(1, 8).Select(i => manager.GetUltraToolTip(Field<UltraLabel>(form, "lblShowToolTip" + i)).ToolTipText).ToArray();
                // Eight distinct texts means no two labels share a tip.
                Assert.Equal(8, texts.Distinct().Count());
                Assert.All(texts, t => Assert.Contains(Environment.NewLine, t));
            });
        }

        [Theory]
        [InlineData(1)]
        [InlineData(2)]
        [InlineData(3)]
        [InlineData(4)]
        [InlineData(5)]
        [InlineData(6)]
        [InlineData(7)]
        [InlineData(8)]
        public void HoveringALabel_ShowsItsTip(int index)
        {
            Run((form, manager) =>
            {
                // Nothing is visible before the hover, so a later visible tip comes from it.
                Assert.False(manager.IsToolTipVisible());
                Hover(Field<UltraLabel>(form, "lblShowToolTip" + index), manager);
                Assert.True(manager.IsToolTipVisible());
            });
        }

        [Fact]
        public void HoveringTheInstructions_ShowsTheirTipByItself()
        {
            Run((form, manager) =>
            {
                UltraToolTipManager instructions = Field<UltraToolTipManager>(form, "ultraToolTipManagerInstructions");
                Hover(Field<UltraLabel>(form, "lblInstructions"), instructions);
                Assert.True(instructions.IsToolTipVisible());
                // Only the instructions manager shows a tip; the label manager stays hidden.
                Assert.False(manager.IsToolTipVisible());
            });
        }
    }
}

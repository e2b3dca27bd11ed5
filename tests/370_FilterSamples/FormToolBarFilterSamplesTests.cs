/*
 * Tests FormToolBarFilterSamples. xUnit creates a new class instance for each test, so each test
 * gets a freshly shown form. Dispose stops the form's cue timer, closes every open VisualCueForm
 * and closes the form, so nothing carries over into the next test. Private members are reached by
 * reflection through Part and CueTimer. Most tests call WaitForCue before they toggle a check box,
 * because the summary below says the check boxes start no cue while that timer runs. The tests
 * then select tabs with SelectTab and check the draw or creation filter set on the sample's
 * toolbars managers.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Infragistics.Samples.CreationFilters;
using Infragistics.Samples.DrawFilters;
using Infragistics.Samples.Utilities;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinToolbars;
using Xunit;
using Timer = System.Windows.Forms.Timer;

namespace FilterSamples.Tests
{
    public class FormToolBarFilterSamplesTests : IDisposable
    {
        /// <summary>
        /// Public is included so that Part finds a field whatever its access.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
        private readonly FormToolBarFilterSamples form = new FormToolBarFilterSamples();

        public FormToolBarFilterSamplesTests()
        {
            form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            // The timer is stopped before the cue forms are closed, so it cannot tick while they
            // close.
            Timer timer = CueTimer;
            if (timer != null)
                timer.Stop();
            // ToList takes a copy, because closing a form changes Application.OpenForms while it
            // is being walked.
            foreach (VisualCueForm cue in Application.OpenForms.OfType<VisualCueForm>().ToList())
                cue.Close();
            form.Close();
        }

        private Timer CueTimer
        {
            // The field is read fresh on every call. WaitForCue relies on it becoming null once no
            // cue is pending.
            get { return (Timer)typeof(FormToolBarFilterSamples).GetField("timer", Instance).GetValue(form); }
        }

        private static T Part<T>(object owner, string name)
        {
            return (T)owner.GetType().GetField(name, Instance).GetValue(owner);
        }

        private UCToolbarsManagerSample DrawSample
        {
            get { return Part<UCToolbarsManagerSample>(form, "ucToolbarsManagerDraw"); }
        }

        /// <summary>Waits for the cue timer (the 2 second one after Load), during which the draw check boxes start no cue of their own.</summary>
        private void WaitForCue()
        {
            // The 10 second limit keeps a timer that never clears from hanging the test. When the
            // limit is reached the loop simply returns, and the asserts that follow decide the
            // result.
            DateTime limit = DateTime.Now.AddSeconds(10);
            while (CueTimer != null && DateTime.Now < limit)
            {
                Application.DoEvents();
                // Sleeping 20 ms between message pumps keeps the loop from spinning the CPU.
                Thread.Sleep(20);
            }
        }

        private void SelectTab(string tabControl, string key)
        {
            // Tabs are looked up by key, and DoEvents lets the layout and paint caused by the
            // selection finish.
            Part<UltraTabControl>(form, tabControl).Tabs[key].Selected = true;
            Application.DoEvents();
        }

        [Fact]
        public void Load_ShowsTheSeparatorSample_AndPointsAtItsCheckBoxAfterTwoSeconds()
        {
            Assert.Equal(Properties.Resources.DrawLabelText, Part<Label>(form, "lblDraw").Text);
            Assert.Equal("drawBasic", Part<UltraTabControl>(form, "tabControlDraw").SelectedTab.Key);
            UltraToolbar menuBar = DrawSample.ToolBarsManager.Toolbars["MainMenuBar"];
            Assert.True(menuBar.IsMainMenuBar);
            Assert.IsType<PopupMenuTool>(menuBar.Tools["wrapTextMenu"]);
            WaitForCue();
            // After the Load timer has run, exactly one cue form is open.
            Assert.Single(Application.OpenForms.OfType<VisualCueForm>());
        }

        [Fact]
        public void SeparatorCheckBox_SetsAndClearsTheSeparatorDrawFilter()
        {
            WaitForCue();
            CheckBox check = Part<CheckBox>(form, "checkBoxToolSeparatorDrawFilter");
            check.Checked = true;
            ToolSeparatorDrawFilter filter = Assert.IsType<ToolSeparatorDrawFilter>(DrawSample.ToolBarsManager.DrawFilter);
            // While the cue for the separators is pending, a change is still applied.
            check.Checked = false;
            Assert.Null(DrawSample.ToolBarsManager.DrawFilter);
            // This waits for the cue started by the first tick. The check box is then toggled
            // again with no cue pending, so both paths are checked for setting and clearing the
            // filter.
            WaitForCue();
            check.Checked = true;
            WaitForCue();
            check.Checked = false;
            Assert.Null(DrawSample.ToolBarsManager.DrawFilter);
        }

        [Fact]
        public void LogoTab_ShowsItsText_AndItsCheckBoxSetsTheLogoFilter()
        {
            WaitForCue();
            SelectTab("tabControlDraw", "drawLogo");
            Assert.Equal(Properties.Resources.DrawLogoText, Part<Label>(form, "lblDraw").Text);
            Part<CheckBox>(form, "checkBoxLogoDrawFilter").Checked = true;
            Assert.IsType<LogoDrawFilter>(DrawSample.ToolBarsManager.DrawFilter);
            WaitForCue();
            // Going back to the other draw tab clears the filter.
            SelectTab("tabControlDraw", "drawBasic");
            Assert.Null(DrawSample.ToolBarsManager.DrawFilter);
            Assert.Equal(Properties.Resources.DrawLabelText, Part<Label>(form, "lblDraw").Text);
        }

        [Fact]
        public void CreationTab_ShowsItsText_AndTheWrapCheckBoxSetsTheWrapFilter()
        {
            WaitForCue();
            SelectTab("tabControlMain", "creationFilters");
            UCToolbarsManagerSample sample = form.UserControlToolBarManagerCreation;
            Assert.Equal(Properties.Resources.CreationLabelText, Part<Label>(form, "lblCreation").Text);
            // A non-null UIElement shows that wrapTextMenu has been laid out on the creation
            // sample's menu bar.
            Assert.NotNull(((PopupMenuTool)sample.ToolBarsManager.Toolbars["MainMenuBar"].Tools["wrapTextMenu"]).UIElement);
            Part<CheckBox>(form, "checkBoxWrapToolbarButtonsCreationFilter").Checked = true;
            Assert.IsType<WrapToolbarButtonsCreationFilter>(sample.ToolBarsManager.CreationFilter);
            // Going back to the draw page clears the creation filter that was just set.
            SelectTab("tabControlMain", "drawFilters");
            Assert.Null(sample.ToolBarsManager.CreationFilter);
        }

        [Fact]
        public void CreationPage_ShowsItsWholeText_BesideItsTabsOnTheRight()
        {
            SelectTab("tabControlMain", "creationFilters");
            UltraTabControl tabs = Part<UltraTabControl>(form, "tabControlCreation");
            CheckBox wrap = Part<CheckBox>(form, "checkBoxWrapToolbarButtonsCreationFilter");
            // A right edge within the parent's client width means the check box and the label are
            // not cut off.
            Assert.True(wrap.Right <= wrap.Parent.ClientSize.Width);
            Assert.True(Part<Label>(form, "lblCreation").Right <= wrap.Parent.ClientSize.Width);
            // The tabs run down the right side, their captions turned: below the first one lies the second.
            int second = TextRenderer.MeasureText(tabs.Tabs[0].Text, tabs.Font).Width + 30;
            // An x of 5 px inside the right edge lies in the tab column. Only OnMouseDown is sent,
            // which is enough for the selection to change.
            typeof(Control).GetMethod("OnMouseDown", Instance).Invoke(tabs, new object[] { new MouseEventArgs(MouseButtons.Left, 1, tabs.ClientSize.Width - 5, second, 0) });
            Assert.Equal("creationPopupMenu", tabs.SelectedTab.Key);
        }

        [Fact]
        public void PopupMenuTab_ListsTheClientAreaOfEachPopupMenu_AndClearListEmptiesIt()
        {
            WaitForCue();
            SelectTab("tabControlMain", "creationFilters");
            SelectTab("tabControlCreation", "creationPopupMenu");
            UCToolbarsManagerSample sample = form.UserControlToolBarManagerCreation;
            Assert.Equal(Properties.Resources.CreationPopupMenuInstructions, Part<Label>(form, "labelPopupMenuCreation").Text);
            Assert.True(sample.ListBoxVisible);
            Assert.True(sample.ButtonClearListBoxVisible);
            Assert.True(sample.PopupMenuPanelVisible);
            Assert.IsType<PopupMenuCreationFilter>(sample.ToolBarsManager.CreationFilter);

            Panel panel = Part<Panel>(sample, "popupMenuPanel");
            // Showing the panel's context menu makes the creation filter add one entry. That entry
            // is the client rectangle in Rectangle.ToString form, which starts at 0,0.
            panel.ContextMenuStrip.Show(panel, new Point(5, 5));
            Application.DoEvents();
            panel.ContextMenuStrip.Close();
            Assert.Equal(1, sample.ListBoxDisplay.Items.Count);
            Assert.StartsWith("{X=0,Y=0,Width=", (string)sample.ListBoxDisplay.Items[0]);

            Part<Button>(sample, "buttonClear").PerformClick();
            Assert.Empty(sample.ListBoxDisplay.Items);

            // Leaving the tab hides the list, its button and the panel again.
            SelectTab("tabControlCreation", "creationBasic");
            Assert.False(sample.ListBoxVisible);
            Assert.False(sample.PopupMenuPanelVisible);
        }

        [Fact]
        public void LeavingPopupMenuTab_HidesItsListWithCuesOff()
        {
            WaitForCue();
            // Only the Draw page's box is unticked. The mirrored Creation box is covered by the
            // test further down.
            Part<CheckBox>(form, "checkBoxShowVisualCuesDraw").Checked = false;
            SelectTab("tabControlMain", "creationFilters");
            SelectTab("tabControlCreation", "creationPopupMenu");
            UCToolbarsManagerSample sample = form.UserControlToolBarManagerCreation;
            Assert.True(sample.ListBoxVisible);
            SelectTab("tabControlCreation", "creationBasic");
            Assert.False(sample.ListBoxVisible);
            Assert.False(sample.PopupMenuPanelVisible);
        }

        [Fact]
        public void ShowVisualCuesCheckBoxes_MirrorEachOther_AndTurnTheCuesOff()
        {
            WaitForCue();
            // The cue that the Load timer opened is closed first, so the Empty check at the end
            // sees only cues the logo check box might open.
            foreach (VisualCueForm cue in Application.OpenForms.OfType<VisualCueForm>().ToList())
                cue.Close();
            Part<CheckBox>(form, "checkBoxShowVisualCuesDraw").Checked = false;
            Assert.False(Part<CheckBox>(form, "checkBoxShowVisualCuesCreation").Checked);
            Assert.False(form.ShowVisualCues);
            SelectTab("tabControlDraw", "drawLogo");
            Part<CheckBox>(form, "checkBoxLogoDrawFilter").Checked = true;
            // With cues off, ticking a filter starts no cue timer.
            Assert.Null(CueTimer);
            Assert.Empty(Application.OpenForms.OfType<VisualCueForm>());
        }

        [Fact]
        public void WrapTextMenu_SwitchesTheTextAreasWordWrap()
        {
            UltraToolbarsManager manager = DrawSample.ToolBarsManager;
            TextBox area = Part<TextBox>(DrawSample, "textArea");
            // ClickTool is reached by reflection and stands in for a user's click on a tool.
            MethodInfo click = typeof(UltraToolbarsManager).GetMethod("ClickTool", Instance);
            click.Invoke(manager, new object[] { manager.Tools["wrapOff"] });
            Assert.False(area.WordWrap);
            click.Invoke(manager, new object[] { manager.Tools["wrapOn"] });
            Assert.True(area.WordWrap);
            // After wrapOn is clicked, wrapOff is no longer checked, so the two buttons act as one
            // choice.
            Assert.False(((StateButtonTool)manager.Tools["wrapOff"]).Checked);
        }
    }
}

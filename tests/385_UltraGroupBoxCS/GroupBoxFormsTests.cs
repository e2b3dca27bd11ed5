/*
 * Tests the group box sample forms: each test builds one form through Run, reads its private
 * controls with Member, changes them by clicks, checked states and property values, and checks the
 * grid selection, the forms opened, and the sizes and positions that result. The main and routing
 * forms open further forms without blocking; the tests find those in Application.OpenForms and
 * close them in finally blocks, so later tests don't see them.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace UltraGroupBox_CS.Tests
{
    public class GroupBoxFormsTests
    {
        /// <summary>
        /// Only non-public instance fields are found; a public or static field, or a wrong name,
        /// makes GetField return null and this call throw.
        /// </summary>
        private static T Member<T>(Form form, string name)
        {
            return (T)form.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        /// <summary>
        /// Show and DoEvents let the form's Load run before the test body; the finally closes the
        /// form even when an assertion throws.
        /// </summary>
        private static void Run<T>(Action<T> test) where T : Form, new()
        {
            T form = new T();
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
        public void MainForm_ShowPropsButtons_PutEachGroupInTheGrid()
        {
            Run<MainForm>(form =>
            {
                PropertyGrid grid = Member<PropertyGrid>(form, "propGrid");
                // Each button replaces the grid's selected object with its own group box, which
                // the two clicks in turn check.
                Member<UltraButton>(form, "btnExpandableGroupBoxShowProps").PerformClick();
                Assert.Same(Member<UltraExpandableGroupBox>(form, "ultraExpandableGroupBox1"), grid.SelectedObject);
                Member<UltraButton>(form, "btnGroupBoxShowProps").PerformClick();
                Assert.Same(Member<UltraGroupBox>(form, "ultraGroupBox1"), grid.SelectedObject);
            });
        }

        [Fact]
        public void MainForm_MoreButton_OpensTheRoutingForm()
        {
            Run<MainForm>(form =>
            {
                Member<UltraButton>(form, "btnMore").PerformClick();
                // The routing form is shown without blocking, since PerformClick has returned by
                // the time it is looked up; Last takes the newest one.
                RoutingForm routing = Application.OpenForms.OfType<RoutingForm>().Last();
                try
                {
                    Assert.True(routing.Visible);
                    // The option set opens with its first entry checked.
                    Assert.Equal(0, Member<UltraOptionSet>(routing, "optionSet").CheckedIndex);
                }
                finally
                {
                    routing.Close();
                }
            });
        }

        /// <summary>
        /// Each row pairs an option index with the form type that Open must show for it.
        /// </summary>
        [Theory]
        [InlineData(0, typeof(AddingChildrenForm))]
        [InlineData(1, typeof(FindDialog))]
        [InlineData(2, typeof(RotatingHeaderForm))]
        [InlineData(3, typeof(StackedGroupsForm))]
        public void RoutingForm_Open_ShowsTheCheckedSample(int index, Type formType)
        {
            Run<RoutingForm>(form =>
            {
                Member<UltraOptionSet>(form, "optionSet").CheckedIndex = index;
                Member<UltraButton>(form, "btnOpen").PerformClick();
                // Last throws when no form of that type is open, so a click that opens nothing
                // fails here.
                Form shown = Application.OpenForms.Cast<Form>().Last(f => f.GetType() == formType);
                try
                {
                    Assert.True(shown.Visible);
                }
                finally
                {
                    shown.Close();
                }
            });
        }

        [Fact]
        public void RoutingForm_Open_WithNothingChecked_OpensNothing()
        {
            Run<RoutingForm>(form =>
            {
                // Counting open forms before and after shows that with no option checked (index
                // -1) the click opens nothing.
                int open = Application.OpenForms.Count;
                Member<UltraOptionSet>(form, "optionSet").CheckedIndex = -1;
                Member<UltraButton>(form, "btnOpen").PerformClick();
                Assert.Equal(open, Application.OpenForms.Count);
            });
        }

        [Fact]
        public void AddingChildren_Load_AddsAButtonAndACentredEditorToThePanel()
        {
            Run<AddingChildrenForm>(form =>
            {
                // Controls added at run time live in the group box's Panel, which is what the
                // lookups search.
                UltraExpandableGroupBoxPanel panel = Member<UltraExpandableGroupBox>(form, "ultraExpandableGroupBox1").Panel;
                Assert.StartsWith("The group box below was filled at run time", Member<UltraLabel>(form, "lblDescription").Text);
                UltraButton button = panel.Controls.OfType<UltraButton>().Single();
                Assert.Equal("Click me", button.Text);
                Assert.Equal(new Point(210, 190), button.Location);
                UltraTextEditor editor = panel.Controls.OfType<UltraTextEditor>().Single();
                Assert.Equal("Enter some text", editor.Text);
                // The editor's x is half the panel's width less 100: for a 400-pixel panel that is
                // 100.
                Assert.Equal(new Point(panel.Width / 2 - 100, 80), editor.Location);
            });
        }

        [Fact]
        public void FindDialog_CollapsingFindOptions_ShrinksTheDialog_AndMovesWhatIsBelowUp()
        {
            Run<FindDialog>(dialog =>
            {
                UltraExpandableGroupBox find = Member<UltraExpandableGroupBox>(dialog, "grpFindOptions");
                UltraExpandableGroupBox result = Member<UltraExpandableGroupBox>(dialog, "grpResultOptions");
                int height = dialog.Height;
                int resultTop = result.Top;
                int expandedHeight = find.Height;

                find.Expanded = false;
                // diff is the height the group lost: for 150 expanded and 30 collapsed, 120, and
                // the dialog and the result group must both move by that amount.
                int diff = expandedHeight - find.Height;
                Assert.True(diff > 0);
                Assert.Equal(height - diff, dialog.Height);
                Assert.Equal(resultTop - diff, result.Top);

                // Expanding again must restore the dialog's height and the result group's top
                // exactly.
                find.Expanded = true;
                Assert.Equal(height, dialog.Height);
                Assert.Equal(resultTop, result.Top);
            });
        }

        [Fact]
        public void FindDialog_CollapsingResultOptions_MovesOnlyTheButtonBelowIt()
        {
            Run<FindDialog>(dialog =>
            {
                UltraExpandableGroupBox result = Member<UltraExpandableGroupBox>(dialog, "grpResultOptions");
                UltraButton findAll = Member<UltraButton>(dialog, "btnFindAll");
                int buttonTop = findAll.Top;
                int resultTop = result.Top;
                int expandedHeight = result.Height;

                result.Expanded = false;
                // Only the button below moves up, by the height the result group lost; the group's
                // own top stays.
                Assert.Equal(buttonTop - (expandedHeight - result.Height), findAll.Top);
                Assert.Equal(resultTop, result.Top);
            });
        }

        [Fact]
        public void FindDialog_UseCheckBox_EnablesTheUseList()
        {
            Run<FindDialog>(dialog =>
            {
                UltraComboEditor use = Member<UltraComboEditor>(dialog, "cmboUse");
                Assert.True(use.Enabled);
                // The check box alone switches the list's Enabled state, both ways.
                Member<UltraCheckEditor>(dialog, "chkUse").Checked = false;
                Assert.False(use.Enabled);
                Member<UltraCheckEditor>(dialog, "chkUse").Checked = true;
                Assert.True(use.Enabled);
            });
        }

        [Fact]
        public void RotatingHeader_Load_PutsTheStatePropsInTheGrid()
        {
            Run<RotatingHeaderForm>(form =>
            {
                object props = Member<PropertyGrid>(form, "propertyGrid1").SelectedObject;
                // Load puts a RotationProps instance in the grid, which the other rotating-header
                // tests cast and edit.
                Assert.IsType<RotationProps>(props);
                Assert.StartsWith("Expand and collapse the group box", Member<UltraLabel>(form, "lblDescription").Text);
            });
        }

        [Fact]
        public void RotatingHeader_ExpandingAndCollapsing_AppliesThatStatesHeaderAndIndicator()
        {
            Run<RotatingHeaderForm>(form =>
            {
                UltraExpandableGroupBox group = Member<UltraExpandableGroupBox>(form, "ultraExpandableGroupBox1");
                RotationProps props = (RotationProps)Member<PropertyGrid>(form, "propertyGrid1").SelectedObject;
                // Both states' settings are set before toggling: collapsing must copy the
                // collapsed header position and indicator to the group, expanding the expanded
                // ones.
                props.HeaderPositionWhenCollapsed = GroupBoxHeaderPosition.BottomOnBorder;
                props.ExpansionIndicatorWhenCollapsed = (GroupBoxExpansionIndicator)1;
                props.HeaderPositionWhenExpanded = GroupBoxHeaderPosition.TopOnBorder;

                group.Expanded = false;
                Assert.Equal(GroupBoxHeaderPosition.BottomOnBorder, group.HeaderPosition);
                Assert.Equal((GroupBoxExpansionIndicator)1, group.ExpansionIndicator);
                group.Expanded = true;
                Assert.Equal(GroupBoxHeaderPosition.TopOnBorder, group.HeaderPosition);
                Assert.Equal(props.ExpansionIndicatorWhenExpanded, group.ExpansionIndicator);
            });
        }

        [Fact]
        public void RotatingHeader_CollapsesTowardASideHeader_AndExpandsAboveABottomHeader()
        {
            Run<RotatingHeaderForm>(form =>
            {
                UltraExpandableGroupBox group = Member<UltraExpandableGroupBox>(form, "ultraExpandableGroupBox1");
                RotationProps props = (RotationProps)Member<PropertyGrid>(form, "propertyGrid1").SelectedObject;
                props.HeaderPositionWhenCollapsed = GroupBoxHeaderPosition.Right;
                props.HeaderPositionWhenExpanded = GroupBoxHeaderPosition.BottomOnBorder;
                Size expanded = group.Size;

                group.Expanded = false;
                // DoEvents lets the layout change run before sizes are read.
                Application.DoEvents();
                Assert.Equal(expanded.Height, group.Height);
                // Collapsing toward a right-side header keeps the height and narrows the box to
                // less than 30 pixels.
                Assert.True(group.Width < 30);

                group.Expanded = true;
                Application.DoEvents();
                Assert.Equal(expanded, group.Size);
                // Expanded with a bottom header, the panel ends more than 16 pixels above the
                // box's bottom, leaving room for the header.
                Assert.True(group.Panel.Bottom < group.Height - 16);
            });
        }
    }
}

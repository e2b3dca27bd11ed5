/*
 * Drives the main window of the schedule print demo through its private controls and event
 * handlers, reached by reflection. Run creates and shows the form, pumps pending messages so the
 * first calendar child opens, hands the form and that child to the test body, and closes the form
 * afterwards. Member reads a private field by name, and ClickTool calls the toolbar's click
 * handler directly, optionally setting a state button first, so menu actions run without mouse
 * input. The assembly disables test parallelization, so these tests, which all open live WinForms
 * windows, run one after another.
 */
using System;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinStatusBar;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTree;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace WinSchedulePrintDemo.Tests
{
    public class MainDialogTests
    {
        /// <summary>
        /// Covers public and non-public instance members, so designer-generated fields and handlers
        /// are found whatever their access.
        /// </summary>
        private const BindingFlags Flags = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

        /// <summary>
        /// An unknown name makes GetField return null and the GetValue call throw, so a renamed
        /// control fails the test at once rather than later.
        /// </summary>
        private static T Member<T>(object owner, string name)
        {
            return (T)owner.GetType().GetField(name, Flags).GetValue(owner);
        }

        private static void ClickTool(MainDialog form, string key, bool? check = null)
        {
            UltraToolbarsManager manager = Member<UltraToolbarsManager>(form, "tbMain");
            ToolBase tool = manager.Tools[key];
            // Setting Checked before the click mirrors a user toggling a state button, and the
            // handler then reads the new state; the cast throws if the key names a tool that is
            // not a state button.
            if (check.HasValue)
                ((StateButtonTool)tool).Checked = check.Value;
            // The toolbar manager is passed as sender, the same shape of call the toolbar's own
            // event would make.
            typeof(MainDialog).GetMethod("tbMain_ToolClick", Flags).Invoke(form, new object[] { manager, new ToolClickEventArgs(tool) });
        }

        internal static void Run(Action<MainDialog, CalendarInfoDialog> test)
        {
            MainDialog form = new MainDialog();
            try
            {
                form.Show();
                // Lets the queued load and show messages run, which open the first MDI child;
                // without it MdiChildren could still be empty and index 0 would throw.
                Application.DoEvents();
                // The first MDI child is taken as the calendar under test; any later children are
                // ignored.
                test(form, (CalendarInfoDialog)form.MdiChildren[0]);
            }
            finally
            {
                // Closing in finally keeps a failed assertion from leaving the window open for the
                // next test.
                form.Close();
            }
        }

        [Fact]
        public void Start_OpensACalendarAndFillsTheOptions()
        {
            Run((main, child) =>
            {
                Assert.Same(child, main.ActiveMdiChild);
                Assert.Equal(8, Member<UltraComboEditor>(main, "cboFirstDayOfWeek").Items.Count);
                Assert.True(Member<UltraExplorerBar>(main, "expNavigator").Groups["Options"].Enabled);
            });
        }

        [Fact]
        public void ViewMenu_HidesTheNavigationPaneAndStatusBar()
        {
            Run((main, child) =>
            {
                // Passing false unchecks the button before the handler runs, so the handler sees
                // the pane switched off; the splitter must hide together with the pane.
                ClickTool(main, "ShowNavigationPane", false);
                Assert.False(Member<UltraExplorerBar>(main, "expNavigator").Visible);
                Assert.False(Member<Splitter>(main, "splitterExplorerBar").Visible);
                ClickTool(main, "ShowStatusBar", false);
                Assert.False(Member<UltraStatusBar>(main, "sbMain").Visible);
            });
        }

        [Fact]
        public void Options_GoToTheActiveCalendar()
        {
            Run((main, child) =>
            {
                // Only the combo's value is set, with no click, so the test relies on the combo's
                // own change handling to push the value to the active child's calendar info.
                Member<UltraComboEditor>(main, "cboFirstDayOfWeek").Value = FirstDayOfWeek.Friday;
                Assert.Equal(FirstDayOfWeek.Friday, child.CalendarInfo.FirstDayOfWeek);
                Member<UltraComboEditor>(main, "cboFirstWeekOfYear").Value = CalendarWeekRule.FirstFullWeek;
                Assert.Equal(CalendarWeekRule.FirstFullWeek, child.CalendarInfo.WeekRule);
                UltraCheckEditor recurring = Member<UltraCheckEditor>(main, "chkAllowRecurringAppointments");
                // Flipping the current state, rather than setting true, keeps the test valid
                // whatever default the check box starts with.
                recurring.Checked = !recurring.Checked;
                Assert.Equal(recurring.Checked, child.CalendarInfo.AllowRecurringAppointments);
            });
        }

        [Fact]
        public void MyCalendars_ListsTheUnassignedOwnerAndTheGeneratedOwners_EachWithAppointments()
        {
            Run((main, child) =>
            {
                UltraTree tree = Member<UltraTree>(main, "treCalendarList");
                // 21 nodes are the unassigned entry at index 0 plus 20 generated owners, numbered
                // from Owner 1.
                Assert.Equal(21, tree.Nodes.Count);
                Assert.Equal(WinSchedulePrintDemo.Properties.Resources.Unassigned, tree.Nodes[0].Text);
                Assert.Equal("Owner 1", tree.Nodes[1].Text);
                // Starting at 1 skips the unassigned node; every generated owner must be checked
                // and have at least one appointment between one month before and twelve months
                // after today.
                for (int i = 1; i < tree.Nodes.Count; i++)
                {
                    Assert.Equal(CheckState.Checked, tree.Nodes[i].CheckedState);
                    // Node keys are owner keys, so a node's key indexes the Owners collection
                    // directly.
                    Owner owner = child.CalendarInfo.Owners[tree.Nodes[i].Key];
                    Assert.NotEmpty(child.CalendarInfo.GetAppointmentsInRange(DateTime.Today.AddMonths(-1), DateTime.Today.AddMonths(12), owner));
                }
            });
        }

        [Fact]
        public void OwnerList_FollowsTheOwners_AndSpaceChecksEverySelectedNode()
        {
            Run((main, child) =>
            {
                // Adding owners after startup checks that the tree follows the owners collection;
                // the new nodes are then found by those same keys.
                Owner ann = child.CalendarInfo.Owners.Add("ann", "Ann");
                Owner bob = child.CalendarInfo.Owners.Add("bob", "Bob");
                UltraTree tree = Member<UltraTree>(main, "treCalendarList");
                UltraTreeNode annNode = tree.GetNodeByKey("ann");
                UltraTreeNode bobNode = tree.GetNodeByKey("bob");
                Assert.Equal("Bob", bobNode.Text);

                annNode.CheckedState = CheckState.Unchecked;
                // Changing CheckedState alone does not touch the owner here; the AfterCheck
                // handler is called by hand to copy the unchecked state to the owner's Visible
                // flag.
                typeof(MainDialog).GetMethod("treCalendarList_AfterCheck", Flags).Invoke(main, new object[] { tree, new NodeEventArgs(annNode) });
                Assert.False(ann.Visible);

                // One of the two selected nodes is unchecked: Space checks both.
                tree.SelectedNodes.Clear();
                tree.SelectedNodes.Add(annNode);
                tree.SelectedNodes.Add(bobNode);
                KeyEventArgs space = new KeyEventArgs(Keys.Space);
                typeof(MainDialog).GetMethod("treCalendarList_KeyDown", Flags).Invoke(main, new object[] { tree, space });
                // Handled being true means the handler consumed Space, so the tree's own Space
                // toggle does not also run and flip the nodes back.
                Assert.True(space.Handled);
                Assert.Equal(CheckState.Checked, annNode.CheckedState);
                Assert.Equal(CheckState.Checked, bobNode.CheckedState);
            });
        }

        [Fact]
        public void DayView_ShowsThreeOwnerGroups_AndItsScrollBarBringsInTheLastOwner()
        {
            Run((main, child) =>
            {
                // Unlike the main form's controls, the day view is read through a property of the
                // child, not a field.
                UltraDayView view = (UltraDayView)typeof(CalendarInfoDialog).GetProperty("ultraDayView1", Flags).GetValue(child);
                // Samples the middle row of the view every 5 pixels across its width and collects
                // the key of each owner hit; Refresh first so the layout matches the current
                // scroll position.
                Func<System.Collections.Generic.HashSet<string>> ownersInView = () =>
                {
                    view.Refresh();
                    System.Collections.Generic.HashSet<string> keys = new System.Collections.Generic.HashSet<string>();
                    for (int x = 0; x < view.ClientSize.Width; x += 5)
                    {
                        Owner owner = view.OwnerFromPoint(new System.Drawing.Point(x, view.ClientSize.Height / 2));
                        if (owner != null)
                            keys.Add(owner.Key);
                    }
                    return keys;
                };
                Assert.Equal(3, ownersInView().Count);
                HScrollBar bar = Assert.Single(view.Controls.OfType<HScrollBar>());
                // Maximum - LargeChange + 1 is the largest value user scrolling can reach, so this
                // scrolls fully right; for example Maximum 20 and LargeChange 3 give 18.
                bar.Value = bar.Maximum - bar.LargeChange + 1;
                System.Collections.Generic.HashSet<string> last = ownersInView();
                // After scrolling, the view still shows three owner groups, and the last generated
                // owner is among them.
                Assert.Equal(3, last.Count);
                Assert.Contains("Owner20", last);
            });
        }

        [Fact]
        public void ExitTool_ClosesTheProgram()
        {
            // Not wrapped in Run, because the exit tool closes the form itself; the assertion
            // accepts either a disposed form or one that is merely hidden.
            MainDialog form = new MainDialog();
            form.Show();
            ClickTool(form, "ExitApplication");
            Assert.True(form.IsDisposed || !form.Visible);
        }
    }
}

/*
 * Tests the UltraDockingDemo MainDialog by reading and driving its private fields through
 * reflection: menus, combos, the dock manager, the event list boxes and the unpinned tab areas.
 * Each test gets a new dialog, shown and pumped in the constructor and closed and disposed in
 * Dispose. Field, Manager, Pane and Raise are internal because the floating-pane tests build a
 * MainDialogTests to drive the same form. Mouse and key input is sent by calling the protected On…
 * handlers, and file dialogs and message boxes are answered by Application.Idle handlers that
 * unhook themselves. Most checks read the last lines of the pane event log.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinTabs;
using Xunit;

namespace UltraDockingDemo.Tests
{
    /// <summary>
    /// xUnit makes one instance per test, so no test sees another's layout or log.
    /// </summary>
    public class MainDialogTests : IDisposable
    {
        private readonly MainDialog form = new MainDialog();

        public MainDialogTests()
        {
            this.form.Show();
            // Lets the load run, which fills the combos and logs each pane's initialization,
            // before any test reads them.
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
            this.form.Dispose();
        }

        internal T Field<T>(string name)
        {
            // Reads a private instance field of MainDialog by name; the cast throws if the field's
            // type does not match T.
            return (T)typeof(MainDialog).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        internal UltraDockManager Manager
        {
            get { return this.Field<UltraDockManager>("ultraDockManager1"); }
        }

        private ListBox Events
        {
            get { return this.Field<ListBox>("listBoxEvents"); }
        }

        internal DockableControlPane Pane(string text)
        {
            // Matches on the pane's caption text; Single throws if no pane or more than one has
            // it.
            return this.Manager.ControlPanes.Single(p => p.Text == text);
        }

        private string LastEvent
        {
            // The newest log line; it assumes at least one entry has been logged.
            get { return (string)this.Events.Items[this.Events.Items.Count - 1]; }
        }

        internal static void Raise(Control control, string method, EventArgs e)
        {
            // Looks up the handler by its exact argument type, so a KeyEventArgs reaches OnKeyDown
            // and a MouseEventArgs reaches an OnMouse… overload.
            typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { e.GetType() }, null).Invoke(control, new object[] { e });
        }

        /// <summary>Answers the next file dialog with the file name (Mono's dialog form is driven through its fields).</summary>
        private static EventHandler AnswerFileDialog(string file)
        {
            EventHandler answer = null;
            // Waits for a visible form whose type is named DialogForm and unhooks itself. It then
            // takes the FileDialog from the form's owner field, types the path into its file-name
            // combo and clicks its open/save button.
            answer = (sender, e) =>
            {
                Form dialogForm = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "DialogForm");
                if (dialogForm == null || !dialogForm.Visible)
                    return;
                Application.Idle -= answer;
                object dialog = dialogForm.GetType().GetField("owner", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(dialogForm);
                ((ComboBox)typeof(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(dialog)).Text = file;
                ((Button)typeof(FileDialog).GetField("openSaveButton", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(dialog)).PerformClick();
            };
            // The handler is returned, not hooked, so the caller hooks it right before the menu
            // click and can unhook it in finally if no dialog came.
            return answer;
        }

        [Fact]
        public void Load_FillsTheCombosAndMenus_FromTheDockManager_AndLogsEachPanesInitialization()
        {
            ComboBox windowStyle = this.Field<ComboBox>("comboBoxWindowStyle");
            // One combo item per WindowStyle name.
            Assert.Equal(Enum.GetNames(typeof(WindowStyle)).Length, windowStyle.Items.Count);
            Assert.Equal(WindowStyle.Office2007, windowStyle.SelectedItem);
            Assert.False(this.Field<MenuItem>("menuItemDisabledButtons").Checked);
            Assert.True(this.Field<MenuItem>("menuItemShowPin").Checked);
            // Exactly 14 InitializePane lines were logged while the form loaded.
            Assert.Equal(14, this.Events.Items.Cast<string>().Count(s => s.StartsWith("[InitializePane]")));
            Assert.Contains("[InitializePane],Pane= Server Explorer", this.Events.Items.Cast<string>());
            // The property grid starts out showing the dock manager itself.
            Assert.Same(this.Manager, this.Field<PropertyGrid>("propertyGrid1").SelectedObject);
        }

        [Fact]
        public void StyleCombo_SetsTheDockManagerProperty()
        {
            ComboBox tabStyle = this.Field<ComboBox>("comboBoxTabStyle");
            tabStyle.SelectedItem = TabStyle.VisualStudio2005;
            Assert.Equal(TabStyle.VisualStudio2005, this.Manager.DefaultGroupSettings.TabStyle);

            this.Field<ComboBox>("comboBoxPaneBorderStyle").SelectedItem = UIElementBorderStyle.Dotted;
            Assert.Equal(UIElementBorderStyle.Dotted, this.Manager.DefaultPaneSettings.BorderStylePane);
        }

        [Fact]
        public void ToolsMenu_TogglesTheButtonAndDrawingSettings()
        {
            this.Field<MenuItem>("menuItemShowClose").PerformClick();
            this.Field<MenuItem>("menuItemDisabledButtons").PerformClick();
            this.Field<MenuItem>("menuItemAlphablend").PerformClick();
            this.Field<MenuItem>("menuItemSupportThemes").PerformClick();

            // Each menu click flips one setting, so these values are the opposites of the startup
            // state.
            Assert.False(this.Manager.ShowCloseButton);
            Assert.True(this.Manager.ShowDisabledButtons);
            Assert.Equal(AlphaBlendMode.Disabled, this.Manager.AlphaBlendMode);
            Assert.Equal(DefaultableBoolean.False, this.Manager.UseOsThemes);
        }

        [Fact]
        public void UnpinnedTabs_SlideTheirPaneOutBesideTheOtherSidesTabs()
        {
            // Unpinning every pane turns them into tabs on the unpinned tab areas.
            this.Field<MenuItem>("menuItemUnpinAll").PerformClick();
            UnpinnedTabArea left = this.Field<UnpinnedTabArea>("_Form1UnpinnedTabAreaLeft"), top = this.Field<UnpinnedTabArea>("_Form1UnpinnedTabAreaTop");
            AutoHideControl flyout = this.Field<AutoHideControl>("_Form1AutoHideControl");

            // Server Explorer's tab, then Windows Forms' (the second tab) while the first pane is out.
            Raise(left, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0));
            Raise(left, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 10, 130, 0));
            Assert.Equal("Windows Forms", this.Manager.FlyoutPane.Text);
            Assert.Same(flyout, this.Pane("Windows Forms").DockableWindow.Parent);
            Assert.True(flyout.Visible && this.Pane("Windows Forms").DockableWindow.Visible);
            Assert.False(this.Pane("Server Explorer").DockableWindow.Visible);
            // The flyout must not cover the top tab area, or the next click on it would land on
            // the flyout.
            Assert.False(flyout.Bounds.IntersectsWith(top.Bounds));

            // The top side's tabs stay free: Task List's tab slides Task List out.
            Raise(top, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 130, 10, 0));
            Assert.Equal("Task List", this.Manager.FlyoutPane.Text);
            // Its tab again slides it back in.
            Raise(top, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 130, 10, 0));
            // A second click on the tab of the pane that is out hides the flyout.
            Assert.False(flyout.Visible);
        }

        [Fact]
        public void WindowMenu_HidesShowsUnpinsAndPinsEveryPane()
        {
            this.Field<MenuItem>("menuItemHideAll").PerformClick();
            Assert.All(this.Manager.ControlPanes, p => Assert.True(p.Closed));
            // With every pane closed, the first docking area is hidden as well.
            Assert.False(this.Field<WindowDockingArea>("windowDockingArea1").Visible);

            this.Field<MenuItem>("menuItemShowAll").PerformClick();
            Assert.All(this.Manager.ControlPanes, p => Assert.False(p.Closed));

            this.Field<MenuItem>("menuItemUnpinAll").PerformClick();
            Assert.All(this.Manager.ControlPanes, p => Assert.False(p.Pinned));

            this.Field<MenuItem>("menuItemPinAll").PerformClick();
            Assert.All(this.Manager.ControlPanes, p => Assert.True(p.Pinned));
            // Pinning restores docked areas such as windowDockingArea4.
            Assert.True(this.Field<WindowDockingArea>("windowDockingArea4").Visible);
        }

        [Fact]
        public void Reset_RestoresTheLayoutAndSettingsOfStartup_AndTheCombos()
        {
            this.Field<ComboBox>("comboBoxWindowStyle").SelectedItem = WindowStyle.VisualStudio2005;
            this.Field<MenuItem>("menuItemPinAll").PerformClick();
            this.Pane("Task List").Close();

            // Reset must undo all three changes above: the window style, the pinning and the
            // closed pane.
            this.Field<MenuItem>("menuItemReset").PerformClick();

            Assert.Equal(WindowStyle.Office2007, this.Manager.WindowStyle);
            Assert.Equal(WindowStyle.Office2007, this.Field<ComboBox>("comboBoxWindowStyle").SelectedItem);
            // Pending Checkins starts unpinned, so after reset it is unpinned again even though
            // Pin All pinned it.
            Assert.False(this.Pane("Pending Checkins").Pinned);
            Assert.False(this.Pane("Task List").Closed);
        }

        [Fact]
        public void SaveAndLoadLayout_WriteTheLayoutAsXml_AndReadItBack()
        {
            // A unique temp path keeps runs from colliding; finally deletes it.
            string file = Path.Combine(Path.GetTempPath(), "s2_029_layout_" + Guid.NewGuid().ToString("N") + ".udm");
            EventHandler answer = AnswerFileDialog(file);
            try
            {
                // Class View is closed before saving, so the saved layout records it as closed.
                this.Pane("Class View").Close();
                Application.Idle += answer;
                this.Field<MenuItem>("menuItemSaveLayout").PerformClick();
                // Strips a byte-order mark, then checks that the file starts like XML.
                Assert.StartsWith("<", File.ReadAllText(file).TrimStart('\uFEFF'));

                this.Pane("Class View").Show();
                // A second handler for the load dialog; the first has already unhooked itself once
                // it answered.
                answer = AnswerFileDialog(file);
                Application.Idle += answer;
                this.Field<MenuItem>("menuItemLoadLayout").PerformClick();

                // Class View was shown again after the save, so finding it closed proves the file
                // was read back.
                Assert.True(this.Pane("Class View").Closed);
            }
            finally
            {
                // Unhooks whichever handler is still stored, in case its dialog never appeared.
                Application.Idle -= answer;
                File.Delete(file);
            }
        }

        [Fact]
        public void LoadLayout_OfAFileThatIsNoLayout_LeavesTheLayoutAsItWas()
        {
            string file = Path.Combine(Path.GetTempPath(), "s2_029_bad_" + Guid.NewGuid().ToString("N") + ".udm");
            // Well-formed XML that is not a layout, so the load must fail on content.
            File.WriteAllText(file, "<NotALayout />");
            EventHandler answer = AnswerFileDialog(file);
            int boxes = 0;
            EventHandler boxAnswer = null;
            // Closes the first visible message box form and counts it, so the test can check that
            // exactly one error box was shown.
            boxAnswer = (sender, e) =>
            {
                Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm" && f.Visible);
                if (box == null)
                    return;
                Application.Idle -= boxAnswer;
                boxes++;
                box.Close();
            };
            try
            {
                this.Pane("Class View").Close();
                Application.Idle += answer;
                Application.Idle += boxAnswer;
                this.Field<MenuItem>("menuItemLoadLayout").PerformClick();

                // The layout and the window style are unchanged after the failed load.
                Assert.True(this.Pane("Class View").Closed);
                Assert.Equal(WindowStyle.Office2007, this.Manager.WindowStyle);
                Assert.Equal(1, boxes);
            }
            finally
            {
                Application.Idle -= answer;
                Application.Idle -= boxAnswer;
                File.Delete(file);
            }
        }

        [Fact]
        public void PropertyGridChange_OfTheManager_RefreshesTheCombosLater()
        {
            this.Manager.CaptionButtonStyle = UIElementButtonStyle.Flat;
            // The combos follow a manager change only after queued messages run, hence the
            // DoEvents before the check.
            Application.DoEvents();

            Assert.Equal(UIElementButtonStyle.Flat, this.Field<ComboBox>("comboBoxCaptionButtonStyle").SelectedItem);
        }

        [Fact]
        public void CaptionButtons_LogBeforeAndAfterPaneButtonClick()
        {
            DockableControlPane pane = this.Pane("Command Window");
            // Runs the close-button path without a click, so both button-click events are logged
            // around the close.
            this.Manager.PerformPaneButtonClick(pane, PaneButton.Close);

            Assert.True(pane.Closed);
            Assert.Equal("[AfterPaneButtonClick],Pane= Command Window", this.LastEvent);
            Assert.Equal("[BeforePaneButtonClick],Pane= Command Window", this.Events.Items[this.Events.Items.Count - 2]);
        }

        [Fact]
        public void DoubleClickOnCaption_FloatsThePane_AndLogsTheToggle()
        {
            DockableControlPane pane = this.Pane("Web Browser");
            // ToggleDockState is what a caption double-click does; it floats the docked pane.
            this.Manager.ToggleDockState(pane);
            try
            {
                Assert.True(pane.IsFloating);
                Assert.Equal("[AfterToggleDockState],Pane= Web Browser", this.LastEvent);
                Assert.Contains("[BeforeToggleDockState],Pane= Web Browser", this.Events.Items.Cast<string>());
            }
            finally
            {
                // Docks the pane again even if an assert fails, so the floating state is not left
                // behind; the check after it confirms this.
                this.Manager.ToggleDockState(pane);
            }
            Assert.False(pane.IsFloating);
        }

        [Fact]
        public void BeforeDockChange_RefusesMovesIntoTheFillArea_ButAllowsOtherAreas()
        {
            DockableControlPane pane = this.Pane("Task List");
            DockAreaPane fill = this.Manager.DockAreas["FillDockArea"];

            // The move into the fill area is refused: MovePane reports false and the pane stays in
            // its area.
            Assert.False(this.Manager.MovePane(pane, fill, 0));
            Assert.NotSame(fill, pane.DockAreaPane);

            DockAreaPane left = this.Pane("Server Explorer").DockAreaPane;
            // Appending at the end of the left area's panes is allowed and is logged as a dock
            // change.
            Assert.True(this.Manager.MovePane(pane, left, left.Panes.Count));
            Assert.Same(left, pane.DockAreaPane);
            Assert.Equal("[AfterDockChange],Pane= Task List", this.LastEvent);
        }

        [Fact]
        public void DraggingACaption_LogsBeforeDockChangeStart()
        {
            DockableWindow window = this.Pane("Command Window").DockableWindow;
            Raise(window, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 40, 8, 0));
            // The move with the left button held after a down on the caption is what starts the
            // drag.
            Raise(window, "OnMouseMove", new MouseEventArgs(MouseButtons.Left, 0, 80, 40, 0));
            Raise(window, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, 80, 40, 0));

            Assert.Contains("[BeforeDockChangeStart],Pane= Command Window", this.Events.Items.Cast<string>());
        }

        [Fact]
        public void ActivatingAPane_LogsDeactivateOfTheOldOne_ThenActivate()
        {
            this.Pane("Server Explorer").Activate();
            this.Pane("Class View").Activate();

            Assert.Equal("[Activate],Pane= Class View", this.LastEvent);
            Assert.Equal("[Deactivate],Pane= Server Explorer", this.Events.Items[this.Events.Items.Count - 2]);
        }

        [Fact]
        public void MouseOverACaption_LogsEnterAndLeave_UnlessMouseLoggingIsOff()
        {
            ListBox mouseEvents = this.Field<ListBox>("listBoxMouseEvents");
            DockableWindow window = this.Pane("Task List").DockableWindow;
            // What the display's pointer entered while the form was shown is not this test's.
            Application.DoEvents();
            // Pointer events from showing the form are cleared, so only the two synthetic ones
            // below are counted.
            mouseEvents.Items.Clear();
            Raise(window, "OnMouseMove", new MouseEventArgs(MouseButtons.None, 0, 30, 8, 0));
            Raise(window, "OnMouseLeave", EventArgs.Empty);

            Assert.Equal(new object[] { "[Enter] PaneCaptionUIElement,Pane= Task List", "[Leave] PaneCaptionUIElement,Pane= Task List" }, mouseEvents.Items.Cast<object>().ToArray());

            // Turns mouse logging off; the following move must leave the count at 2.
            this.Field<MenuItem>("menuItemLogMouseEvents").PerformClick();
            Raise(window, "OnMouseMove", new MouseEventArgs(MouseButtons.None, 0, 30, 8, 0));
            Assert.Equal(2, mouseEvents.Items.Count);
        }

        [Fact]
        public void LogEventsOff_StopsThePaneLog()
        {
            // Turns pane event logging off, so activating Class View adds no line.
            this.Field<MenuItem>("menuItemLogEvents").PerformClick();
            int count = this.Events.Items.Count;
            this.Pane("Class View").Activate();

            Assert.Equal(count, this.Events.Items.Count);
        }

        [Fact]
        public void ClearMenu_EmptiesTheListBoxItWasOpenedOn()
        {
            ContextMenu menu = this.Field<ContextMenu>("contextMenuListbox");
            // A context menu keeps the control it was opened on in its private src_control field.
            // Setting it to the event list acts as if the menu had opened there, so Clear empties
            // that list.
            typeof(ContextMenu).GetField("src_control", BindingFlags.Instance | BindingFlags.NonPublic).SetValue(menu, this.Events);
            this.Field<MenuItem>("menuItemClearListbox").PerformClick();

            Assert.Empty(this.Events.Items);
        }

        [Fact]
        public void AddressReturn_Navigates_AndAddsTheAddressToTheHistoryOnce()
        {
            ComboBox address = this.Field<ComboBox>("comboWebBrowserAddress");
            address.Text = "http://localhost/docs";
            Raise(address, "OnKeyDown", new KeyEventArgs(Keys.Return));
            // Return is pressed twice with the same text, yet the address must appear in the
            // history only once.
            Raise(address, "OnKeyDown", new KeyEventArgs(Keys.Return));

            Assert.Equal(1, address.Items.Cast<object>().Count(i => (string)i == "http://localhost/docs"));
        }
    }
}

/*
 * The constructor sets up the text area, the hidden list box, clear button and context panel, then
 * calls CreateTools, docks everything, and wires the context menu and ToolClick. Each tool is
 * created once in manager.Tools and placed by key on menus and toolbars, so one key can show in
 * several places. OnToolClick therefore acts by key, wherever the click came from. The visibility
 * properties let the host show the popup menu sample's parts, and the two getters hand out the
 * manager and list box.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinToolbars;

namespace FilterSamples
{
    /// <summary>
    /// The toolbars manager that the filter samples work on: a main menu bar (File, Edit and Wrap
    /// Text menus) and a standard toolbar whose tools are grouped by separators, docked over a text
    /// area. The popup menu sample also shows a list box of the popup menus' client areas, a button
    /// that clears it, and a panel whose right-click drops down the Edit menu.
    /// </summary>
    public class UCToolbarsManagerSample : UserControl
    {
        /// <summary>
        /// The manager is created with this container, so disposing the container in Dispose also
        /// disposes the manager.
        /// </summary>
        private readonly System.ComponentModel.Container components = new System.ComponentModel.Container();
        private readonly UltraToolbarsManager manager;
        private readonly TextBox textArea = new TextBox();
        private readonly ListBox listBox = new ListBox();
        private readonly Button buttonClear = new Button();
        private readonly Panel popupMenuPanel = new Panel();

        public UCToolbarsManagerSample()
        {
            this.manager = new UltraToolbarsManager(this.components);
            this.manager.DockWithinContainer = this;

            this.textArea.Multiline = true;
            this.textArea.ScrollBars = ScrollBars.Vertical;
            this.textArea.WordWrap = true;
            this.textArea.Dock = DockStyle.Fill;
            this.textArea.Text = "Toolbars, menus and popup menus of an UltraToolbarsManager.";

            this.listBox.Dock = DockStyle.Right;
            this.listBox.Width = 220;
            this.listBox.Visible = false;

            this.buttonClear.Text = "Clear List";
            this.buttonClear.Dock = DockStyle.Bottom;
            this.buttonClear.Visible = false;
            this.buttonClear.Click += this.OnButtonClearClick;

            this.popupMenuPanel.Dock = DockStyle.Bottom;
            this.popupMenuPanel.Height = 40;
            this.popupMenuPanel.BorderStyle = BorderStyle.FixedSingle;
            this.popupMenuPanel.Visible = false;
            Label panelLabel = new Label { Text = "Right-click here to drop down the Edit menu.", Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleCenter };
            this.popupMenuPanel.Controls.Add(panelLabel);

            this.CreateTools();

            UltraToolbarsDockArea topDockArea = new UltraToolbarsDockArea();
            topDockArea.ToolbarsManager = this.manager;
            topDockArea.DockedPosition = DockedPosition.Top;

            // Docking is laid out from the last control added back to the first. The dock area
            // therefore claims the top edge first, then the button and panel the bottom, then the
            // list box the right, and the Fill text area takes what remains.
            this.Controls.Add(this.textArea);
            this.Controls.Add(this.listBox);
            this.Controls.Add(this.popupMenuPanel);
            this.Controls.Add(this.buttonClear);
            this.Controls.Add(topDockArea);

            // The label fills the panel and receives the right-click itself, so both the panel and
            // the label need the context menu.
            this.manager.SetContextMenuUltra(this.popupMenuPanel, "editMenu");
            this.manager.SetContextMenuUltra(panelLabel, "editMenu");
            this.manager.ToolClick += this.OnToolClick;
        }

        private void CreateTools()
        {
            foreach (string key in new[] { "new", "open", "save", "exit", "cut", "copy", "paste" })
            {
                ButtonTool tool = new ButtonTool(key);
                // The caption is built from the key with its first letter raised, for example
                // "new" becomes "New".
                tool.SharedProps.Caption = char.ToUpper(key[0]) + key.Substring(1);
                this.manager.Tools.Add(tool);
            }
            // Both state buttons join option set "wrap", and AllowAllUp false keeps one of them
            // checked, so wrapOn.Checked alone tells the wrap state.
            StateButtonTool wrapOn = new StateButtonTool("wrapOn", "wrap");
            wrapOn.SharedProps.Caption = "Wrap Long Lines";
            wrapOn.Checked = true;
            StateButtonTool wrapOff = new StateButtonTool("wrapOff", "wrap");
            wrapOff.SharedProps.Caption = "Don't Wrap";
            this.manager.OptionSets.Add(new OptionSet("wrap") { AllowAllUp = false });
            this.manager.Tools.AddRange(new ToolBase[] { wrapOn, wrapOff });

            PopupMenuTool fileMenu = new PopupMenuTool("fileMenu");
            fileMenu.SharedProps.Caption = "File";
            PopupMenuTool editMenu = new PopupMenuTool("editMenu");
            editMenu.SharedProps.Caption = "Edit";
            PopupMenuTool wrapTextMenu = new PopupMenuTool("wrapTextMenu");
            wrapTextMenu.SharedProps.Caption = "Wrap Text";
            this.manager.Tools.AddRange(new ToolBase[] { fileMenu, editMenu, wrapTextMenu });
            // Every key passed to AddToolRange names a tool already added to manager.Tools above.
            fileMenu.Tools.AddToolRange(new[] { "new", "open", "save", "exit" });
            // InstanceProps changes only this placement of Exit, starting a new group with a
            // separator above it in the File menu.
            fileMenu.Tools["exit"].InstanceProps.IsFirstInGroup = true;
            editMenu.Tools.AddToolRange(new[] { "cut", "copy", "paste" });
            wrapTextMenu.Tools.AddToolRange(new[] { "wrapOn", "wrapOff" });

            UltraToolbar mainMenuBar = this.manager.Toolbars.AddToolbar("MainMenuBar");
            mainMenuBar.IsMainMenuBar = true;
            mainMenuBar.Tools.AddToolRange(new[] { "fileMenu", "editMenu", "wrapTextMenu" });

            // Separators set apart the file tools from the clipboard tools on the standard toolbar.
            UltraToolbar standard = this.manager.Toolbars.AddToolbar("Standard");
            // Row 1 puts the standard toolbar on its own row, not on the main menu bar's row.
            standard.DockedRow = 1;
            standard.Tools.AddToolRange(new[] { "new", "open", "save", "cut", "copy", "paste" });
            // Starting a group at Cut gives the separator between the file tools and the clipboard
            // tools.
            standard.Tools["cut"].InstanceProps.IsFirstInGroup = true;
        }

        private void OnToolClick(object sender, ToolClickEventArgs e)
        {
            switch (e.Tool.Key)
            {
                case "wrapOn":
                case "wrapOff":
                    // Both keys read wrapOn. Clicking "Don't Wrap" unchecks wrapOn through the
                    // option set, so WordWrap becomes false.
                    this.textArea.WordWrap = ((StateButtonTool)this.manager.Tools["wrapOn"]).Checked;
                    break;
                // Keys without a case, such as open, save and exit, fall through and do nothing.
                case "new":
                    this.textArea.Clear();
                    break;
                case "cut":
                    this.textArea.Cut();
                    break;
                case "copy":
                    this.textArea.Copy();
                    break;
                case "paste":
                    this.textArea.Paste();
                    break;
            }
        }

        private void OnButtonClearClick(object sender, EventArgs e)
        {
            this.listBox.Items.Clear();
        }

        /// <summary>The toolbars manager the filters are set on.</summary>
        public UltraToolbarsManager ToolBarsManager
        {
            get { return this.manager; }
        }

        /// <summary>The list box the popup menu sample lists the popup menus' client areas in.</summary>
        public ListBox ListBoxDisplay
        {
            get { return this.listBox; }
        }

        /// <summary>
        /// The list box starts hidden; the popup menu sample shows it through this property.
        /// </summary>
        public bool ListBoxVisible
        {
            get { return this.listBox.Visible; }
            set { this.listBox.Visible = value; }
        }

        /// <summary>
        /// The clear button likewise starts hidden until the host sets this to true.
        /// </summary>
        public bool ButtonClearListBoxVisible
        {
            get { return this.buttonClear.Visible; }
            set { this.buttonClear.Visible = value; }
        }

        /// <summary>
        /// The right-click panel starts hidden too.
        /// </summary>
        public bool PopupMenuPanelVisible
        {
            get { return this.popupMenuPanel.Visible; }
            set { this.popupMenuPanel.Visible = value; }
        }

        protected override void Dispose(bool disposing)
        {
            // Only an explicit dispose releases the container and the manager; the base call then
            // handles the child controls.
            if (disposing)
                this.components.Dispose();
            base.Dispose(disposing);
        }
    }
}

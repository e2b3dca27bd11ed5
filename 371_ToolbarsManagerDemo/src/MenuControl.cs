/*
 * Builds the demo's menus, task pane and style picker at run time on top of the toolbars, tree,
 * grid and explorer bar laid out in InitializeComponent. The constructor wires three handlers, and
 * the Load handler then sets the Office 2013 look, fills the flag tree, adds File, Edit, Format
 * and Library popup menus, docks a task pane, and fills the style combo. The menu builders reuse
 * button tools already registered in the manager by key, so their keys must match the designer's.
 * At run time, picking a style in the combo restyles every toolbar, and clicking a Library list
 * item passes its text to Process.Start.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Resources;
using System.Windows.Forms;
using Infragistics.Extension.Models;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinEditors.UltraWinCalc;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTree;
using ComboBoxTool = Infragistics.Win.UltraWinToolbars.ComboBoxTool;

namespace ToolbarsManagerDemo
{
    public partial class MenuControl : UserControl
    {
        /// <summary>
        /// Source of the menu captions; ResourceManager.GetString returns null for a key it does
        /// not find, which would leave that menu's caption unset.
        /// </summary>
        private readonly ResourceManager _rm = Properties.Resources.ResourceManager;

        /// <summary>
        /// Pass-through to the manager, so setting it switches every docked toolbar between large
        /// and small tool images at once.
        /// </summary>
        public bool UseLargeImagesForToolbar
        {
            get
            {
                return ultraToolbarsManager1.UseLargeImagesOnToolbar;
            }
            set
            {
                ultraToolbarsManager1.UseLargeImagesOnToolbar = value;
            }
        }
        public MenuControl()
        {
            InitializeComponent();
            Load += MenuControl_Load;
            // Handlers are attached after InitializeComponent because that call creates
            // ultraToolbarsManager1; attaching earlier would hit a null field.
            ultraToolbarsManager1.ToolValueChanged += UltraToolbarsManager1ToolValueChanged;
            ultraToolbarsManager1.ToolClick += ultraToolbarsManager1_ToolClick;
        }
        /// <summary>
        /// The order matters: the tree needs its ImageList before LoadTree adds image keys, the
        /// menus need the designer's tools, the task pane needs the grid and explorer bar, and
        /// LoadStyles runs last to select the initial style.
        /// </summary>
        private void MenuControl_Load(object sender, EventArgs e)
           {
               ultraToolbarsManager1.Style = ToolbarStyle.Office2013;
               Office2013ColorTable.ColorScheme = Office2013ColorScheme.DarkGray;
               ultraTree1.ImageList = imageListSmall;

            // Setting the style library name to "None" stops a loaded style library from
            // overriding the Style and color scheme set just above.
            ultraToolbarsManager1.StyleLibraryName = "None";

               // Load the Tree
               LoadTree();

               // Create Menus
               CreateFileMenu();
               CreateEditMenu();
               CreateFormatMenu();
               CreateLibraryMenu();

               // Create Task Pane Tool for the MainMenu Bar
               CreateTaskPaneTool();

               // Load Styles
               LoadStyles();
           }
        /// <summary>
        /// Reacts to any combo tool's value change; other tool types make the cast yield null and
        /// return early. Values added by LoadStyles are ToolbarStyle enum members, so
        /// Value.ToString() gives names such as "Office2013" that match these cases; any other text
        /// matches no case and nothing changes.
        /// </summary>
        private void UltraToolbarsManager1ToolValueChanged(object sender, ToolEventArgs e)
        {
            var tool = e.Tool as ComboBoxTool;
            if (tool == null || tool.Value == null) return;

            var val = tool.Value.ToString();
            switch (val)
            {
                case "Office2013":
                    ultraToolbarsManager1.Style = ToolbarStyle.Office2013;
                    // Only the Office2013 case sets a color scheme, so switching back to
                    // Office2013 restores DarkGray.
                    Office2013ColorTable.ColorScheme = Office2013ColorScheme.DarkGray;
                    break;
                case "Office2010":
                    ultraToolbarsManager1.Style = ToolbarStyle.Office2010;
                    break;
                case "Office2007":
                    ultraToolbarsManager1.Style = ToolbarStyle.Office2007;
                    break;
                case "Office2003":
                    ultraToolbarsManager1.Style = ToolbarStyle.Office2003;
                    break;
                case "OfficeXP":
                    ultraToolbarsManager1.Style = ToolbarStyle.OfficeXP;
                    break;
                case "ScenicRibbon":
                    ultraToolbarsManager1.Style = ToolbarStyle.ScenicRibbon;
                    break;
                case "VisualStudio2005":
                    ultraToolbarsManager1.Style = ToolbarStyle.VisualStudio2005;
                    break;
                case "WindowsVista":
                    ultraToolbarsManager1.Style = ToolbarStyle.WindowsVista;
                    break;
                case "Default":
                    ultraToolbarsManager1.Style = ToolbarStyle.Default;
                    break;
            }
        }
        /// <summary>
        /// Clicks on ordinary buttons have no ListToolItem and are ignored here; only items of a
        /// list tool, such as those added in CreateLibraryMenu, reach Process.Start.
        /// </summary>
        private void ultraToolbarsManager1_ToolClick(object sender, ToolClickEventArgs e)
        {
            var listToolItem = e.ListToolItem;
            if (listToolItem == null) return;

            // The item's Text, not its key, is what gets launched, so for the Library list the
            // resource strings passed in CreateLibraryMenu decide what opens.
            var url = listToolItem.Text;
            if (string.IsNullOrEmpty(url)) return;

            // Process.Start hands the string to the shell; an empty or null text was already
            // filtered out above.
            Process.Start(url);
        }
        /// <summary>
        /// "MainMenuBar" is the toolbar the designer flags as the main menu bar.
        /// </summary>
        public void CreateFileMenu()
        {
            var mainMenuBar = ultraToolbarsManager1.Toolbars["MainMenuBar"];
               var popupMenuTool = new PopupMenuTool("file_menu") { SharedProps = { Caption = _rm.GetString("Menu_Tool_File") } };

            // The popup must be in the manager's Tools collection before a toolbar or menu can
            // hold an instance of it; the reverse order would have no root tool to refer to.
            ultraToolbarsManager1.Tools.Add(popupMenuTool);
            mainMenuBar.Tools.Add(popupMenuTool);

            // Add New
            ultraToolbarsManager1.Tools["New"].SharedProps.Caption = Properties.Resources.New;
            // Captions go on SharedProps, which every instance of a tool shares, so the renamed
            // "New", "Open" and "Save" also show the new caption on the designer toolbars that
            // already hold them.
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["New"]);

            // Add Open
            ultraToolbarsManager1.Tools["Open"].SharedProps.Caption = Properties.Resources.Open;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Open"]);

            // Add Save
            ultraToolbarsManager1.Tools["Save"].SharedProps.Caption = Properties.Resources.Save;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Save"]);

            // Appearance Settings
            popupMenuTool.Settings.IsSideStripVisible = DefaultableBoolean.True;
            popupMenuTool.Settings.SideStripAppearance.BackColor = Color.Violet;
            // A side strip width of 9 is used for every menu built here, with only the strip color
            // differing per menu.
            popupMenuTool.Settings.SideStripWidth = 9;
        }
        /// <summary>
        /// Same pattern as CreateFileMenu: register the popup, place it on the main menu bar, then
        /// add the designer's Cut, Copy, Paste, Undo and Redo tools by key.
        /// </summary>
        public void CreateEditMenu()
        {
            var mainMenuBar = ultraToolbarsManager1.Toolbars["MainMenuBar"];
               var popupMenuTool = new PopupMenuTool("edit_menu") { SharedProps = { Caption = _rm.GetString("Menu_Tool_Edit") } };

            ultraToolbarsManager1.Tools.Add(popupMenuTool);
            mainMenuBar.Tools.Add(popupMenuTool);

            // Add Cut
            ultraToolbarsManager1.Tools["Cut"].SharedProps.Caption = Properties.Resources.Cut;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Cut"]);

            // Add Copy
            ultraToolbarsManager1.Tools["Copy"].SharedProps.Caption = Properties.Resources.Copy;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Copy"]);

            // Add Paste
            ultraToolbarsManager1.Tools["Paste"].SharedProps.Caption = Properties.Resources.Paste;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Paste"]);

            // Add Undo
            ultraToolbarsManager1.Tools["Undo"].SharedProps.Caption = Properties.Resources.Undo;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Undo"]);

            // Add Redo
            ultraToolbarsManager1.Tools["Redo"].SharedProps.Caption = Properties.Resources.Redo;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Redo"]);

            // Appearance Settings
            popupMenuTool.Settings.IsSideStripVisible = DefaultableBoolean.True;
            popupMenuTool.Settings.SideStripAppearance.BackColor = Color.DeepSkyBlue;
            popupMenuTool.Settings.SideStripWidth = 9;
        }
        /// <summary>
        /// Same pattern again for the text formatting and alignment tools, each looked up by its
        /// designer key.
        /// </summary>
        public void CreateFormatMenu()
        {
            var mainMenuBar = ultraToolbarsManager1.Toolbars["MainMenuBar"];
               var popupMenuTool = new PopupMenuTool("format_menu") { SharedProps = { Caption = _rm.GetString("Menu_Tool_Format") } };

            ultraToolbarsManager1.Tools.Add(popupMenuTool);

            mainMenuBar.Tools.Add(popupMenuTool);

            // Add Bold
            ultraToolbarsManager1.Tools["Bold"].SharedProps.Caption = Properties.Resources.Bold;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Bold"]);

            // Add Underline
            ultraToolbarsManager1.Tools["Underline"].SharedProps.Caption = Properties.Resources.Underline;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Underline"]);

            // Add Italic
            ultraToolbarsManager1.Tools["Italic"].SharedProps.Caption = Properties.Resources.Italic;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Italic"]);

            // Add Left
            ultraToolbarsManager1.Tools["Align_Left"].SharedProps.Caption = Properties.Resources.AlignLeft;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Align_Left"]);

            // Add Center
            ultraToolbarsManager1.Tools["Align_Center"].SharedProps.Caption = Properties.Resources.AlignCenter;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Align_Center"]);

            // Add Right
            ultraToolbarsManager1.Tools["Align_Right"].SharedProps.Caption = Properties.Resources.AlignRight;
            popupMenuTool.Tools.Add(ultraToolbarsManager1.Tools["Align_Right"]);

            // Appearance Settings
            popupMenuTool.Settings.IsSideStripVisible = DefaultableBoolean.True;
            popupMenuTool.Settings.SideStripAppearance.BackColor = Color.GreenYellow;
            popupMenuTool.Settings.SideStripWidth = 9;
        }
        /// <summary>
        /// Toolbars[0] is the first toolbar added in InitializeComponent, "SecondMenuBar", not the
        /// main menu bar, so this menu lands there.
        /// </summary>
        public void CreateLibraryMenu()
        {
            var popupMenuTool = new PopupMenuTool("LibraryMenu") { SharedProps = { Caption = _rm.GetString("Menu_Tool_Library") } };

            var ilist = new ListTool("listTool");

            ultraToolbarsManager1.Tools.Add(popupMenuTool);
            ultraToolbarsManager1.Toolbars[0].Tools.Add(popupMenuTool);
            // The list tool is registered in the manager before AddTool below, because AddTool
            // looks the tool up by its key "listTool".
            ultraToolbarsManager1.Tools.Add(ilist);
            ultraToolbarsManager1.Toolbars[0].Tools.Add(ilist);

            // Each item's second argument is its text, which ultraToolbarsManager1_ToolClick later
            // passes to Process.Start.
            ilist.ListToolItems.Add("IG Home", Properties.Resources.IGHome_Page);
            ilist.ListToolItems.Add("IG Products", Properties.Resources.IGProducts_Page);
            ilist.ListToolItems.Add("IG Support", Properties.Resources.IGSupport_Page);
            ilist.ListToolItems.Add("IG Documentation", Properties.Resources.IGDocumentation_Page);
            popupMenuTool.Tools.AddTool("listTool");

            // Appearance Settings
            popupMenuTool.Settings.IsSideStripVisible = DefaultableBoolean.True;
            popupMenuTool.Settings.SideStripAppearance.BackColor = Color.Gold;
            popupMenuTool.Settings.SideStripWidth = 9;
        }
        /// <summary>
        /// Like the menu builders, each tool is added to the manager's Tools first and then placed
        /// on the task pane toolbar by key.
        /// </summary>
        public void CreateTaskPaneTool()
        {
            var taskPaneToolbar = new UltraTaskPaneToolbar("TaskPane") { DockedPosition = DockedPosition.Right };
               ultraToolbarsManager1.Toolbars.Add(taskPaneToolbar);
               // The docked pane is 300 wide on the right edge.
               taskPaneToolbar.DockedContentExtent = 300;

               var taskPaneTool1 = new TaskPaneTool("Tool1") { HeaderCaption = Properties.Resources.TaskPane_Tool1 };
               var taskPaneTool2 = new TaskPaneTool("Tool2") { HeaderCaption = Properties.Resources.TaskPane_Tool2 };

               ultraToolbarsManager1.Tools.Add(taskPaneTool1);
               ultraToolbarsManager1.Tools.Add(taskPaneTool2);

               taskPaneToolbar.Tools.AddTool("Tool1");
               taskPaneToolbar.Tools.AddTool("Tool2");

               taskPaneTool1.SharedProps.Caption = Properties.Resources.TaskPane_Tool1;
               taskPaneTool2.SharedProps.Caption = Properties.Resources.TaskPane_Tool2;

               taskPaneTool1.AutoActivateControl = DefaultableBoolean.True;

               taskPaneToolbar.AllowNavigationViaMenu = DefaultableBoolean.True;

            ultraGrid1.DataSource = new TestData();
               // Adding the grid to this control's Controls takes it out of ultraGroupBox1, since
               // a WinForms control has only one parent.
               Controls.Add(ultraGrid1);

               taskPaneTool1.Control = ultraGrid1;

               // The explorer bar's groups are filled before it becomes the second pane's content.
               InitializeExplorerBarContent();
               Controls.Add(ultraExplorerBar1);
               taskPaneTool2.Control = ultraExplorerBar1;

               // Selecting the second tool makes the explorer bar, not the grid, the pane shown
               // first.
               taskPaneToolbar.SelectedTaskPaneTool = taskPaneTool2;
           }
        /// <summary>
        /// Groups 0 to 2 are the three groups defined in InitializeComponent, so these indices
        /// depend on that order.
        /// </summary>
        public void InitializeExplorerBarContent()
        {
            ultraExplorerBar1.NavigationPaneExpansionMode = NavigationPaneExpansionMode.OnButtonClick;

               ultraExplorerBar1.NavigationOverflowButtonAreaVisible = true;

               var group1 = ultraExplorerBar1.Groups[0];
               if (group1 != null)
               {
                   group1.Settings.Style = GroupStyle.Default;

                   // The relative path resolves against the process's current directory, and the
                   // Bitmap constructor throws if the file is not there.
                   group1.ItemSettings.AppearancesLarge.Appearance.Image = new Bitmap(@"..\Images\IG_Icon.ico");
                   group1.ItemSettings.AppearancesSmall.Appearance.Image = new Bitmap(@"..\Images\IG_Icon.ico");
               }

               var combo = new UltraComboEditor
               {
                   Dock = DockStyle.Top,
                   DropDownStyle = DropDownStyle.DropDown,
                   DataSource = new TestData(),
                   SelectedIndex = 0
               };

               var group2 = ultraExplorerBar1.Groups[1];
               if (group2 != null)
               {
                   // ControlContainer style lets a group host an arbitrary control; the combo
                   // docks to the top and is bound to a fresh TestData.
                   group2.Settings.Style = GroupStyle.ControlContainer;
                   group2.Container.Controls.Add(combo);
               }

               // Fills the third group's container entirely.
               var calc = new UltraCalculator { Dock = DockStyle.Fill };

               var group3 = ultraExplorerBar1.Groups[2];
               if (group3 != null)
               {
                   group3.Settings.Style = GroupStyle.ControlContainer;
                   group3.Container.Controls.Add(calc);
               }
           }
        /// <summary>
        /// Fills the style combo that UltraToolbarsManager1ToolValueChanged reads; the nine values
        /// follow the same order as that handler's cases.
        /// </summary>
        public void LoadStyles()
        {
            var cmboStyle = ultraToolbarsManager1.Tools["cmbOfficeStyle"] as ComboBoxTool;
            // If the designer tool is missing or not a ComboBoxTool, the combo is simply left
            // empty.
            if (cmboStyle == null) return;

            cmboStyle.ValueList.ValueListItems.Add(ToolbarStyle.Office2013);
            cmboStyle.ValueList.ValueListItems.Add(ToolbarStyle.Office2010);
            cmboStyle.ValueList.ValueListItems.Add(ToolbarStyle.Office2007);
            cmboStyle.ValueList.ValueListItems.Add(ToolbarStyle.Office2003);
            cmboStyle.ValueList.ValueListItems.Add(ToolbarStyle.OfficeXP);
            cmboStyle.ValueList.ValueListItems.Add(ToolbarStyle.ScenicRibbon);
            cmboStyle.ValueList.ValueListItems.Add(ToolbarStyle.VisualStudio2005);
            cmboStyle.ValueList.ValueListItems.Add(ToolbarStyle.WindowsVista);
            cmboStyle.ValueList.ValueListItems.Add(ToolbarStyle.Default);

            // Index 0 is Office2013, matching the style Load has already set.
            cmboStyle.SelectedIndex = 0;
        }
        /// <summary>
        /// Builds one root with five child nodes whose left images are keys into imageListSmall, so
        /// each key must name an image in that list.
        /// </summary>
        private void LoadTree()
        {
            // Root Node
            var worldFlags = ultraTree1.Nodes.Add(Properties.Resources.WorldFlags);

            // USA Node
            var usaNode = worldFlags.Nodes.Add(Properties.Resources.USA);
            // The tree itself is the content of the designer's "WorldFlags" popup tool.
            usaNode.LeftImages.Add("USA_flag.png");

            // UK Node
            var ukNode = worldFlags.Nodes.Add(Properties.Resources.UK);
            ukNode.LeftImages.Add("UK_flag.png");

            // France Node
            var franceNode = worldFlags.Nodes.Add(Properties.Resources.France);
            franceNode.LeftImages.Add("France_flag.png");

            // Norway Node
            var norwayNode = worldFlags.Nodes.Add(Properties.Resources.Norway);
            norwayNode.LeftImages.Add("Norway_flag.png");

            // Japan Node
            var japanNode = worldFlags.Nodes.Add(Properties.Resources.Japan);
            japanNode.LeftImages.Add("Japan_flag.png");

            // Expand Nodes
            ultraTree1.ExpandAll();
        }
    }
}

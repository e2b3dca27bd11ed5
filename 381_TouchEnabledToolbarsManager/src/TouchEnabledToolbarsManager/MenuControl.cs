/*
 * A WinForms user control that hosts a toolbars manager and finishes building its menus in code
 * once the control loads. InitializeComponent registers the root tools by key and adds three
 * toolbars. The Load handler then adds File, Edit, Format and library popup menus by looking up
 * those keys, docks a task pane that rehosts the calendar and combo editor, fills the
 * toolbar-style combo, and loads the flag tree. Afterwards, event handlers switch the toolbar
 * style, launch list items through the shell, and set the Office 2013 color scheme. Two properties
 * pass touch settings through to the manager and the touch provider.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTree;
using Infragistics.Extension;
using TouchEnabledToolbarsManager.Properties;

namespace TouchEnabledToolbarsManager
{
    public class MenuControl : UserControl
    {
        /// <summary>
        /// InitializeComponent must run before the handlers are attached, because the manager and
        /// combo editor fields are null until it creates them.
        /// </summary>
        public MenuControl()
        {
            InitializeComponent();

            this.ultraToolbarsManager1.ToolValueChanged +=
                new ToolEventHandler(UltraToolbarsManager1ToolValueChanged);
            this.ultraToolbarsManager1.ToolClick +=
                    new ToolClickEventHandler(ultraToolbarsManager1_ToolClick);
            this.ultraComboEditor1.ValueChanged += new EventHandler(ultraComboEditor1_ValueChanged);
        }
        /// <summary>
        /// Passes straight through to the manager's TouchEnabled, so DefaultableBoolean.Default
        /// leaves the choice to the toolbars library.
        /// </summary>
        public DefaultableBoolean TouchOnToolbar
        {
            get { return this.ultraToolbarsManager1.TouchEnabled; }
            set { this.ultraToolbarsManager1.TouchEnabled = value; }
        }
        /// <summary>
        /// Toggles the touch provider, whose ContainingControl is set to this control in
        /// InitializeComponent.
        /// </summary>
        public bool TouchOnForm
        {
            get { return this.ultraTouchProvider1.Enabled; }
            set { this.ultraTouchProvider1.Enabled = value; }
        }

        #region Main Menu

        /// <summary>
        /// Each menu builder looks up tools and the main menu bar that InitializeComponent
        /// registered. The task pane builder rehosts controls that InitializeComponent created.
        /// LoadStyles fills the style combo that the toolbar-style handler reads.
        /// </summary>
        private void MenuControl_Load(object sender, EventArgs e)
        {
            this.ultraToolbarsManager1.Style = ToolbarStyle.Office2013;
            Office2013ColorTable.ColorScheme = Office2013ColorScheme.DarkGray;
            this.ultraComboEditor1.DataSource = Enum.GetValues(typeof(Office2013ColorScheme));
            this.ultraComboEditor1.SelectedIndex = 0;
            this.ultraTree1.ImageList = this.imageListSmall;
            this.ultraToolbarsManager1.StyleLibraryName = "None";
            this.LoadTree();
            this.CreateFileMenu();
            this.CreateEditMenu();
            this.CreateFormatMenu();
            this.CreateLibraryMenu();
            this.CreateTaskPaneTool();
            this.LoadStyles();
        }
        /// <summary>
        /// Reacts to any ComboBoxTool value change; a null value or a string matching no case
        /// leaves the style unchanged.
        /// </summary>
        void UltraToolbarsManager1ToolValueChanged(object sender, ToolEventArgs e)
        {
            ComboBoxTool tool = e.Tool as ComboBoxTool;

            if (tool == null || tool.Value == null)
                return;

            // The combo items are ToolbarStyle enum values, so ToString yields the enum name; for
            // example, picking ToolbarStyle.Office2010 gives "Office2010" and selects that case.
            switch (tool.Value.ToString())
            {
                case "Office2013":
                    // Choosing Office2013 here also resets the color scheme to DarkGray,
                    // overriding whatever the side combo editor had selected.
                    this.ultraToolbarsManager1.Style = ToolbarStyle.Office2013;
                    Office2013ColorTable.ColorScheme = Office2013ColorScheme.DarkGray;
                    break;
                case "Office2010":
                    this.ultraToolbarsManager1.Style = ToolbarStyle.Office2010;
                    break;
                case "Office2007":
                    this.ultraToolbarsManager1.Style = ToolbarStyle.Office2007;
                    break;
                case "Office2003":
                    this.ultraToolbarsManager1.Style = ToolbarStyle.Office2003;
                    break;
                case "OfficeXP":
                    this.ultraToolbarsManager1.Style = ToolbarStyle.OfficeXP;
                    break;
                case "ScenicRibbon":
                    this.ultraToolbarsManager1.Style = ToolbarStyle.ScenicRibbon;
                    break;
                case "VisualStudio2005":
                    this.ultraToolbarsManager1.Style = ToolbarStyle.VisualStudio2005;
                    break;
                case "WindowsVista":
                    this.ultraToolbarsManager1.Style = ToolbarStyle.WindowsVista;
                    break;
                case "Default":
                    this.ultraToolbarsManager1.Style = ToolbarStyle.Default;
                    break;

            }
        }
        /// <summary>
        /// Fires for every tool click, but only clicks on a list tool item carry a ListToolItem;
        /// all other clicks return at the null check.
        /// </summary>
        void ultraToolbarsManager1_ToolClick(object sender, ToolClickEventArgs e)
        {
            ListToolItem tool = e.ListToolItem;
            if (tool == null) return;

            // The item's Text is handed to Process.Start, which asks the shell to open that string
            // with its default handler; empty text is skipped.
            string address = tool.Text;
            if (!string.IsNullOrEmpty(address))
                System.Diagnostics.Process.Start(address);
        }
        
        /// <summary>
        /// The selected position is cast straight to the enum, so list position i becomes scheme
        /// value i rather than being read from the item itself.
        /// </summary>
        void ultraComboEditor1_ValueChanged(object sender, EventArgs e)
        {
            Office2013ColorTable.ColorScheme = (Office2013ColorScheme)ultraComboEditor1.SelectedIndex;
        }
        #endregion


        /// <summary>
        /// Runs once from Load. The popup must be registered in the manager's root Tools before it
        /// is placed on the toolbar. "New", "Open" and "Save" must already exist as root tool keys.
        /// </summary>
        public void CreateFileMenu()
        {
            UltraToolbar tbr = this.ultraToolbarsManager1.Toolbars[MainMenuId];
            PopupMenuTool fileMenu = new PopupMenuTool("file_menu");
            fileMenu.SharedProps.Caption = Properties.Resources.Menu_Tool_File;
            this.ultraToolbarsManager1.Tools.Add(fileMenu);
            tbr.Tools.Add(fileMenu);
            fileMenu.Tools.Add(this.ultraToolbarsManager1.Tools["New"]);
            fileMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Open"]);
            fileMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Save"]);
            fileMenu.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.True;
            fileMenu.Settings.SideStripAppearance.BackColor = Color.Violet;
            fileMenu.Settings.SideStripWidth = 9;
        }
        /// <summary>
        /// Same pattern as the File menu; the five keys it looks up are root tools created in
        /// InitializeComponent.
        /// </summary>
        public void CreateEditMenu()
        {
            UltraToolbar tbr = this.ultraToolbarsManager1.Toolbars[MainMenuId];
            PopupMenuTool editMenu = new PopupMenuTool("edit_menu");
            editMenu.SharedProps.Caption = Properties.Resources.Menu_Tool_Edit;
            this.ultraToolbarsManager1.Tools.Add(editMenu);
            tbr.Tools.Add(editMenu);
            editMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Cut"]);
            editMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Copy"]);
            editMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Paste"]);
            editMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Undo"]);
            editMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Redo"]);
            editMenu.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.True;
            editMenu.Settings.SideStripAppearance.BackColor = Color.DeepSkyBlue;
            editMenu.Settings.SideStripWidth = 9;
        }
        /// <summary>
        /// Same pattern again; every key it looks up must match a root tool registered in
        /// InitializeComponent, or the lookup fails.
        /// </summary>
        public void CreateFormatMenu()
        {
            UltraToolbar tbr = this.ultraToolbarsManager1.Toolbars[MainMenuId];
            PopupMenuTool formatMenu = new PopupMenuTool("format_menu");
            formatMenu.SharedProps.Caption = Properties.Resources.Menu_Tool_Format;
            this.ultraToolbarsManager1.Tools.Add(formatMenu);
            tbr.Tools.Add(formatMenu);
            formatMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Bold"]);
            formatMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Underline"]);
            formatMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Italic"]);
            formatMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Align_Left"]);
            formatMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Align_Center"]);
            formatMenu.Tools.Add(this.ultraToolbarsManager1.Tools["Align_Right"]);
            formatMenu.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.True;
            formatMenu.Settings.SideStripAppearance.BackColor = Color.GreenYellow;
            formatMenu.Settings.SideStripWidth = 9;
        }
        /// <summary>
        /// Toolbars[0] is the first toolbar added in InitializeComponent, "SecondMenuBar". So this
        /// popup and the list tool land on that toolbar, not on the main menu bar.
        /// </summary>
        public void CreateLibraryMenu()
        {
            PopupMenuTool popupMenu = new PopupMenuTool("LibraryMenu");
            popupMenu.SharedProps.Caption = Properties.Resources.Menu_Tool_Library;
            ListTool subMenu = new ListTool("listTool");

            //Add single component tool to the manager
            this.ultraToolbarsManager1.Tools.Add(popupMenu);
            this.ultraToolbarsManager1.Toolbars[0].Tools.Add(popupMenu);

            //Add lowestlevel tools to the manager
            this.ultraToolbarsManager1.Tools.Add(subMenu);

            //Add all tools to the toolbar
            this.ultraToolbarsManager1.Toolbars[0].Tools.Add(subMenu);

            //Set some values by code with text field
            subMenu.ListToolItems.Add("IG Home", Properties.Resources.IGHome_Page);
            // Each Add call creates a list item whose Text the click handler later passes to
            // Process.Start.
            subMenu.ListToolItems.Add("IG Products", Properties.Resources.IGProducts_Page);
            subMenu.ListToolItems.Add("IG Support", Properties.Resources.IGSupport_Page);
            subMenu.ListToolItems.Add("IG Documentation", Properties.Resources.IGDocumentation_Page);

            //Add child tools to the popupMenu
            popupMenu.Tools.AddTool("listTool");

            popupMenu.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.True;
            popupMenu.Settings.SideStripAppearance.BackColor = Color.Gold;
            popupMenu.Settings.SideStripWidth = 9;
        }
        /// <summary>
        /// Builds a right-docked task pane whose content area is 300 wide, with three pages each
        /// hosting one existing control.
        /// </summary>
        public void CreateTaskPaneTool()
        {
            UltraTaskPaneToolbar taskPaneToolbar = new UltraTaskPaneToolbar("TaskPane");
            taskPaneToolbar.DockedPosition = DockedPosition.Right;
            this.ultraToolbarsManager1.Toolbars.Add(taskPaneToolbar);
            taskPaneToolbar.DockedContentExtent = 300;

            TaskPaneTool one = new TaskPaneTool("Tool1");
            TaskPaneTool two = new TaskPaneTool("Tool2");
            TaskPaneTool three = new TaskPaneTool("Tool3");
            this.ultraToolbarsManager1.Tools.Add(one);
            this.ultraToolbarsManager1.Tools.Add(two);
            this.ultraToolbarsManager1.Tools.Add(three);

            taskPaneToolbar.Tools.AddTool("Tool1");
            taskPaneToolbar.Tools.AddTool("Tool2");
            taskPaneToolbar.Tools.AddTool("Tool3");

            one.SharedProps.Caption = Properties.Resources.TaskPane_Tool1;
            two.SharedProps.Caption = Properties.Resources.TaskPane_Tool2;
            three.SharedProps.Caption = Properties.Resources.TaskPane_Tool3;
            one.HeaderCaption = Properties.Resources.TaskPane_Tool1;
            two.HeaderCaption = Properties.Resources.TaskPane_Tool2;
            three.HeaderCaption = Properties.Resources.TaskPane_Tool3;
            one.AutoActivateControl = Infragistics.Win.DefaultableBoolean.True;
            taskPaneToolbar.AllowNavigationViaMenu = Infragistics.Win.DefaultableBoolean.True;
            // Adding a control to this.Controls takes it out of ultraGroupBox1, because a WinForms
            // control has only one parent; the task pane page then takes over the control.
            this.Controls.Add(this.ultraMonthViewMulti1);
            one.Control = this.ultraMonthViewMulti1;
            this.Controls.Add(this.ultraCalendarCombo1);
            two.Control = this.ultraCalendarCombo1;
            this.Controls.Add(this.ultraComboEditor1);
            three.Control = this.ultraComboEditor1;
        }
        /// <summary>
        /// Does nothing if the "cmbOfficeStyle" root tool is missing. The items follow the same
        /// order as the cases in the style handler, and index 0 selects Office2013.
        /// </summary>
        public void LoadStyles()
        {
            ComboBoxTool combo = this.ultraToolbarsManager1.Tools["cmbOfficeStyle"] as ComboBoxTool;

            if (combo == null)
                return;
            combo.ValueList.ValueListItems.Add(ToolbarStyle.Office2013);
            combo.ValueList.ValueListItems.Add(ToolbarStyle.Office2010);
            combo.ValueList.ValueListItems.Add(ToolbarStyle.Office2007);
            combo.ValueList.ValueListItems.Add(ToolbarStyle.Office2003);
            combo.ValueList.ValueListItems.Add(ToolbarStyle.OfficeXP);
            combo.ValueList.ValueListItems.Add(ToolbarStyle.ScenicRibbon);
            combo.ValueList.ValueListItems.Add(ToolbarStyle.VisualStudio2005);
            combo.ValueList.ValueListItems.Add(ToolbarStyle.WindowsVista);
            combo.ValueList.ValueListItems.Add(ToolbarStyle.Default);

            combo.SelectedIndex = 0;
        }

        /// <summary>
        /// The tree sits inside pnlPopupControlContainer, and the "WorldFlags" popup tool shows it
        /// by ControlName "ultraTree1". Expanding all nodes makes the five flag children visible
        /// when the popup opens.
        /// </summary>
        private void LoadTree()
        {
            UltraTreeNode node = this.ultraTree1.Nodes.Add(Properties.Resources.WorldFlags);

            node.Nodes.Add(Properties.Resources.USA).LeftImages.Add(ResourceManager.GetImage("USA_flag.png"));
            node.Nodes.Add(Properties.Resources.GreatBritain).LeftImages.Add(ResourceManager.GetImage("UK_flag.png"));
            node.Nodes.Add(Properties.Resources.France).LeftImages.Add(ResourceManager.GetImage("France_flag.png"));
            node.Nodes.Add(Properties.Resources.Norway).LeftImages.Add(ResourceManager.GetImage("Norway_flag.png"));
            node.Nodes.Add(Properties.Resources.Japan).LeftImages.Add(ResourceManager.GetImage("Japan_flag.png"));

            this.ultraTree1.ExpandAll();
        }

        #region Generated code
        /// <summary>
        /// The components container owns the image lists, the toolbars manager and the touch
        /// provider, so disposing it releases all of them.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private System.ComponentModel.IContainer components;
        private Infragistics.Win.Misc.UltraPanel RibbonControl_Fill_Panel;
        private ImageList imageListSmall;
        private ImageList imageListLarge;
        private Infragistics.Win.Misc.UltraPanel pnlPopupControlContainer;
        private UltraTree ultraTree1;
        /// <summary>
        /// Public, so the hosting form can reach the manager directly.
        /// </summary>
        public UltraToolbarsManager ultraToolbarsManager1;
        private UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Left;
        private UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Right;
        private UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Bottom;
        private UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Top;
        private UltraComboEditor ultraComboEditor1;
        private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;
        private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
        private Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti ultraMonthViewMulti1;
        private Infragistics.Win.UltraWinSchedule.UltraCalendarCombo ultraCalendarCombo1;

        /// <summary>
        /// Matches the key of the toolbar that InitializeComponent marks with IsMainMenuBar, which
        /// the File, Edit and Format builders look up.
        /// </summary>
        private const string MainMenuId = "MainMenuBar";
        /// <summary>
        /// Each tool is created twice under the same key: one instance placed on a toolbar and one
        /// root instance in the manager's Tools that carries the images and resource captions. The
        /// shared key links the two instances. The toolbars are added in row order 1, 2, 0, so the
        /// main menu bar sits at index 2. The Load handler is attached last.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton1 = new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MenuControl));
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("SecondMenuBar");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool18 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool19 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool20 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool21 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Cut");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool22 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool23 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool24 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Undo");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool25 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Redo");
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar2 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("ThirdMenuBar");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Bold");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Underline");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool3 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Italic");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool23a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Left");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool24a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Center");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool25a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Right");
            Infragistics.Win.UltraWinToolbars.ComboBoxTool comboBoxTool2 = new Infragistics.Win.UltraWinToolbars.ComboBoxTool("cmbOfficeStyle");
            Infragistics.Win.UltraWinToolbars.PopupControlContainerTool popupControlContainerTool2 = new Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("WorldFlags");
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool2 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ColorPicker");
            Infragistics.Win.UltraWinToolbars.FontListTool fontListTool2 = new Infragistics.Win.UltraWinToolbars.FontListTool("FontListTool1");
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar3 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("MainMenuBar");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New");
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open");
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool17 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool26 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Cut");
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool27 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool28 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Bold");
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool5 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Underline");
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Italic");
            Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.PopupControlContainerTool popupControlContainerTool2a = new Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("WorldFlags");
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool2a = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ColorPicker");
            Infragistics.Win.UltraWinToolbars.ComboBoxTool comboBoxTool2a = new Infragistics.Win.UltraWinToolbars.ComboBoxTool("cmbOfficeStyle");
            Infragistics.Win.ValueList valueList1 = new Infragistics.Win.ValueList(0);
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool18a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Undo");
            Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool19a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Redo");
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool23b = new Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Left");
            Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool24b = new Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Center");
            Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool25b = new Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Right");
            Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.FontListTool fontListTool2a = new Infragistics.Win.UltraWinToolbars.FontListTool("FontListTool1");
            this.RibbonControl_Fill_Panel = new Infragistics.Win.Misc.UltraPanel();
            this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
            this.ultraCalendarCombo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.ultraMonthViewMulti1 = new Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti();
            this.ultraComboEditor1 = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.pnlPopupControlContainer = new Infragistics.Win.Misc.UltraPanel();
            this.ultraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
            this.imageListSmall = new System.Windows.Forms.ImageList(this.components);
            this.imageListLarge = new System.Windows.Forms.ImageList(this.components);
            this._frmMain_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this._frmMain_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._frmMain_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._frmMain_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
            this.RibbonControl_Fill_Panel.ClientArea.SuspendLayout();
            this.RibbonControl_Fill_Panel.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
            this.ultraGroupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarCombo1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewMulti1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor1)).BeginInit();
            this.pnlPopupControlContainer.ClientArea.SuspendLayout();
            this.pnlPopupControlContainer.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
            this.SuspendLayout();
            // 
            // RibbonControl_Fill_Panel
            // 
            // 
            // RibbonControl_Fill_Panel.ClientArea
            // 
            this.RibbonControl_Fill_Panel.ClientArea.Controls.Add(this.ultraGroupBox1);
            this.RibbonControl_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
            resources.ApplyResources(this.RibbonControl_Fill_Panel, "RibbonControl_Fill_Panel");
            this.RibbonControl_Fill_Panel.Name = "RibbonControl_Fill_Panel";
            // 
            // ultraGroupBox1
            // 
            this.ultraGroupBox1.Controls.Add(this.ultraCalendarCombo1);
            this.ultraGroupBox1.Controls.Add(this.ultraMonthViewMulti1);
            this.ultraGroupBox1.Controls.Add(this.ultraComboEditor1);
            this.ultraGroupBox1.Controls.Add(this.pnlPopupControlContainer);
            resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
            this.ultraGroupBox1.Name = "ultraGroupBox1";
            // 
            // ultraCalendarCombo1
            // 
            this.ultraCalendarCombo1.DateButtons.Add(dateButton1);
            this.ultraCalendarCombo1.DropDownAlignRight = false;
            resources.ApplyResources(this.ultraCalendarCombo1, "ultraCalendarCombo1");
            this.ultraCalendarCombo1.Name = "ultraCalendarCombo1";
            this.ultraCalendarCombo1.NonAutoSizeHeight = 39;
            // 
            // ultraMonthViewMulti1
            // 
            this.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.ultraMonthViewMulti1, "ultraMonthViewMulti1");
            this.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1";
            //
            // ultraComboEditor1
            // 
            this.ultraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.ultraComboEditor1, "ultraComboEditor1");
            this.ultraComboEditor1.Name = "ultraComboEditor1";
            // 
            // pnlPopupControlContainer
            // 
            this.pnlPopupControlContainer.ClientArea.Controls.Add(this.ultraTree1);
            resources.ApplyResources(this.pnlPopupControlContainer, "pnlPopupControlContainer");
            this.pnlPopupControlContainer.Name = "pnlPopupControlContainer";

            // 
            // ultraTree1
            // 
            resources.ApplyResources(this.ultraTree1, "ultraTree1");
            this.ultraTree1.Name = "ultraTree1";
            // 
            // imageListSmall
            // 
            this.imageListSmall.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageListSmall.ImageStream")));
            this.imageListSmall.TransparentColor = System.Drawing.Color.Transparent;
            this.imageListSmall.Images.SetKeyName(0, "16x16-AlignCenter.png");
            this.imageListSmall.Images.SetKeyName(1, "16x16-AlignJustify.png");
            this.imageListSmall.Images.SetKeyName(2, "16x16-AlignLeft.png");
            this.imageListSmall.Images.SetKeyName(3, "16x16-AlignRight.png");
            this.imageListSmall.Images.SetKeyName(4, "16x16-Bold.png");
            this.imageListSmall.Images.SetKeyName(5, "16x16-Copy.png");
            this.imageListSmall.Images.SetKeyName(6, "16x16-Cut.png");
            this.imageListSmall.Images.SetKeyName(7, "16x16-Italic.png");
            this.imageListSmall.Images.SetKeyName(8, "16x16-Open.png");
            this.imageListSmall.Images.SetKeyName(9, "16x16-Paste.png");
            this.imageListSmall.Images.SetKeyName(10, "16x16-Underline.png");
            this.imageListSmall.Images.SetKeyName(11, "16x16-New.png");
            this.imageListSmall.Images.SetKeyName(12, "16x16-Save.png");
            this.imageListSmall.Images.SetKeyName(13, "16x16-Redo.png");
            this.imageListSmall.Images.SetKeyName(14, "16x16-Undo.png");
            // 
            // imageListLarge
            // 
            this.imageListLarge.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageListLarge.ImageStream")));
            this.imageListLarge.TransparentColor = System.Drawing.Color.Transparent;
            this.imageListLarge.Images.SetKeyName(0, "32x32-New.png");
            this.imageListLarge.Images.SetKeyName(1, "32x32-Open.png");
            this.imageListLarge.Images.SetKeyName(2, "32x32-Save.png");
            this.imageListLarge.Images.SetKeyName(3, "32x32-Paste.png");
            // 
            // _frmMain_Toolbars_Dock_Area_Top
            // 
            this._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._frmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Top, "_frmMain_Toolbars_Dock_Area_Top");
            this._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top";
            this._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // ultraToolbarsManager1
            // 
            this.ultraToolbarsManager1.DesignerFlags = 1;
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.ultraToolbarsManager1.MiniToolbar.ToolRowCount = 3;
            this.ultraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.AllowHiding | Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.AllowMoving;
            this.ultraToolbarsManager1.ShowFullMenusDelay = 500;
            ultraToolbar1.DockedColumn = 0;
            ultraToolbar1.DockedRow = 1;
            ultraToolbar1.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool18,
            buttonTool19,
            buttonTool20,
            buttonTool21,
            buttonTool22,
            buttonTool23,
            buttonTool24,
            buttonTool25});
            resources.ApplyResources(ultraToolbar1, "ultraToolbar1");
            ultraToolbar2.DockedColumn = 0;
            ultraToolbar2.DockedRow = 2;
            ultraToolbar2.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool1,
            buttonTool2,
            buttonTool3,
            buttonTool23a,
            buttonTool24a,
            buttonTool25a,
            comboBoxTool2,
            popupControlContainerTool2,
            popupColorPickerTool2,
            fontListTool2});
            resources.ApplyResources(ultraToolbar2, "ultraToolbar2");
            ultraToolbar3.DockedColumn = 0;
            ultraToolbar3.DockedRow = 0;
            ultraToolbar3.IsMainMenuBar = true;
            resources.ApplyResources(ultraToolbar3, "ultraToolbar3");
            this.ultraToolbarsManager1.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraToolbar1,
            ultraToolbar2,
            ultraToolbar3});
            appearance1.Image = ((object)(resources.GetObject("appearance1.Image")));
            buttonTool6.SharedPropsInternal.AppearancesLarge.Appearance = appearance1;
            appearance2.Image = ((object)(resources.GetObject("appearance2.Image")));
            buttonTool6.SharedPropsInternal.AppearancesSmall.Appearance = appearance2;
            resources.ApplyResources(buttonTool6.SharedPropsInternal, "buttonTool6.SharedPropsInternal");
            buttonTool6.ForceApplyResources = "SharedPropsInternal";
            appearance3.Image = ((object)(resources.GetObject("appearance3.Image")));
            buttonTool7.SharedPropsInternal.AppearancesLarge.Appearance = appearance3;
            appearance4.Image = ((object)(resources.GetObject("appearance4.Image")));
            buttonTool7.SharedPropsInternal.AppearancesSmall.Appearance = appearance4;
            resources.ApplyResources(buttonTool7.SharedPropsInternal, "buttonTool7.SharedPropsInternal");
            buttonTool7.ForceApplyResources = "SharedPropsInternal";
            appearance5.Image = ((object)(resources.GetObject("appearance5.Image")));
            buttonTool17.SharedPropsInternal.AppearancesLarge.Appearance = appearance5;
            appearance6.Image = ((object)(resources.GetObject("appearance6.Image")));
            buttonTool17.SharedPropsInternal.AppearancesSmall.Appearance = appearance6;
            resources.ApplyResources(buttonTool17.SharedPropsInternal, "buttonTool17.SharedPropsInternal");
            buttonTool17.ForceApplyResources = "SharedPropsInternal";
            appearance7.Image = ((object)(resources.GetObject("appearance7.Image")));
            buttonTool26.SharedPropsInternal.AppearancesSmall.Appearance = appearance7;
            resources.ApplyResources(buttonTool26.SharedPropsInternal, "buttonTool26.SharedPropsInternal");
            buttonTool26.ForceApplyResources = "SharedPropsInternal";
            appearance8.Image = ((object)(resources.GetObject("appearance8.Image")));
            buttonTool27.SharedPropsInternal.AppearancesSmall.Appearance = appearance8;
            resources.ApplyResources(buttonTool27.SharedPropsInternal, "buttonTool27.SharedPropsInternal");
            buttonTool27.ForceApplyResources = "SharedPropsInternal";
            appearance9.Image = ((object)(resources.GetObject("appearance9.Image")));
            buttonTool28.SharedPropsInternal.AppearancesLarge.Appearance = appearance9;
            appearance10.Image = ((object)(resources.GetObject("appearance10.Image")));
            buttonTool28.SharedPropsInternal.AppearancesSmall.Appearance = appearance10;
            resources.ApplyResources(buttonTool28.SharedPropsInternal, "buttonTool28.SharedPropsInternal");
            buttonTool28.ForceApplyResources = "SharedPropsInternal";
            appearance11.Image = ((object)(resources.GetObject("appearance11.Image")));
            buttonTool4.SharedPropsInternal.AppearancesSmall.Appearance = appearance11;
            resources.ApplyResources(buttonTool4.SharedPropsInternal, "buttonTool4.SharedPropsInternal");
            buttonTool4.ForceApplyResources = "SharedPropsInternal";
            appearance12.Image = ((object)(resources.GetObject("appearance12.Image")));
            buttonTool5.SharedPropsInternal.AppearancesSmall.Appearance = appearance12;
            resources.ApplyResources(buttonTool5.SharedPropsInternal, "buttonTool5.SharedPropsInternal");
            buttonTool5.ForceApplyResources = "SharedPropsInternal";
            appearance13.Image = ((object)(resources.GetObject("appearance13.Image")));
            buttonTool8.SharedPropsInternal.AppearancesSmall.Appearance = appearance13;
            resources.ApplyResources(buttonTool8.SharedPropsInternal, "buttonTool8.SharedPropsInternal");
            buttonTool8.ForceApplyResources = "SharedPropsInternal";
            popupControlContainerTool2a.AllowTearaway = true;
            popupControlContainerTool2a.ControlName = "ultraTree1";
            resources.ApplyResources(popupControlContainerTool2a.SharedPropsInternal, "popupControlContainerTool2.SharedPropsInternal");
            popupControlContainerTool2a.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus;
            popupControlContainerTool2a.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupColorPickerTool2a.SharedPropsInternal, "popupColorPickerTool2.SharedPropsInternal");
            popupColorPickerTool2a.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways;
            popupColorPickerTool2a.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(comboBoxTool2a.SharedPropsInternal, "comboBoxTool2.SharedPropsInternal");
            comboBoxTool2a.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus;
            comboBoxTool2a.ValueList = valueList1;
            comboBoxTool2a.ForceApplyResources = "SharedPropsInternal";
            appearance14.Image = ((object)(resources.GetObject("appearance14.Image")));
            buttonTool18a.SharedPropsInternal.AppearancesSmall.Appearance = appearance14;
            resources.ApplyResources(buttonTool18a.SharedPropsInternal, "buttonTool18.SharedPropsInternal");
            buttonTool18a.ForceApplyResources = "SharedPropsInternal";
            appearance15.Image = ((object)(resources.GetObject("appearance15.Image")));
            buttonTool19a.SharedPropsInternal.AppearancesSmall.Appearance = appearance15;
            resources.ApplyResources(buttonTool19a.SharedPropsInternal, "buttonTool19.SharedPropsInternal");
            buttonTool19a.ForceApplyResources = "SharedPropsInternal";
            appearance16.Image = ((object)(resources.GetObject("appearance16.Image")));
            buttonTool23b.SharedPropsInternal.AppearancesSmall.Appearance = appearance16;
            resources.ApplyResources(buttonTool23b.SharedPropsInternal, "buttonTool23.SharedPropsInternal");
            buttonTool23b.ForceApplyResources = "SharedPropsInternal";
            appearance17.Image = ((object)(resources.GetObject("appearance17.Image")));
            buttonTool24b.SharedPropsInternal.AppearancesSmall.Appearance = appearance17;
            resources.ApplyResources(buttonTool24b.SharedPropsInternal, "buttonTool24.SharedPropsInternal");
            buttonTool24b.ForceApplyResources = "SharedPropsInternal";
            appearance18.Image = ((object)(resources.GetObject("appearance18.Image")));
            buttonTool25b.SharedPropsInternal.AppearancesSmall.Appearance = appearance18;
            resources.ApplyResources(buttonTool25b.SharedPropsInternal, "buttonTool25.SharedPropsInternal");
            buttonTool25b.ForceApplyResources = "SharedPropsInternal";
            fontListTool2a.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(fontListTool2a.SharedPropsInternal, "fontListTool2.SharedPropsInternal");
            fontListTool2a.ForceApplyResources = "SharedPropsInternal";
            this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool6,
            buttonTool7,
            buttonTool17,
            buttonTool26,
            buttonTool27,
            buttonTool28,
            buttonTool4,
            buttonTool5,
            buttonTool8,
            popupControlContainerTool2a,
            popupColorPickerTool2a,
            comboBoxTool2a,
            buttonTool18a,
            buttonTool19a,
            buttonTool23b,
            buttonTool24b,
            buttonTool25b,
            fontListTool2a});
            // 
            // _frmMain_Toolbars_Dock_Area_Bottom
            // 
            this._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Bottom, "_frmMain_Toolbars_Dock_Area_Bottom");
            this._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom";
            this._frmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _frmMain_Toolbars_Dock_Area_Left
            // 
            this._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._frmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Left, "_frmMain_Toolbars_Dock_Area_Left");
            this._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left";
            this._frmMain_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _frmMain_Toolbars_Dock_Area_Right
            // 
            this._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._frmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Right, "_frmMain_Toolbars_Dock_Area_Right");
            this._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right";
            this._frmMain_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // ultraTouchProvider1
            // 
            this.ultraTouchProvider1.ContainingControl = this;
            // 
            // MenuControl
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.RibbonControl_Fill_Panel);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Top);
            this.Name = "MenuControl";
            this.Load += new System.EventHandler(this.MenuControl_Load);
            this.RibbonControl_Fill_Panel.ClientArea.ResumeLayout(false);
            this.RibbonControl_Fill_Panel.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
            this.ultraGroupBox1.ResumeLayout(false);
            this.ultraGroupBox1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarCombo1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewMulti1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor1)).EndInit();
            this.pnlPopupControlContainer.ClientArea.ResumeLayout(false);
            this.pnlPopupControlContainer.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
            this.ResumeLayout(false);
        }
#endregion
    }
}

/*
 * Builds a ribbon in code for a user control once the control's Load event fires, using the
 * toolbars manager created in InitializeComponent. CreateTools registers each root tool under a
 * string key in the manager's Tools collection. The tab, group, quick access toolbar and
 * application menu code then places instances of those tools by the same keys, so CreateTools has
 * to run before any of them. Captions, group names and tab captions come from the project's
 * resource manager, and the TabItemArea property lets a host change how the ribbon's tab item area
 * is displayed.
 */
using System.Windows.Forms;
using RibbonTabItemVisibility.Properties;

namespace RibbonTabItemVisibility {
    public partial class RibbonControl:UserControl {
        /// <summary>
        /// Resource lookups by name through GetString return null for a missing name, which would
        /// leave that caption empty.
        /// </summary>
        private readonly System.Resources.ResourceManager _rm = Resources.ResourceManager;
        public RibbonControl() {
            InitializeComponent();
            // Ribbon content is built on Load, not in the constructor, so it runs after
            // InitializeComponent has created ultraToolbarsManager1 and the dock areas.
            Load += RibbonControl_Load;
        }

        #region Properties
        /// <summary>
        /// Passes reads and writes straight through to the ribbon without storing a copy. The
        /// manager exists from construction on, so a host may set this before Load fires.
        /// </summary>
        public Infragistics.Win.UltraWinToolbars.TabItemAreaDisplayStyle TabItemArea {
            get {
                return ultraToolbarsManager1.Ribbon.TabItemAreaDisplayStyle;
            }
            set {
                ultraToolbarsManager1.Ribbon.TabItemAreaDisplayStyle = value;
            }
        }
        #endregion

        /// <summary>
        /// Fills the ribbon, the quick access toolbar and both application menus, and only then
        /// sets the visual style.
        /// </summary>
        void RibbonControl_Load(object sender, System.EventArgs e) {
            InitializeRibbon();
            InitializeQuickAccessToolbar();
            InitializeApplicationMenu();
            // Both menu objects are filled here; the FileMenuStyle set below selects
            // ApplicationMenu2010 as the menu behind the ribbon's file button.
            InitializeApplicationMenu2010();

            ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2013;
            ultraToolbarsManager1.Ribbon.FileMenuStyle = Infragistics.Win.UltraWinToolbars.FileMenuStyle.ApplicationMenu2010;
        }

        /// <summary>
        /// The Visible and Office2007UICompatibility values repeat what InitializeComponent already
        /// set. Tools are registered before the tabs because the tab builders add tools by key.
        /// </summary>
        void InitializeRibbon() {
            ultraToolbarsManager1.Ribbon.Caption = Resources.RibbonForm_Title;
            ultraToolbarsManager1.Ribbon.Visible = true;
            ultraToolbarsManager1.Office2007UICompatibility = false;

            CreateTools();
            CreateHomeTab();
            CreateOfficeTab();
        }

        /// <summary>
        /// Tools holds the buttons shown on the quick access toolbar. ContextMenuTools gets the
        /// same five keys, so the same tools are also listed in that toolbar's context menu.
        /// </summary>
        void InitializeQuickAccessToolbar() {
            Infragistics.Win.UltraWinToolbars.QuickAccessToolbar quickAccessToolBar = ultraToolbarsManager1.Ribbon.QuickAccessToolbar;
            // Setting SharedProps.Caption through an instance changes the caption of the root tool
            // and of every instance of that key, replacing the text CreateTools set.
            quickAccessToolBar.Tools.AddTool("New").SharedProps.Caption = Resources.New;
            quickAccessToolBar.Tools.AddTool("Open").SharedProps.Caption = Resources.Open;
            quickAccessToolBar.Tools.AddTool("Save").SharedProps.Caption = Resources.Save;
            quickAccessToolBar.Tools.AddTool("Undo").SharedProps.Caption = Resources.Undo;
            quickAccessToolBar.Tools.AddTool("Redo").SharedProps.Caption = Resources.Redo;

            quickAccessToolBar.ContextMenuTools.AddTool("New").SharedProps.Caption = Resources.New;
            quickAccessToolBar.ContextMenuTools.AddTool("Open").SharedProps.Caption = Resources.Open;
            quickAccessToolBar.ContextMenuTools.AddTool("Save").SharedProps.Caption = Resources.Save;
            quickAccessToolBar.ContextMenuTools.AddTool("Undo").SharedProps.Caption = Resources.Undo;
            quickAccessToolBar.ContextMenuTools.AddTool("Redo").SharedProps.Caption = Resources.Redo;
        }

        /// <summary>
        /// Adds New, Open and Save to the left tool area of the ApplicationMenu; they are the same
        /// root tools registered in CreateTools.
        /// </summary>
        void InitializeApplicationMenu() {
            Infragistics.Win.UltraWinToolbars.ApplicationMenu applicationMenu = ultraToolbarsManager1.Ribbon.ApplicationMenu;
            applicationMenu.ToolAreaLeft.Tools.AddTool("New").SharedProps.Caption = Resources.New;
            applicationMenu.ToolAreaLeft.Tools.AddTool("Open").SharedProps.Caption = Resources.Open;
            applicationMenu.ToolAreaLeft.Tools.AddTool("Save").SharedProps.Caption = Resources.Save;
        }

        /// <summary>
        /// Adds New, Open and Save to the navigation menu of ApplicationMenu2010, the file menu the
        /// Load handler selects through FileMenuStyle.
        /// </summary>
        void InitializeApplicationMenu2010() {
            Infragistics.Win.UltraWinToolbars.ApplicationMenu2010 applicationMenu2010 = ultraToolbarsManager1.Ribbon.ApplicationMenu2010;
            applicationMenu2010.NavigationMenu.Tools.AddTool("New").SharedProps.Caption = Resources.New;
            applicationMenu2010.NavigationMenu.Tools.AddTool("Open").SharedProps.Caption = Resources.Open;
            applicationMenu2010.NavigationMenu.Tools.AddTool("Save").SharedProps.Caption = Resources.Save;
        }

        /// <summary>
        /// Each tool is added to the manager's root Tools collection under a key such as "Cut".
        /// Later AddTool calls refer to these keys, so a key renamed here must also be renamed at
        /// every AddTool call that uses it.
        /// </summary>
        void CreateTools() {
            // Cut, Copy, Paste and the alignment tools are StateButtonTool instances, while Bold,
            // Italic, Underline, Undo, Redo, New, Open and Save are plain ButtonTool instances.
            Infragistics.Win.UltraWinToolbars.StateButtonTool cutTool = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Cut");
            ultraToolbarsManager1.Tools.Add(cutTool);
            cutTool.SharedProps.Caption = _rm.GetString("Cut");
            cutTool.SharedProps.PopularCommand = true;
            cutTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Cut_16x16.png");

            Infragistics.Win.UltraWinToolbars.StateButtonTool copyTool = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Copy");
            ultraToolbarsManager1.Tools.Add(copyTool);
            copyTool.SharedProps.Caption = _rm.GetString("Copy");
            copyTool.SharedProps.PopularCommand = true;
            copyTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Copy_16x16.png");

            Infragistics.Win.UltraWinToolbars.StateButtonTool pasteTool = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Paste");
            ultraToolbarsManager1.Tools.Add(pasteTool);
            pasteTool.SharedProps.Caption = _rm.GetString("Paste");
            pasteTool.SharedProps.PopularCommand = true;
            // Paste is the only tool in this method given both a large and a small image.
            // CreateHomeTab asks for its Clipboard instance at Large size, and the Office tab's
            // horizontal group shows it at Normal size.
            pasteTool.SharedProps.AppearancesLarge.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Paste_32x32.png");
            pasteTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Paste_16x16.png");

            Infragistics.Win.UltraWinToolbars.StateButtonTool leftAlignTool = new Infragistics.Win.UltraWinToolbars.StateButtonTool("LeftAlign");
            // In the alignment tools the caption is set before the tool is added to the manager,
            // while the other tools set it after; the shared properties are on the tool object
            // either way.
            leftAlignTool.SharedProps.Caption = _rm.GetString("LeftAlign");
            ultraToolbarsManager1.Tools.Add(leftAlignTool);
            leftAlignTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("AlignLeft_16x16.png");

            Infragistics.Win.UltraWinToolbars.StateButtonTool centerAlignTool = new Infragistics.Win.UltraWinToolbars.StateButtonTool("CenterAlign");
            centerAlignTool.SharedProps.Caption = _rm.GetString("CenterAlign");
            ultraToolbarsManager1.Tools.Add(centerAlignTool);
            centerAlignTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("AlignCenter_16x16.png");

            Infragistics.Win.UltraWinToolbars.StateButtonTool rightAlignTool = new Infragistics.Win.UltraWinToolbars.StateButtonTool("RightAlign");
            rightAlignTool.SharedProps.Caption = _rm.GetString("RightAlign");
            ultraToolbarsManager1.Tools.Add(rightAlignTool);
            rightAlignTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("AlignRight_16x16.png");

            Infragistics.Win.UltraWinToolbars.StateButtonTool justifyTool = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Justify");
            // The tool's key is "Justify" but its caption is read from the resource named
            // "JustifyAlign".
            justifyTool.SharedProps.Caption = _rm.GetString("JustifyAlign");
            ultraToolbarsManager1.Tools.Add(justifyTool);
            justifyTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("AlignJustify_16x16.png");


            Infragistics.Win.UltraWinToolbars.ButtonTool boldTool = new Infragistics.Win.UltraWinToolbars.ButtonTool("Bold");
            ultraToolbarsManager1.Tools.Add(boldTool);
            boldTool.SharedProps.Caption = _rm.GetString("Bold");
            boldTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Bold_16x16.png");

            Infragistics.Win.UltraWinToolbars.ButtonTool italicTool = new Infragistics.Win.UltraWinToolbars.ButtonTool("Italic");
            ultraToolbarsManager1.Tools.Add(italicTool);
            italicTool.SharedProps.Caption = _rm.GetString("Italic");
            italicTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Italic_16x16.png");

            Infragistics.Win.UltraWinToolbars.ButtonTool underlineTool = new Infragistics.Win.UltraWinToolbars.ButtonTool("Underline");
            ultraToolbarsManager1.Tools.Add(underlineTool);
            underlineTool.SharedProps.Caption = _rm.GetString("Underline");
            underlineTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Underline_16x16.png");

            Infragistics.Win.UltraWinToolbars.ButtonTool undoTool = new Infragistics.Win.UltraWinToolbars.ButtonTool("Undo");
            ultraToolbarsManager1.Tools.Add(undoTool);
            undoTool.SharedProps.Caption = _rm.GetString("Undo");
            undoTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Undo_16x16.png");

            Infragistics.Win.UltraWinToolbars.ButtonTool redoTool = new Infragistics.Win.UltraWinToolbars.ButtonTool("Redo");
            ultraToolbarsManager1.Tools.Add(redoTool);
            redoTool.SharedProps.Caption = _rm.GetString("Redo");
            redoTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Redo_16x16.png");

            Infragistics.Win.UltraWinToolbars.ButtonTool newTool = new Infragistics.Win.UltraWinToolbars.ButtonTool("New");
            ultraToolbarsManager1.Tools.Add(newTool);
            newTool.SharedProps.Caption = _rm.GetString("New");
            // New, Open and Save get 32x32 image files assigned to AppearancesSmall, and no large
            // appearance is set for them here.
            newTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("New_32x32.png");

            Infragistics.Win.UltraWinToolbars.ButtonTool openTool = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open");
            ultraToolbarsManager1.Tools.Add(openTool);
            openTool.SharedProps.Caption = _rm.GetString("Open");
            openTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Open_32x32.png");

            Infragistics.Win.UltraWinToolbars.ButtonTool saveTool = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
            ultraToolbarsManager1.Tools.Add(saveTool);
            saveTool.SharedProps.Caption = _rm.GetString("Save");
            saveTool.SharedProps.AppearancesSmall.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Save_32x32.png");
        }

        void CreateHomeTab() {
            // The first argument is the tab key used for lookups such as Tabs["Home"]; the second
            // is the localized caption shown on the tab.
            Infragistics.Win.UltraWinToolbars.RibbonTab homeTab = new Infragistics.Win.UltraWinToolbars.RibbonTab("Home", _rm.GetString("Home"));
            ultraToolbarsManager1.Ribbon.Tabs.Add(homeTab);

            Infragistics.Win.UltraWinToolbars.RibbonGroup clipboardGroup = new Infragistics.Win.UltraWinToolbars.RibbonGroup("Clipboard", _rm.GetString("Clipboard"));
            // Tabs["Home"] finds the tab just added by its key, so it is the same object as
            // homeTab.
            ultraToolbarsManager1.Ribbon.Tabs["Home"].Groups.Add(clipboardGroup);
            clipboardGroup.Tools.AddTool("Cut").SharedProps.Caption = Resources.Cut;
            clipboardGroup.Tools.AddTool("Copy").SharedProps.Caption = Resources.Copy;
            clipboardGroup.Tools.AddTool("Paste").SharedProps.Caption = Resources.Paste;
            // InstanceProps affects only this placement of Paste. The Paste instance on the Office
            // tab keeps the size that its own group sets.
            clipboardGroup.Tools["Paste"].InstanceProps.PreferredSizeOnRibbon =
                Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large;

            Infragistics.Win.UltraWinToolbars.RibbonGroup fontGroup = new Infragistics.Win.UltraWinToolbars.RibbonGroup("Font", _rm.GetString("Font"));
            ultraToolbarsManager1.Ribbon.Tabs["Home"].Groups.Add(fontGroup);
            fontGroup.Tools.AddTool("Bold").SharedProps.Caption = Resources.Bold;
            fontGroup.Tools.AddTool("Italic").SharedProps.Caption = Resources.Italic;
            fontGroup.Tools.AddTool("Underline").SharedProps.Caption = Resources.Underline;
        }

        /// <summary>
        /// Builds a second tab that reuses tools already placed on Home. Each AddTool makes a new
        /// instance of the same root tool, so captions and images are shared between both tabs but
        /// instance settings are not.
        /// </summary>
        void CreateOfficeTab() {
            Infragistics.Win.UltraWinToolbars.RibbonTab tab1 = new Infragistics.Win.UltraWinToolbars.RibbonTab("Office", _rm.GetString("Office"));
            ultraToolbarsManager1.Ribbon.Tabs.Add(tab1);

            Infragistics.Win.UltraWinToolbars.RibbonGroup group1 = new Infragistics.Win.UltraWinToolbars.RibbonGroup("LargeTools", _rm.GetString("LargeTools"));
            ultraToolbarsManager1.Ribbon.Tabs["Office"].Groups.Add(group1);

            // AddTool returns the new instance as ToolBase, so InstanceProps can be set on it
            // right away.
            Infragistics.Win.UltraWinToolbars.ToolBase createNewButton = group1.Tools.AddTool("New");
            createNewButton.SharedProps.Caption = Resources.New;
            // Large size on these three instances makes them take up the full height of the
            // LargeTools group.
            createNewButton.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large;

            Infragistics.Win.UltraWinToolbars.ToolBase openButton = group1.Tools.AddTool("Open");
            openButton.SharedProps.Caption = Resources.Open;
            openButton.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large;

            Infragistics.Win.UltraWinToolbars.ToolBase saveButton = group1.Tools.AddTool("Save");
            saveButton.SharedProps.Caption = Resources.Save;
            saveButton.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large;

            // The group key is "HorzGroup" while its caption comes from the "Horizontal" resource.
            Infragistics.Win.UltraWinToolbars.RibbonGroup group2 = new Infragistics.Win.UltraWinToolbars.RibbonGroup("HorzGroup", _rm.GetString("Horizontal"));
            ultraToolbarsManager1.Ribbon.Tabs["Office"].Groups.Add(group2);

            // A horizontal layout at Normal size puts the tools in rows, which is what allows the
            // ButtonGroup values below to join tools into clusters.
            group2.LayoutDirection = Infragistics.Win.UltraWinToolbars.RibbonGroupToolLayoutDirection.Horizontal;
            group2.PreferredToolSize = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Normal;

            // Instances that have the same ButtonGroup string are grouped together, so Bold,
            // Italic and Underline form one cluster and Cut, Copy and Paste form another. The
            // strings are localized resource values, so they only stay apart while the "Font" and
            // "Clipboard" texts are different.
            group2.Tools.AddTool("Bold").InstanceProps.ButtonGroup = _rm.GetString("Font");
            group2.Tools.AddTool("Italic").InstanceProps.ButtonGroup = _rm.GetString("Font");
            group2.Tools.AddTool("Underline").InstanceProps.ButtonGroup = _rm.GetString("Font");
            group2.Tools.AddTool("Cut").InstanceProps.ButtonGroup = _rm.GetString("Clipboard");
            group2.Tools.AddTool("Copy").InstanceProps.ButtonGroup = _rm.GetString("Clipboard");
            group2.Tools.AddTool("Paste").InstanceProps.ButtonGroup = _rm.GetString("Clipboard");
        }
    }
}

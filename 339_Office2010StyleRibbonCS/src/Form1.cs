/*
 * Builds the whole ribbon in code when the form loads, then fills the side-panel editors that let
 * the user change it while it runs. Form1_Load calls InitializeRibbon, which first registers every
 * root tool in ultraToolbarsManager1.Tools and then builds tabs, groups, both application menus
 * and the quick-access toolbar, all of which refer to those tools by string key.
 * InitializeSampleControls runs after that and loads the combos, whose change handlers write
 * straight to Ribbon properties or to the process-wide Office2010ColorTable.ColorScheme. The two
 * appearance combos route a selected index through a Retrieve helper into a PropertyGrid and a
 * description label.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.Misc;

namespace Office2010_Style_RibbonCS
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Supplies every localized caption, tooltip and description. GetString returns null for a
        /// missing key, so a missing resource leaves a caption empty rather than failing.
        /// </summary>
        private System.Resources.ResourceManager rm = Properties.Resources.ResourceManager;

        private const int LargeImageIndexOpen = 0;
        private const int LargeImageIndexNew = 1;
        private const int LargeImageIndexClose = 2;
        private const int LargeImageIndexSave = 3;
        private const int LargeImageIndexSaveAs = 4;
        private const int LargeImageIndexPaste = 5;

        /// <summary>
        /// Created in CreateApplicationMenu2010Tools and hosted by the "PopupControlContainerTool"
        /// tool, which BeforeApplicationMenu2010Displayed makes the active content of the 2010
        /// application menu.
        /// </summary>
        UltraMonthViewMulti ultraMonthViewMulti1;
        /// <summary>
        /// Created in CreateApplicationMenu2010Tools as an icon view over ilLarge and hosted by the
        /// "ListViewTool" popup container.
        /// </summary>
        UltraListView ultraListView1;
        /// <summary>
        /// Loaded lazily by cmbStyle_SelectionChanged the first time a style other than Office2010
        /// or ScenicRibbon is picked, then reused on later switches.
        /// </summary>
        private Image applicationMenuButtonImage;

        /// <summary>
        /// Only the designer controls exist after this call. The manager holds no tools until
        /// Form1_Load runs InitializeRibbon.
        /// </summary>
        public Form1()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Initializes the ribbon, including its constituent tabs, tools, application menus, and quick-access toolbar.
        /// Also binds certain larger tools to shared image lists.
        /// </summary>
        private void InitializeRibbon()
        {
            // make the ribbon visible
            this.ultraToolbarsManager1.Ribbon.Visible = true;

            //bind UltraToolbarsManager to the image lists
            this.ultraToolbarsManager1.ImageListLarge = this.ilLarge;
            // Binding both lists lets tool appearances set to an integer, as CreateStateButtonTool
            // does, resolve as indexes into ilSmall or ilLarge.
            this.ultraToolbarsManager1.ImageListSmall = this.ilSmall;

            // create the tools to be used by the ribbon
            this.CreateApplicationMenuTools();
            // Both Create methods must run before the tab, group and menu methods below, because
            // those only call AddTool with keys these two register in the manager's Tools
            // collection.
            this.CreateApplicationMenu2010Tools();

            // create the main ribbon tab
            this.CreateHomeTab();

            // create the ribbon tab for demonstration purposes
            this.CreateResizingDemoTab();

            // create the additional contextual tab
            this.CreateContextualTab();

            // initialize the application menus
            this.InitializeApplicationMenu2010();
            // Both menus are filled, but Ribbon.FileMenuStyle, driven by cmbFileMenu and set to
            // ApplicationMenu2010 at start, decides which one the file button opens.
            this.InitializeApplicationMenu();

            // initialize the quick-access toolbar
            this.InitializeQuickAccessToolbar();
        }

        /// <summary>
        /// Initializes the 2010 application menu.
        /// </summary>
        private void InitializeApplicationMenu2010()
        {
            // Each AddTool below places an instance of a root tool registered in
            // CreateApplicationMenu2010Tools. The string must match that tool's key exactly.
            ApplicationMenu2010 applicationMenu2010 = this.ultraToolbarsManager1.Ribbon.ApplicationMenu2010;

            // populate the Navigation Menu tools
            applicationMenu2010.NavigationMenu.Tools.AddTool("NewBtnTool");
            applicationMenu2010.NavigationMenu.Tools.AddTool("CopyBtnTool");
            applicationMenu2010.NavigationMenu.Tools.AddTool("SaveBtnTool");
            // Opens a menu-style popup holding the "RecentLabel" header and the "Recent" list.
            applicationMenu2010.NavigationMenu.Tools.AddTool("PopupRecent");
            // The event handler for BeforeApplicationMenu2010Displayed looks this key up again, so
            // renaming it here means changing it there too.
            applicationMenu2010.NavigationMenu.Tools.AddTool("PopupControlContainerTool");
            applicationMenu2010.NavigationMenu.Tools.AddTool("SendPopupMenu");

            // Added last, so Exit is the bottom entry of the navigation menu.
            applicationMenu2010.NavigationMenu.Tools.AddTool("ExitBtnTool");
        }

        /// <summary>
        /// Initializes the application menu.
        /// </summary>
        private void InitializeApplicationMenu()
        {
            // The classic application menu reuses the StateButtonTools from
            // CreateApplicationMenuTools, not the 2010 menu's own ButtonTools.
            ApplicationMenu applicationMenu = this.ultraToolbarsManager1.Ribbon.ApplicationMenu;
            // configure default application menu
            ToolBase tool;

            // populate the tools for the left pane of the application menu
            applicationMenu.ToolAreaLeft.Tools.AddTool("New");
            applicationMenu.ToolAreaLeft.Tools.AddTool("Open");
            applicationMenu.ToolAreaLeft.Tools.AddTool("Save");
            applicationMenu.ToolAreaLeft.Tools.AddTool("SaveAs");
            // IsFirstInGroup is an instance property, so the group break before Close shows only
            // in this menu and not wherever else the Close tool is placed.
            tool = applicationMenu.ToolAreaLeft.Tools.AddTool("Close");
            tool.InstanceProps.IsFirstInGroup = true;

            // populate the tools for the right pane of the application menu
            applicationMenu.ToolAreaRight.Tools.AddTool("Recently Used");
            // "Recently Used" is the label tool registered at the end of
            // CreateApplicationMenuTools. With the Header display style set next, it is drawn as a
            // heading over the MRU list.
            applicationMenu.ToolAreaRight.Tools.AddTool("MRU");
            applicationMenu.ToolAreaRight.Settings.LabelDisplayStyle = LabelMenuDisplayStyle.Header;

            // place the Exit button on the footer toolbar
            applicationMenu.FooterToolbar.Tools.AddTool("Exit");
            // Footer tools show captions only, so Exit appears here without its Delete16.png
            // image.
            applicationMenu.FooterToolbar.Settings.ToolDisplayStyle = ToolDisplayStyle.TextOnlyAlways;
        }

        /// <summary>
        /// Initializes the quick-access toolbar.
        /// </summary>
        private void InitializeQuickAccessToolbar()
        {
            // explicitly position the quick-access toolbar above the ribbon
            QuickAccessToolbar quickToolbar = this.ultraToolbarsManager1.Ribbon.QuickAccessToolbar;
            // InitializeSampleControls later reads this value back to preselect cboQatPosition.
            quickToolbar.Location = QuickAccessToolbarLocation.AboveRibbon;

            // fill the toolbar
            quickToolbar.Tools.AddTool("Save");
            quickToolbar.Tools.AddTool("Open");
            // The Undo instance is kept so a group break can be put before it, giving Save and
            // Open, then Undo and Redo.
            ToolBase tool = quickToolbar.Tools.AddTool("Undo");
            quickToolbar.Tools.AddTool("Redo");
            // Set on the instance AddTool returned, so only this quick-access toolbar placement of
            // Undo is affected.
            tool.InstanceProps.IsFirstInGroup = true;

            // create a context menu containing a list of tools
            quickToolbar.ContextMenuTools.AddTool("New");
            quickToolbar.ContextMenuTools.AddTool("Open");
            quickToolbar.ContextMenuTools.AddTool("Save");
            quickToolbar.ContextMenuTools.AddTool("Undo");
            quickToolbar.ContextMenuTools.AddTool("Redo");
        }

        /// <summary>
        /// Creates and defines new top-level tools.
        /// </summary>
        private void CreateApplicationMenu2010Tools()
        {
            #region Navigation menu tools

            // These ButtonTools use keys distinct from the "New", "Copy" and "Save"
            // StateButtonTools, so the 2010 menu gets its own images and no toggle state. Index 14
            // of imageListApplicationMenu2010 is keyed New16.png.
            ButtonTool newBtn = new ButtonTool("NewBtnTool");
            this.ultraToolbarsManager1.Tools.Add(newBtn);
            newBtn.SharedProps.AppearancesSmall.Appearance.Image = this.imageListApplicationMenu2010.Images[14];
            newBtn.SharedProps.Caption = rm.GetString("New");

            ButtonTool copyBtn = new ButtonTool("CopyBtnTool");
            this.ultraToolbarsManager1.Tools.Add(copyBtn);
            // Index 13 is keyed Copy16.png, and index 12 below is Save16.png.
            copyBtn.SharedProps.AppearancesSmall.Appearance.Image = this.imageListApplicationMenu2010.Images[13];
            copyBtn.SharedProps.Caption = rm.GetString("Copy");

            ButtonTool saveBtn = new ButtonTool("SaveBtnTool");
            this.ultraToolbarsManager1.Tools.Add(saveBtn);
            saveBtn.SharedProps.AppearancesSmall.Appearance.Image = this.imageListApplicationMenu2010.Images[12];
            saveBtn.SharedProps.Caption = rm.GetString("Save");

            // Registered before "PopupRecent" adds it by key at 650.
            LabelTool headerRecentlyUsed = new LabelTool("RecentLabel");
            this.ultraToolbarsManager1.Tools.Add(headerRecentlyUsed);
            headerRecentlyUsed.SharedProps.Caption = rm.GetString("RecentlyUsed");

            // DisplayCheckmark is off, so picking an entry marks none of them. Each of the three
            // items uses ilLarge index 63, keyed New Edit32.png.
            ListTool recentlyUsed = new ListTool("Recent");
            recentlyUsed.DisplayCheckmark = false;
            recentlyUsed.ListToolItems.Add("doc1", rm.GetString("Document1"));
            recentlyUsed.ListToolItems["doc1"].Appearance.Image = this.ilLarge.Images[63];
            recentlyUsed.ListToolItems.Add("doc2", rm.GetString("Document2"));
            recentlyUsed.ListToolItems["doc2"].Appearance.Image = this.ilLarge.Images[63];
            recentlyUsed.ListToolItems.Add("doc3", rm.GetString("Document3"));
            recentlyUsed.ListToolItems["doc3"].Appearance.Image = this.ilLarge.Images[63];
            this.ultraToolbarsManager1.Tools.Add(recentlyUsed);

            // The Menu popup style shows the children as an ordinary drop-down menu.
            PopupMenuTool popupRecent = new PopupMenuTool("PopupRecent");
            popupRecent.Settings.PopupStyle = PopupStyle.Menu;
            popupRecent.SharedProps.Caption = rm.GetString("Recent");
            this.ultraToolbarsManager1.Tools.Add(popupRecent);

            // Both keys were registered at 632 and 643. AddTool places instances of those root
            // tools in this popup.
            popupRecent.Tools.AddTool("RecentLabel");
            popupRecent.Tools.AddTool("Recent");

            // The month view is sized 500 by 500 and drawn with ultraCalendarLook1, which the
            // designer sets to the Office2010 view style.
            ultraMonthViewMulti1 = new UltraMonthViewMulti();
            ultraMonthViewMulti1.Width = 500;
            ultraMonthViewMulti1.Height = 500;
            ultraMonthViewMulti1.CalendarLook = this.ultraCalendarLook1;

            // As a child of the form it is disposed with the form's controls while the popup tool
            // shows it.
            this.Controls.Add(ultraMonthViewMulti1);

            PopupControlContainerTool popupCtrlContainer = new PopupControlContainerTool("PopupControlContainerTool");
            this.ultraToolbarsManager1.Tools.Add(popupCtrlContainer);
            // The container tool shows this control when opened. The caption comes from the
            // "Custom" resource.
            popupCtrlContainer.Control = ultraMonthViewMulti1;
            popupCtrlContainer.SharedProps.Caption = rm.GetString("Custom");

            ListTool fileFormat = new ListTool("DocFormatTool");
            fileFormat.ListToolItems.Add("ExcelTool", rm.GetString("Excel"));
            fileFormat.ListToolItems[0].Appearance.Image = this.imageListApplicationMenu2010.Images[3];
            fileFormat.ListToolItems.Add("WordTool", rm.GetString("Word"));
            fileFormat.ListToolItems.Add("PowerpointTool", rm.GetString("Powerpoint"));
            fileFormat.ListToolItems.Add("PDFTool", rm.GetString("PDF"));
            this.ultraToolbarsManager1.Tools.Add(fileFormat);

            // Item images set to integers are indexes into ilLarge, assigned on the next line but
            // one.
            ultraListView1 = new UltraListView();
            ultraListView1.Width = 500;
            ultraListView1.Height = 500;
            ultraListView1.View = UltraListViewStyle.Icons;
            ultraListView1.ViewSettingsIcons.ImageList = ilLarge;
            ultraListView1.Items.Add("Excel", rm.GetString("Excel"));
            // In ilLarge, 68 is keyed Excel-32.gif, 67 Word-32.gif, 69 PowerPoint-32.gif and 70
            // Reader-32.gif. Each item gets the matching file icon.
            ultraListView1.Items[0].Appearance.Image = 68;
            ultraListView1.Items.Add("Word", rm.GetString("Word"));
            ultraListView1.Items[1].Appearance.Image = 67;
            ultraListView1.Items.Add("Powerpoint", rm.GetString("Powerpoint"));
            ultraListView1.Items[2].Appearance.Image = 69;
            ultraListView1.Items.Add("PDF", rm.GetString("PDF"));
            ultraListView1.Items[3].Appearance.Image = 70;

            // Hosts ultraListView1 as a popup under the "Format" caption.
            PopupControlContainerTool listViewTool = new PopupControlContainerTool("ListViewTool");
            listViewTool.SharedProps.Caption = rm.GetString("Format");
            this.ultraToolbarsManager1.Tools.Add(listViewTool);
            listViewTool.Control = ultraListView1;

            // A menu-style popup captioned from the "Send" resource. InitializeApplicationMenu2010
            // puts it in the navigation menu by its key "SendPopupMenu".
            PopupMenuTool popupSend = new PopupMenuTool("SendPopupMenu");
            popupSend.Settings.PopupStyle = PopupStyle.Menu;
            popupSend.SharedProps.Caption = rm.GetString("Send");
            this.ultraToolbarsManager1.Tools.Add(popupSend);
            popupSend.Tools.AddTool("listViewTool");

            ButtonTool exitBtn = new ButtonTool("ExitBtnTool");
            this.ultraToolbarsManager1.Tools.Add(exitBtn);
            // Index 15 of imageListApplicationMenu2010 is keyed Delete16.png.
            exitBtn.SharedProps.AppearancesSmall.Appearance.Image = this.imageListApplicationMenu2010.Images[15];
            exitBtn.SharedProps.Caption = rm.GetString("Exit");

            #endregion //Navigation menu
        }

        /// <summary>
        /// Creates and defines new top-level tools.
        /// </summary>
        private void CreateApplicationMenuTools()
        {
            #region Application menu right-panel

            // first create state button tools
            StateButtonTool buttonTool1 = new StateButtonTool("Bold");
            // The nine formatting toggles, Bold through Justify, take ilSmall indexes 0 to 8 and
            // get no caption, so they suit the image-only groups built later.
            this.ultraToolbarsManager1.Tools.Add(buttonTool1);
            buttonTool1.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[0];

            StateButtonTool buttonTool2 = new StateButtonTool("Italic");
            this.ultraToolbarsManager1.Tools.Add(buttonTool2);
            buttonTool2.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[1];

            StateButtonTool buttonTool3 = new StateButtonTool("Underline");
            this.ultraToolbarsManager1.Tools.Add(buttonTool3);
            buttonTool3.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[2];

            StateButtonTool buttonTool4 = new StateButtonTool("StrikeThrough");
            this.ultraToolbarsManager1.Tools.Add(buttonTool4);
            buttonTool4.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[3];

            StateButtonTool buttonTool5 = new StateButtonTool("DoubleUnderline");
            this.ultraToolbarsManager1.Tools.Add(buttonTool5);
            buttonTool5.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[4];

            StateButtonTool buttonTool6 = new StateButtonTool("LeftAlign");
            this.ultraToolbarsManager1.Tools.Add(buttonTool6);
            buttonTool6.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[5];

            StateButtonTool buttonTool7 = new StateButtonTool("CenterAlign");
            this.ultraToolbarsManager1.Tools.Add(buttonTool7);
            buttonTool7.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[6];

            StateButtonTool buttonTool8 = new StateButtonTool("RightAlign");
            this.ultraToolbarsManager1.Tools.Add(buttonTool8);
            buttonTool8.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[7];

            StateButtonTool buttonTool9 = new StateButtonTool("Justify");
            this.ultraToolbarsManager1.Tools.Add(buttonTool9);
            buttonTool9.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[8];

            // now create tools used on the app menu
            StateButtonTool buttonTool10 = new StateButtonTool("Cut");
            // The clipboard, undo and file tools get captions because they appear in menus and the
            // quick-access toolbar. In ilSmall, 20 is keyed Cut16.png, 19 Copy16.png and 23
            // Paste16.png.
            this.ultraToolbarsManager1.Tools.Add(buttonTool10);
            buttonTool10.SharedProps.Caption = rm.GetString("Cut");
            buttonTool10.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[20];

            StateButtonTool buttonTool11 = new StateButtonTool("Copy");
            this.ultraToolbarsManager1.Tools.Add(buttonTool11);
            buttonTool11.SharedProps.Caption = rm.GetString("Copy");
            buttonTool11.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[19];

            StateButtonTool buttonTool12 = new StateButtonTool("Paste");
            this.ultraToolbarsManager1.Tools.Add(buttonTool12);
            buttonTool12.SharedProps.Caption = rm.GetString("Paste");
            buttonTool12.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[23];

            StateButtonTool buttonTool13 = new StateButtonTool("Undo");
            this.ultraToolbarsManager1.Tools.Add(buttonTool13);
            buttonTool13.SharedProps.Caption = rm.GetString("Undo");
            // 25 is keyed Undo16.png, 18 Redo16.png, 26 Save16.png, 21 New16.png, 22 Open16.png
            // and 27 Delete16.png.
            buttonTool13.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[25];

            StateButtonTool buttonTool14 = new StateButtonTool("Redo");
            this.ultraToolbarsManager1.Tools.Add(buttonTool14);
            buttonTool14.SharedProps.Caption = rm.GetString("Redo");
            buttonTool14.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[18];

            StateButtonTool buttonTool15 = new StateButtonTool("Save");
            this.ultraToolbarsManager1.Tools.Add(buttonTool15);
            buttonTool15.SharedProps.Caption = rm.GetString("Save");
            buttonTool15.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[26];

            StateButtonTool buttonTool16 = new StateButtonTool("New");
            this.ultraToolbarsManager1.Tools.Add(buttonTool16);
            buttonTool16.SharedProps.Caption = rm.GetString("New");
            buttonTool16.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[21];

            StateButtonTool buttonTool17 = new StateButtonTool("Open");
            this.ultraToolbarsManager1.Tools.Add(buttonTool17);
            buttonTool17.SharedProps.Caption = rm.GetString("Open");
            buttonTool17.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[22];

            StateButtonTool buttonTool18 = new StateButtonTool("Exit");
            this.ultraToolbarsManager1.Tools.Add(buttonTool18);
            buttonTool18.SharedProps.Caption = rm.GetString("Exit");
            buttonTool18.SharedProps.AppearancesSmall.Appearance.Image = this.ilSmall.Images[27];

            // the rest will be used for the application menu
            this.ultraToolbarsManager1.Tools["Save"].SharedProps.AppearancesLarge.Appearance.Image = this.ilLarge.Images[59];
            // Large images go on the shared properties of tools already registered above, so every
            // instance shown large, in ribbon groups or the application menu, uses them. In
            // ilLarge, 59 is Save32.png, 62 New32.png, 64 Open32.png and 57 Paste32.png.
            this.ultraToolbarsManager1.Tools["New"].SharedProps.AppearancesLarge.Appearance.Image = this.ilLarge.Images[62];
            this.ultraToolbarsManager1.Tools["Open"].SharedProps.AppearancesLarge.Appearance.Image = this.ilLarge.Images[64];
            this.ultraToolbarsManager1.Tools["Paste"].SharedProps.AppearancesLarge.Appearance.Image = this.ilLarge.Images[57];


            // SaveAs and Close get only large images, Save Add32.png (65) and Delete32.png (66),
            // and they are placed only in the classic application menu's left pane.
            StateButtonTool saveAsButton = new StateButtonTool("SaveAs");
            this.ultraToolbarsManager1.Tools.Add(saveAsButton);
            saveAsButton.SharedProps.Caption = rm.GetString("SaveAs");
            saveAsButton.SharedProps.AppearancesLarge.Appearance.Image = this.ilLarge.Images[65];

            StateButtonTool closeButton = new StateButtonTool("Close");
            this.ultraToolbarsManager1.Tools.Add(closeButton);
            closeButton.SharedProps.Caption = rm.GetString("Close");
            closeButton.SharedProps.AppearancesLarge.Appearance.Image = this.ilLarge.Images[66];
            #endregion //Application menu

            #region Ribbon tools

            // create a list tool used to select font typefaces
            FontListTool fontListTool = new FontListTool("FontName");
            // A list tool for picking a font typeface. Its instance in the Home tab's Font group
            // is given a width of 120.
            this.ultraToolbarsManager1.Tools.Add(fontListTool);

            // create a combo box tool used to select font sizes
            ComboBoxTool fontSizeComboTool = new ComboBoxTool("FontSize");
            // Sixteen point sizes from 8 to 72. The combo's instance width on the ribbon is set to
            // 60 in CreateHomeTab.
            fontSizeComboTool.ValueList.ValueListItems.AddRange(new Infragistics.Win.ValueListItem[]{	
                                                                                                      new Infragistics.Win.ValueListItem(8),
                                                                                                      new Infragistics.Win.ValueListItem(9),
                                                                                                      new Infragistics.Win.ValueListItem(10),
                                                                                                      new Infragistics.Win.ValueListItem(11),
                                                                                                      new Infragistics.Win.ValueListItem(12),
                                                                                                      new Infragistics.Win.ValueListItem(14),
                                                                                                      new Infragistics.Win.ValueListItem(16),
                                                                                                      new Infragistics.Win.ValueListItem(18),
                                                                                                      new Infragistics.Win.ValueListItem(20),
                                                                                                      new Infragistics.Win.ValueListItem(22),
                                                                                                      new Infragistics.Win.ValueListItem(24),
                                                                                                      new Infragistics.Win.ValueListItem(26),
                                                                                                      new Infragistics.Win.ValueListItem(28),
                                                                                                      new Infragistics.Win.ValueListItem(36),
                                                                                                      new Infragistics.Win.ValueListItem(48),
                                                                                                      new Infragistics.Win.ValueListItem(72)});
            this.ultraToolbarsManager1.Tools.Add(fontSizeComboTool);

            // create a state button tool used as a dialog launcher
            StateButtonTool clipboardDialogLauncher = this.CreateStateButtonTool("ClipboardDialogLauncher", "Clipboard", -1, -1);
            // Passing -1 for both indexes makes the helper skip both images. These two tools are
            // bound to groups through DialogBoxLauncherKey, not added as ordinary group tools.
            StateButtonTool fontDialogLauncher = this.CreateStateButtonTool("FontDialogLauncher", "Font", -1, -1);

            string tooltipText = rm.GetString("DialogLauncherToolTip");
            // One formatted tooltip string is shared by both launchers.
            clipboardDialogLauncher.SharedProps.ToolTipTextFormatted = tooltipText;
            fontDialogLauncher.SharedProps.ToolTipTextFormatted = tooltipText;
            #endregion //Ribbon tools

            // create the list of recently used documents
            ListTool listTool = new ListTool("MRU");
            // The classic menu's MRU list. Unlike "Recent", its three documents carry no images.
            listTool.DisplayCheckmark = false;
            listTool.ListToolItems.Add("doc1", rm.GetString("Document1"));
            listTool.ListToolItems.Add("doc2", rm.GetString("Document2"));
            listTool.ListToolItems.Add("doc3", rm.GetString("Document3"));
            this.ultraToolbarsManager1.Tools.Add(listTool);

            // The key contains a space and must match the AddTool call in
            // InitializeApplicationMenu's right pane.
            LabelTool labelTool = new LabelTool("Recently Used");
            labelTool.SharedProps.Caption = rm.GetString("RecentlyUsed");
            this.ultraToolbarsManager1.Tools.Add(labelTool);
        }

        /// <summary>
        /// Helper method to simplify creation and initialization of state button tools.
        /// </summary>
        private StateButtonTool CreateStateButtonTool( string key, string caption, int smallImageIndex, int largeImageIndex )
        {
            // create the tool and set its properties
            StateButtonTool tool = new StateButtonTool(key);
            // The caption is passed in already resolved. The helper does not look it up in rm.
            tool.SharedProps.Caption = caption;
            // A negative index skips that image, so -1 leaves the tool with no image of that size.
            if ( smallImageIndex >= 0 )
                tool.SharedProps.AppearancesSmall.Appearance.Image = smallImageIndex;
            // The integer is an index that resolves against ImageListLarge, which InitializeRibbon
            // binds before this helper is called.
            if ( largeImageIndex >= 0 )
                tool.SharedProps.AppearancesLarge.Appearance.Image = largeImageIndex;

            // add the tool to the tool collection
            this.ultraToolbarsManager1.Tools.Add(tool);

            // The tool is returned already in the manager's Tools collection, so callers can set
            // further shared properties on it.
            return tool;
        }

        /// <summary>
        /// Creates and initializes the main ribbon tab and its constituent groups.
        /// </summary>
        private void CreateHomeTab()
        {
            // create a tab for the ribbon
            RibbonTab tab = new RibbonTab("Home", rm.GetString("Home"));
            // The key "Home" is what the Tabs["Home"] lookups below use. The visible caption comes
            // from resources.
            this.ultraToolbarsManager1.Ribbon.Tabs.Add(tab);

            // create a group for clipboard-related operations and add the group to the new tab
            RibbonGroup grp1 = new RibbonGroup("Clipboard", rm.GetString("Clipboard"));
            this.ultraToolbarsManager1.Ribbon.Tabs["Home"].Groups.Add(grp1);

            // set Paste tool to large size so its caption appears below the image
            grp1.Tools.AddTool("Paste").InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;
            // Cut and Copy keep the group's default size, while Paste was set Large so its caption
            // sits below the image.
            grp1.Tools.AddTool("Cut");
            grp1.Tools.AddTool("Copy");
            // bind the dialog launcher button to the clipboard group
            grp1.DialogBoxLauncherKey = "ClipboardDialogLauncher";

            // create a group for font-related operations and add the group to the new tab
            RibbonGroup grp2 = new RibbonGroup("Font", rm.GetString("Font"));
            // These tools share one group, but the Resizing Demo tab places them again, so their
            // instance settings here do not carry over.
            this.ultraToolbarsManager1.Ribbon.Tabs["Home"].Groups.Add(grp2);

            // arrange the tools in this group horizontally rather than vertically
            grp2.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal;
            // ImageOnly suits the caption-less toggles. The two combo tools added next get
            // explicit instance widths instead.
            grp2.PreferredToolSize = RibbonToolSize.ImageOnly;
            // bind the dialog launcher button to the font group
            grp2.DialogBoxLauncherKey = "FontDialogLauncher";

            // add tools to the group, specifying a minimum width for the font
            // typeface and font size combo edit controls
            ToolBase fontTypeFace = grp2.Tools.AddTool("FontName");
            ToolBase fontSize = grp2.Tools.AddTool("FontSize");
            // Widths are in pixels and apply only to these two instances on the Home tab.
            fontTypeFace.InstanceProps.Width = 120;
            fontSize.InstanceProps.Width = 60;

            // Bold through DoubleUnderline were created without captions, so they show only their
            // ilSmall images here.
            grp2.Tools.AddTool("Bold");
            grp2.Tools.AddTool("Italic");
            grp2.Tools.AddTool("Underline");
            grp2.Tools.AddTool("StrikeThrough");
            grp2.Tools.AddTool("DoubleUnderline");
        }

        /// <summary>
        /// Creates and initializes a tab that can be used to demonstrate how tools are resized on the ribbon.
        /// </summary>
        private void CreateResizingDemoTab()
        {
            // create a tab for the ribbon
            RibbonTab tab = new RibbonTab("ResizingDemo", rm.GetString("ResizingDemo"));
            // A second tab whose groups reuse tools already registered, each with its own instance
            // properties.
            this.ultraToolbarsManager1.Ribbon.Tabs.Add(tab);

            // create and configure the first ribbon group using the larger buttons
            RibbonGroup grp1 = new RibbonGroup("LargeTools", rm.GetString("LargeTools"));
            this.ultraToolbarsManager1.Ribbon.Tabs["ResizingDemo"].Groups.Add(grp1);

            // New and Open show large here, using New32.png and Open32.png, which
            // CreateApplicationMenuTools set on their shared properties.
            ToolBase tool1 = grp1.Tools.AddTool("New");
            ToolBase tool2 = grp1.Tools.AddTool("Open");
            ToolBase tool3 = grp1.Tools.AddTool("save");
            tool1.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;
            tool2.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;
            tool3.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;

            // create and configure the second ribbon group, which arranges its tools horizontally
            RibbonGroup grp2 = new RibbonGroup("HorzGroup", rm.GetString("Horizontal"));
            // Horizontal layout with image-only tools, like the Home tab's Font group.
            this.ultraToolbarsManager1.Ribbon.Tabs["ResizingDemo"].Groups.Add(grp2);

            // arrange the tools in this group horizontally rather than vertically
            grp2.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal;
            grp2.PreferredToolSize = RibbonToolSize.ImageOnly;

            // add tools to the group
            grp2.Tools.AddTool("Bold").InstanceProps.ButtonGroup = rm.GetString("Font");
            // Tools given the same ButtonGroup string are kept together as one button group. The
            // strings are localized resources, so two groups stay apart only while their resource
            // texts differ.
            grp2.Tools.AddTool("Italic").InstanceProps.ButtonGroup = rm.GetString("Font");
            grp2.Tools.AddTool("Underline").InstanceProps.ButtonGroup = rm.GetString("Font");
            grp2.Tools.AddTool("StrikeThrough").InstanceProps.ButtonGroup = rm.GetString("Font");
            grp2.Tools.AddTool("DoubleUnderline").InstanceProps.ButtonGroup = rm.GetString("Font");

            // The alignment toggles form their own group under the "Align" resource text.
            grp2.Tools.AddTool("LeftAlign").InstanceProps.ButtonGroup = rm.GetString("Align");
            grp2.Tools.AddTool("CenterAlign").InstanceProps.ButtonGroup = rm.GetString("Align");
            grp2.Tools.AddTool("RightAlign").InstanceProps.ButtonGroup = rm.GetString("Align");
            grp2.Tools.AddTool("Justify").InstanceProps.ButtonGroup = rm.GetString("Align");

            // Cut, Copy and Paste appear here again, image-only and grouped, while they also sit
            // in the Home tab's Clipboard group.
            grp2.Tools.AddTool("Cut").InstanceProps.ButtonGroup = rm.GetString("Clipboard");
            grp2.Tools.AddTool("Copy").InstanceProps.ButtonGroup = rm.GetString("Clipboard");
            grp2.Tools.AddTool("Paste").InstanceProps.ButtonGroup = rm.GetString("Clipboard");

            // Undo and Redo share the "Undo" resource string as their group name.
            grp2.Tools.AddTool("Undo").InstanceProps.ButtonGroup = rm.GetString("Undo");
            grp2.Tools.AddTool("Redo").InstanceProps.ButtonGroup = rm.GetString("Undo");
        }

        /// <summary>
        /// Creates and initializes an additional tab that belongs to a contextual tab group.
        /// </summary>
        private void CreateContextualTab()
        {
            // create a tab for the ribbon
            RibbonTab tab = new RibbonTab("ContextualTab", rm.GetString("ContextualTab"));
            // The tab is added like any other, and the next lines attach it to a contextual tab
            // group.
            this.ultraToolbarsManager1.Ribbon.Tabs.Add(tab);

            // create a contextual tab group and assign the new tab to it
            ContextualTabGroup grp = new ContextualTabGroup("ContextualTabGroup", rm.GetString("ContextualTab"));
            // The group must be in ContextualTabGroups before the tab is assigned to it on the
            // next line.
            this.ultraToolbarsManager1.Ribbon.ContextualTabGroups.Add(grp);
            // The tab is fetched again by its key "ContextualTab". The group reuses the same
            // caption resource as the tab.
            this.ultraToolbarsManager1.Ribbon.Tabs["ContextualTab"].ContextualTabGroup = grp;
        }

        /// <summary>
        /// Maps the cmbFileBtnApp index to one of the ribbon's three file menu button appearances
        /// plus a matching description. For example, index 1 returns FileMenuButtonActiveAppearance
        /// with the "DescriptionButtonActiveApp" text.
        /// </summary>
        private AppearanceBase RetrieveFileBtnAppearanceBasedOnIndex(int index, out string description)
        {
            switch (index)
            {
                case 0:
                    description = rm.GetString("DescriptionButtonApp");
                    return this.ultraToolbarsManager1.Ribbon.FileMenuButtonAppearance;
                case 1:
                    description = rm.GetString("DescriptionButtonActiveApp");
                    return this.ultraToolbarsManager1.Ribbon.FileMenuButtonActiveAppearance;
                case 2:
                    description = rm.GetString("DescriptionButtonHotTrackApp");
                    return this.ultraToolbarsManager1.Ribbon.FileMenuButtonHotTrackAppearance;
                // Any other index, including -1 when nothing is selected, returns null with the
                // default description, and the caller hands that null to the property grid,
                // leaving it with no object to show.
                default:
                    description = rm.GetString("DescriptionDefault");
                    return null;
            }
        }

        /// <summary>
        /// Same scheme as the file button helper: index 0 is the 2010 menu's header, 1 its
        /// navigation menu settings and 2 its content area settings, each with its own description
        /// key.
        /// </summary>
        private AppearanceBase RetrieveAppMenu2010AppearanceBasedOnIndex(int index, out string description)
        {
            switch (index)
            {
                case 0:
                    description = rm.GetString("DescAppMenu2010HeaderApp");
                    return this.ultraToolbarsManager1.Ribbon.ApplicationMenu2010.HeaderAppearance;
                case 1:
                    description = rm.GetString("DescAppMenu2010NavigationMenuApp");
                    return this.ultraToolbarsManager1.Ribbon.ApplicationMenu2010.NavigationMenu.Settings.Appearance;
                case 2:
                    description = rm.GetString("DescAppMenu2010ContentAreaApp");
                    return this.ultraToolbarsManager1.Ribbon.ApplicationMenu2010.ContentArea.Settings.Appearance;
                default:
                    description = rm.GetString("DescriptionDefault");
                    return null;
            }
        }

        /// <summary>
        /// Each enum-backed combo is filled from Enum.GetValues, so new enum members appear without
        /// code changes here.
        /// </summary>
        private void InitializeSampleControls()
        {
            foreach (object value in Enum.GetValues(typeof(ToolbarStyle)))
            {
                this.cmbStyle.Items.Add(value);
            }

            foreach (object value in Enum.GetValues(typeof(QuickAccessToolbarLocation)))
            {
                this.cboQatPosition.Items.Add(value);
            }
            // Preselects the location set in InitializeQuickAccessToolbar, AboveRibbon, which
            // needs the ribbon to be built first.
            this.cboQatPosition.Value = this.ultraToolbarsManager1.Ribbon.QuickAccessToolbar.Location;

            foreach (object value in Enum.GetValues(typeof(Office2010ColorScheme)))
            {
                this.cboColorScheme.Items.Add(value);
            }
            // ColorScheme is a static on Office2010ColorTable, so this reads, and the handler
            // later writes, a setting shared by everything using that table, not just this form.
            this.cboColorScheme.Value = Office2010ColorTable.ColorScheme;

            // Bound through DataSource, unlike the other enum combos, which get items added one by
            // one.
            this.cmbFileMenu.DataSource = Enum.GetValues(typeof(FileMenuStyle));

            this.cmbFileBtnApp.ValueList.DropDownResizeHandleStyle = DropDownResizeHandleStyle.DiagonalResize;
            // The items are added in the order the switch cases in
            // RetrieveFileBtnAppearanceBasedOnIndex expect: index 0 is the button appearance, 1
            // active and 2 hot-track.
            this.cmbFileBtnApp.ValueList.ValueListItems.Add(rm.GetString("FileMenuButtonAppearance"));
            this.cmbFileBtnApp.ValueList.ValueListItems.Add(rm.GetString("FileMenuButtonActiveAppearance"));
            this.cmbFileBtnApp.ValueList.ValueListItems.Add(rm.GetString("FileMenuButtonHotTrackAppearance"));

            this.cmbAppMenu2010App.ValueList.DropDownResizeHandleStyle = DropDownResizeHandleStyle.DiagonalResize;
            // Order matches RetrieveAppMenu2010AppearanceBasedOnIndex: header, navigation menu,
            // then content area.
            this.cmbAppMenu2010App.ValueList.ValueListItems.Add(rm.GetString("AppMenu2010HeaderAppearance"));
            this.cmbAppMenu2010App.ValueList.ValueListItems.Add(rm.GetString("AppMenu2010NavigationMenuAppearance"));
            this.cmbAppMenu2010App.ValueList.ValueListItems.Add(rm.GetString("AppMenu2010ContentAreaAppearance"));

            // These initial selections match the ribbon's starting state: the designer's
            // Office2010 style and the 2010 application menu. Selecting index 0 in the two
            // appearance combos fills their property grids and labels.
            this.cmbStyle.Value = ToolbarStyle.Office2010;
            this.cmbFileMenu.Value = FileMenuStyle.ApplicationMenu2010;
            this.cmbFileBtnApp.SelectedIndex = 0;
            this.cmbAppMenu2010App.SelectedIndex = 0;
        }

        #region Event handlers

        /// <summary>
        /// Runs InitializeRibbon inside a manager update block, and only then sets up the
        /// side-panel controls.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            // BeginUpdate batches the many tool and tab additions. The finally block makes sure
            // EndUpdate runs even if ribbon setup throws, so the manager is not left suspended.
            this.ultraToolbarsManager1.BeginUpdate();

            try
            {
                // initialize the ribbon that lives on this form
                this.InitializeRibbon();
            }
            finally
            {
                this.ultraToolbarsManager1.EndUpdate();
            }

            // Runs after the ribbon exists, because it reads QuickAccessToolbar.Location and the
            // combo handlers it can trigger write to Ribbon properties.
            this.InitializeSampleControls();
        }

        private void cboColorScheme_SelectionChanged(object sender, EventArgs e)
        {
            // The cast requires the combo value to be an Office2010ColorScheme, as
            // InitializeSampleControls loads it.
            Office2010ColorTable.ColorScheme = (Office2010ColorScheme)this.cboColorScheme.Value;
        }

        private void cboQatPosition_SelectionChanged(object sender, EventArgs e)
        {
            // Moves the quick-access toolbar to the chosen QuickAccessToolbarLocation.
            this.ultraToolbarsManager1.Ribbon.QuickAccessToolbar.Location = (QuickAccessToolbarLocation)this.cboQatPosition.Value;
        }

        private void cmbStyle_SelectionChanged(object sender, EventArgs e)
        {
            // Set before Style is changed on the next line.
            this.ultraToolbarsManager1.Office2007UICompatibility = false;
            this.ultraToolbarsManager1.Style = (ToolbarStyle)this.cmbStyle.Value;
            // For Office2010 and ScenicRibbon the custom button image is cleared. For every other
            // style the cached icon is applied.
            if (this.ultraToolbarsManager1.Style == ToolbarStyle.Office2010 ||
                this.ultraToolbarsManager1.Style == ToolbarStyle.ScenicRibbon)
            {
                this.ultraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = null;
            }
            else
            {
                // The resource is looked up in the assembly under Form1's namespace. The Image
                // is loaded once and reused on later switches to a style other than Office2010 or ScenicRibbon.
                if (this.applicationMenuButtonImage == null)
                    this.applicationMenuButtonImage = Image.FromStream(typeof(Form1).Assembly.GetManifestResourceStream(typeof(Form1), "ig_office_icon.png"));
                // The image comes from the cached field, so repeated switches, for example
                // Office2007 then Office2003, load the resource stream only once.
                Image img = this.applicationMenuButtonImage; this.ultraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = img;
            }
        }

        private void cmbFileMenu_SelectionChanged(object sender, EventArgs e)
        {
            // Decides which of the two application menus built in InitializeRibbon the file button
            // opens.
            this.ultraToolbarsManager1.Ribbon.FileMenuStyle = (FileMenuStyle)this.cmbFileMenu.Value;
        }

        private void chkMinimizeRibbon_CheckedChanged(object sender, EventArgs e)
        {
            // The two branches amount to IsMinimized following the check box state.
            if (this.chkMinimizeRibbon.Checked)
            {
                // collapse the tabs on the ribbon to show only their captions
                this.ultraToolbarsManager1.Ribbon.IsMinimized = true;
            }
            else
            {
                // restore the tabs on the ribbon to their normal state
                this.ultraToolbarsManager1.Ribbon.IsMinimized = false;
            }
        }

        private void cmbFileBtnApp_SelectionChanged(object sender, EventArgs e)
        {
            string description;
            UltraComboEditor combo = (UltraComboEditor)sender;
            // SelectedIndex drives the choice, so the combo's item order must match the helper's
            // switch cases.
            AppearanceBase appearance = RetrieveFileBtnAppearanceBasedOnIndex(combo.SelectedIndex, out description);
            
            // The grid edits the live appearance object, so changes made in it show on the ribbon
            // at once.
            this.pgFileMenuBtnApp.SelectedObject = appearance;

            this.lblFileBtnAppDesc.Text = description;
        }

        private void cmbAppMenu2010App_SelectionChanged(object sender, EventArgs e)
        {
            string description;
            UltraComboEditor combo = (UltraComboEditor)sender;
            // Same flow as the file button handler, using the 2010 menu helper and its own grid
            // and label.
            AppearanceBase appearance = RetrieveAppMenu2010AppearanceBasedOnIndex(combo.SelectedIndex, out description);

            this.pgAppMenu2010App.SelectedObject = appearance;

            this.lblAppMenu2010AppDesc.Text = description;
        }

        private void btnDisplayAppMenu2010_Click(object sender, EventArgs e)
        {
            // Opening the menu from code still raises BeforeApplicationMenu2010Displayed, so the
            // month view content is selected here as well.
            this.ultraToolbarsManager1.Ribbon.ApplicationMenu2010.DropDown();
        }

        private void ultraToolbarsManager1_BeforeApplicationMenu2010Displayed(object sender, BeforeApplicationMenu2010DisplayedEventArgs e)
        {
            // On every opening, the content area starts on the container tool that hosts
            // ultraMonthViewMulti1. The key must match the one used in
            // InitializeApplicationMenu2010, and the cast needs that tool to be a PopupToolBase.
            e.ActiveContentTool = (PopupToolBase)this.ultraToolbarsManager1.Ribbon.ApplicationMenu2010.NavigationMenu.Tools["PopupControlContainerTool"];
        }

        #endregion Event handlers
    }
}

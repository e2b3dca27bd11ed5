/*
 * Runs a demo window whose tree, list, property grid, text and web browser controls sit in panes
 * managed by an UltraDockManager, and lets the user change the manager's settings through menus
 * and combo boxes. On load the form saves the starting layout to a memory stream in binary form,
 * fills each combo from the enum type of a manager property, and sets the menu check marks from
 * the manager. The Reset menu item reloads that saved stream and repeats both steps. Pane events
 * and mouse enter/leave events raised by the manager are written to two list boxes, each only
 * while its menu item is checked. Changes to the manager's properties queue a later refresh of the
 * combos and menus through BeginInvoke, layouts can be saved to or loaded from XML files, and
 * panes cannot be docked into the dock area keyed "FillDockArea".
 */
using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Windows.Forms;
using System.IO;
using System.Text;

using Infragistics.Win.UltraWinDock;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabs;

using AxSHDocVw;
using UltraDockingDemo.Properties;

namespace UltraDockingDemo
{
	public class MainDialog : System.Windows.Forms.Form
	{
		#region Variables

		private System.Windows.Forms.ImageList imageListPanes;
		private System.Windows.Forms.PropertyGrid property1;
		private System.Windows.Forms.TreeView treeSolutionExplorer;
		private System.Windows.Forms.TreeView treeServerExplorer;
		private System.Windows.Forms.TreeView treeClassView;
		private System.Windows.Forms.RichTextBox textCommand;
		private System.Windows.Forms.ColumnHeader columnHeader1;
		private System.Windows.Forms.ColumnHeader columnHeader2;
		private System.Windows.Forms.ColumnHeader columnHeader3;
		private System.Windows.Forms.ColumnHeader columnHeader4;
		private System.Windows.Forms.ListView listViewTaskList;
		private System.Windows.Forms.ImageList imageListControls;
		private System.Windows.Forms.ListView listviewToolBox1;
		private System.Windows.Forms.ListView listViewToolbox2;
		private System.Windows.Forms.ColumnHeader columnHeader5;
		private System.Windows.Forms.ColumnHeader columnHeader6;
		private System.Windows.Forms.ColumnHeader columnHeader9;
		private System.Windows.Forms.ListView listViewPendingCheckins;
		/// <summary>
		/// Empty panel inside panelBrowser that receives the web browser control created by
		/// InitializeWebBrowser.
		/// </summary>
		private System.Windows.Forms.Panel webBrowserPlaceHolder;
		private System.Windows.Forms.Panel panelBrowser;
		private System.Windows.Forms.ComboBox comboWebBrowserAddress;
		/// <summary>
		/// Owns every pane shown on the form; all menu items, combos and log handlers read or write
		/// its properties and events.
		/// </summary>
		private UltraDockManager ultraDockManager1;
		private UnpinnedTabArea _Form1UnpinnedTabAreaLeft;
		private UnpinnedTabArea _Form1UnpinnedTabAreaRight;
		private UnpinnedTabArea _Form1UnpinnedTabAreaTop;
		private UnpinnedTabArea _Form1UnpinnedTabAreaBottom;
		private AutoHideControl _Form1AutoHideControl;
		private WindowDockingArea windowDockingArea1;
		private DockableWindow dockableWindow1;
		private DockableWindow dockableWindow2;
		private DockableWindow dockableWindow3;
		private WindowDockingArea windowDockingArea2;
		private DockableWindow dockableWindow4;
		private DockableWindow dockableWindow5;
		private DockableWindow dockableWindow6;
		private WindowDockingArea windowDockingArea3;
		private DockableWindow dockableWindow7;
		private DockableWindow dockableWindow8;
		private WindowDockingArea windowDockingArea4;
		private DockableWindow dockableWindow9;
		private WindowDockingArea windowDockingArea5;
		private DockableWindow dockableWindow10;
		private System.Windows.Forms.MainMenu mainMenu1;
		private System.Windows.Forms.MenuItem menuItemFile;
		private System.Windows.Forms.MenuItem menuItemTools;
		private System.Windows.Forms.MenuItem menuItemSupportThemes;
		private System.Windows.Forms.MenuItem menuItemLogEvents;
		private System.Windows.Forms.MenuItem menuItemLogMouseEvents;
		private System.Windows.Forms.ListBox listBoxMouseEvents;
		private System.Windows.Forms.PropertyGrid propertyGrid1;
		private System.Windows.Forms.SaveFileDialog saveFileDialog1;
		private System.Windows.Forms.OpenFileDialog openFileDialog1;
		private System.Windows.Forms.MenuItem menuItemSaveLayout;
		private System.Windows.Forms.MenuItem menuItemLoadLayout;
		private System.Windows.Forms.MenuItem menuItemSeparator;
		private System.Windows.Forms.MenuItem menuItemShow;
		private System.Windows.Forms.MenuItem menuItemDisabledButtons;
		private System.Windows.Forms.MenuItem menuItemShowClose;
		private System.Windows.Forms.MenuItem menuItemShowMaximize;
		private System.Windows.Forms.MenuItem menuItemShowMinimize;
		private System.Windows.Forms.MenuItem menuItemShowPin;
		private System.Windows.Forms.MenuItem menuItemWindow;
		private System.Windows.Forms.MenuItem menuItemShowAll;
		private System.Windows.Forms.MenuItem menuItemHideAll;
		private System.Windows.Forms.MenuItem menuItemPinAll;
		private System.Windows.Forms.MenuItem menuItemUnpinAll;
		private System.Windows.Forms.ContextMenu contextMenuListbox;
		private System.Windows.Forms.MenuItem menuItemClearListbox;
		private System.Windows.Forms.MenuItem menuItemReset;
		private System.Windows.Forms.MenuItem menuItemAlphablend;
		private System.Windows.Forms.Panel pnlBasicProps;
		private System.Windows.Forms.Label labelWindowStyle;
		private System.Windows.Forms.ComboBox comboBoxWindowStyle;
		private System.Windows.Forms.Label labelDragWindowStyle;
		private System.Windows.Forms.ComboBox comboBoxDragWindowStyle;
		private System.Windows.Forms.Label labelCaptionButtonStyle;
		private System.Windows.Forms.ComboBox comboBoxCaptionButtonStyle;
		private System.Windows.Forms.ComboBox comboBoxTabStyle;
		private System.Windows.Forms.Label labelTabStyle;
		private System.Windows.Forms.Label labelTabSizing;
		private System.Windows.Forms.ComboBox comboBoxTabSizing;
		private System.Windows.Forms.ComboBox comboBoxCloseButtonBehavior;
		private System.Windows.Forms.Label labelCloseButtonBehavior;
		private System.Windows.Forms.Label labelPinBtnBehavior;
		private System.Windows.Forms.ComboBox comboBoxPinBtnBehavior;
		private System.Windows.Forms.Label labelPaneBorderStyle;
		private System.Windows.Forms.ComboBox comboBoxPaneBorderStyle;
		private System.Windows.Forms.ListBox listBoxEvents;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;
		private DockableWindow dockableWindow11;
		private DockableWindow dockableWindow12;
		private DockableWindow dockableWindow13;
		private WindowDockingArea windowDockingArea8;
		private DockableWindow dockableWindow14;
        /// <summary>
        /// Binary snapshot of the dock layout taken in Form1_Load; Reset reads it and Dispose
        /// closes it.
        /// </summary>
        private MemoryStream memoryStream;
        private IAsyncResult refreshPropertiesInvoke = null;

		/// <summary>
		/// Builds the ActiveX browser at run time instead of in InitializeComponent, restores its
		/// saved OcxState from the form's resources, hooks NavigateComplete2 so visited addresses
		/// reach the address combo, and places it in webBrowserPlaceHolder, which must already
		/// exist.
		/// </summary>
		private void InitializeWebBrowser()
		{
			// Looks up resources for the MainDialog type, where the browser's saved state is
			// stored under "axWebBrowser1.OcxState".
			System.Resources.ResourceManager resManager = new System.Resources.ResourceManager(typeof(MainDialog));
            this.axWebBrowser1 = new AxSHDocVw.AxWebBrowser();
			((System.ComponentModel.ISupportInitialize)(this.axWebBrowser1)).BeginInit();
			// ContainingControl and OcxState are assigned between BeginInit and EndInit so the
			// ActiveX control is set up with them before it is created.
			this.axWebBrowser1.ContainingControl = this;
            this.axWebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.axWebBrowser1.Enabled = true;
            this.axWebBrowser1.Location = new System.Drawing.Point(0, 21);
			this.axWebBrowser1.OcxState = ((System.Windows.Forms.AxHost.State)(resManager.GetObject("axWebBrowser1.OcxState")));
            this.axWebBrowser1.Size = new System.Drawing.Size(330, 21);
            this.axWebBrowser1.NavigateComplete2 += new AxSHDocVw.DWebBrowserEvents2_NavigateComplete2EventHandler(this.axWebBrowser1_NavigateComplete2);
			((System.ComponentModel.ISupportInitialize)(this.axWebBrowser1)).EndInit();

            // Adding the browser to the placeholder docks it there with DockStyle.Fill, so it
            // resizes along with the browser pane.
            this.webBrowserPlaceHolder.Controls.Add(this.axWebBrowser1);
		}

		/// <summary>
		/// Stays null until the constructor calls InitializeWebBrowser; the address combo and
		/// navigation handlers use it afterwards.
		/// </summary>
		AxSHDocVw.AxWebBrowser axWebBrowser1;

		#endregion Variables

		/// <summary>
		/// InitializeWebBrowser must run after InitializeComponent, because it adds the browser to
		/// webBrowserPlaceHolder, which InitializeComponent creates.
		/// </summary>
		public MainDialog()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			this.InitializeWebBrowser();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// The layout snapshot is closed only on an explicit dispose and the field is set to
			// null, which makes a later Reset return early.
			if( disposing )
			{
				if (this.memoryStream != null) 
				{
					this.memoryStream.Close();
					this.memoryStream = null;
				}
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainDialog));
			Infragistics.Win.UltraWinDock.DockAreaPane dockAreaPane1 = new Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, new System.Guid("9a6a6969-b1c0-439b-8d35-89b4e732d0e3"));
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane1 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("68375033-c98a-4fa4-bfe6-5d756db09be3"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("9a6a6969-b1c0-439b-8d35-89b4e732d0e3"), -1);
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockableGroupPane dockableGroupPane1 = new Infragistics.Win.UltraWinDock.DockableGroupPane(new System.Guid("fcde3930-5ca4-4df1-9dc3-fc18f568028b"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("9a6a6969-b1c0-439b-8d35-89b4e732d0e3"), -1);
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane2 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("f20b49fa-5dad-4785-934b-df0a953af287"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("fcde3930-5ca4-4df1-9dc3-fc18f568028b"), -1);
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane3 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("1a7503ce-177f-4c57-8f85-6ad12a4a66ba"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("fcde3930-5ca4-4df1-9dc3-fc18f568028b"), -1);
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockAreaPane dockAreaPane2 = new Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, new System.Guid("4fa3b8dd-1123-4bac-96be-86eede7833c0"));
			Infragistics.Win.UltraWinDock.DockableGroupPane dockableGroupPane2 = new Infragistics.Win.UltraWinDock.DockableGroupPane(new System.Guid("7eb28cb0-b747-4678-aa88-55e84bee6816"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("4fa3b8dd-1123-4bac-96be-86eede7833c0"), -1);
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane4 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("16ac2a5d-7b08-4c4a-961b-15ac76ba913e"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("7eb28cb0-b747-4678-aa88-55e84bee6816"), -1);
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane5 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("e5530a50-99a2-4108-b95e-b5a955a22c2f"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("7eb28cb0-b747-4678-aa88-55e84bee6816"), -1);
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane6 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("e16a8014-d41f-48bb-9158-22529bdd3e64"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("4fa3b8dd-1123-4bac-96be-86eede7833c0"), -1);
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockAreaPane dockAreaPane3 = new Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, new System.Guid("e89a19ee-133a-41b6-b6a9-ef55b3e40c1a"));
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane7 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("4460ec07-b273-486a-a526-6a108a864b38"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("e89a19ee-133a-41b6-b6a9-ef55b3e40c1a"), -1);
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane8 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("4fad5c9d-7edf-457f-b475-4cccf871c3ca"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("e89a19ee-133a-41b6-b6a9-ef55b3e40c1a"), -1);
			Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockAreaPane dockAreaPane4 = new Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, new System.Guid("0cd6f9e0-f177-49cf-9316-abc330a5e75e"));
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane9 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("6db16e02-e806-4066-8dc7-43f685be9846"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("0cd6f9e0-f177-49cf-9316-abc330a5e75e"), -1);
			Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockAreaPane dockAreaPane5 = new Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, new System.Guid("8bbbcee5-d9b9-4711-867f-1b81397929f8"));
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane10 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("24d635fb-cf13-4169-9e02-f27038c39213"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("8bbbcee5-d9b9-4711-867f-1b81397929f8"), -1);
			Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockAreaPane dockAreaPane6 = new Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, new System.Guid("79f58c9c-2cbb-440a-bc4f-81113bc5f49d"));
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane11 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("e0ffe8f1-ecd8-4308-864b-570ddcfdef71"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("79f58c9c-2cbb-440a-bc4f-81113bc5f49d"), -1);
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane12 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("b7fb31ed-7c8b-48ba-8a08-681a86add8d4"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("79f58c9c-2cbb-440a-bc4f-81113bc5f49d"), -1);
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane13 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("14160269-71f5-442f-b62e-9cf96bab2d8d"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("79f58c9c-2cbb-440a-bc4f-81113bc5f49d"), -1);
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane14 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("f7c32990-eb84-4bbb-9616-865e58ff45b5"), new System.Guid("00000000-0000-0000-0000-000000000000"), -1, new System.Guid("79f58c9c-2cbb-440a-bc4f-81113bc5f49d"), -1);
			this.treeServerExplorer = new System.Windows.Forms.TreeView();
			this.listviewToolBox1 = new System.Windows.Forms.ListView();
			this.imageListControls = new System.Windows.Forms.ImageList(this.components);
			this.listViewToolbox2 = new System.Windows.Forms.ListView();
			this.treeSolutionExplorer = new System.Windows.Forms.TreeView();
			this.treeClassView = new System.Windows.Forms.TreeView();
			this.property1 = new System.Windows.Forms.PropertyGrid();
			this.textCommand = new System.Windows.Forms.RichTextBox();
			this.listViewTaskList = new System.Windows.Forms.ListView();
			this.columnHeader1 = new System.Windows.Forms.ColumnHeader();
			this.columnHeader2 = new System.Windows.Forms.ColumnHeader();
			this.columnHeader3 = new System.Windows.Forms.ColumnHeader();
			this.columnHeader4 = new System.Windows.Forms.ColumnHeader();
			this.listViewPendingCheckins = new System.Windows.Forms.ListView();
			this.columnHeader5 = new System.Windows.Forms.ColumnHeader();
			this.columnHeader6 = new System.Windows.Forms.ColumnHeader();
			this.columnHeader9 = new System.Windows.Forms.ColumnHeader();
			this.panelBrowser = new System.Windows.Forms.Panel();
			this.webBrowserPlaceHolder = new System.Windows.Forms.Panel();
			this.comboWebBrowserAddress = new System.Windows.Forms.ComboBox();
			this.pnlBasicProps = new System.Windows.Forms.Panel();
			this.labelWindowStyle = new System.Windows.Forms.Label();
			this.comboBoxWindowStyle = new System.Windows.Forms.ComboBox();
			this.labelDragWindowStyle = new System.Windows.Forms.Label();
			this.comboBoxDragWindowStyle = new System.Windows.Forms.ComboBox();
			this.labelCaptionButtonStyle = new System.Windows.Forms.Label();
			this.comboBoxCaptionButtonStyle = new System.Windows.Forms.ComboBox();
			this.comboBoxTabStyle = new System.Windows.Forms.ComboBox();
			this.labelTabStyle = new System.Windows.Forms.Label();
			this.labelTabSizing = new System.Windows.Forms.Label();
			this.comboBoxTabSizing = new System.Windows.Forms.ComboBox();
			this.comboBoxCloseButtonBehavior = new System.Windows.Forms.ComboBox();
			this.labelCloseButtonBehavior = new System.Windows.Forms.Label();
			this.labelPinBtnBehavior = new System.Windows.Forms.Label();
			this.comboBoxPinBtnBehavior = new System.Windows.Forms.ComboBox();
			this.labelPaneBorderStyle = new System.Windows.Forms.Label();
			this.comboBoxPaneBorderStyle = new System.Windows.Forms.ComboBox();
			this.listBoxEvents = new System.Windows.Forms.ListBox();
			this.contextMenuListbox = new System.Windows.Forms.ContextMenu();
			this.menuItemClearListbox = new System.Windows.Forms.MenuItem();
			this.listBoxMouseEvents = new System.Windows.Forms.ListBox();
			this.propertyGrid1 = new System.Windows.Forms.PropertyGrid();
			this.imageListPanes = new System.Windows.Forms.ImageList(this.components);
			this.ultraDockManager1 = new Infragistics.Win.UltraWinDock.UltraDockManager(this.components);
			this._Form1UnpinnedTabAreaLeft = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._Form1UnpinnedTabAreaRight = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._Form1UnpinnedTabAreaTop = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._Form1UnpinnedTabAreaBottom = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._Form1AutoHideControl = new Infragistics.Win.UltraWinDock.AutoHideControl();
			this.dockableWindow2 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow3 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow4 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow1 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow10 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow5 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow6 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow7 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow9 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.windowDockingArea1 = new Infragistics.Win.UltraWinDock.WindowDockingArea();
			this.windowDockingArea2 = new Infragistics.Win.UltraWinDock.WindowDockingArea();
			this.windowDockingArea3 = new Infragistics.Win.UltraWinDock.WindowDockingArea();
			this.dockableWindow8 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.windowDockingArea4 = new Infragistics.Win.UltraWinDock.WindowDockingArea();
			this.windowDockingArea5 = new Infragistics.Win.UltraWinDock.WindowDockingArea();
			this.dockableWindow11 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.mainMenu1 = new System.Windows.Forms.MainMenu(this.components);
			this.menuItemFile = new System.Windows.Forms.MenuItem();
			this.menuItemSaveLayout = new System.Windows.Forms.MenuItem();
			this.menuItemLoadLayout = new System.Windows.Forms.MenuItem();
			this.menuItemTools = new System.Windows.Forms.MenuItem();
			this.menuItemAlphablend = new System.Windows.Forms.MenuItem();
			this.menuItemSupportThemes = new System.Windows.Forms.MenuItem();
			this.menuItemLogEvents = new System.Windows.Forms.MenuItem();
			this.menuItemLogMouseEvents = new System.Windows.Forms.MenuItem();
			this.menuItemSeparator = new System.Windows.Forms.MenuItem();
			this.menuItemShow = new System.Windows.Forms.MenuItem();
			this.menuItemDisabledButtons = new System.Windows.Forms.MenuItem();
			this.menuItemShowClose = new System.Windows.Forms.MenuItem();
			this.menuItemShowMaximize = new System.Windows.Forms.MenuItem();
			this.menuItemShowMinimize = new System.Windows.Forms.MenuItem();
			this.menuItemShowPin = new System.Windows.Forms.MenuItem();
			this.menuItemReset = new System.Windows.Forms.MenuItem();
			this.menuItemWindow = new System.Windows.Forms.MenuItem();
			this.menuItemShowAll = new System.Windows.Forms.MenuItem();
			this.menuItemHideAll = new System.Windows.Forms.MenuItem();
			this.menuItemPinAll = new System.Windows.Forms.MenuItem();
			this.menuItemUnpinAll = new System.Windows.Forms.MenuItem();
			this.saveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
			this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
			this.dockableWindow12 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow13 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.windowDockingArea8 = new Infragistics.Win.UltraWinDock.WindowDockingArea();
			this.dockableWindow14 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.panelBrowser.SuspendLayout();
			this.pnlBasicProps.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraDockManager1)).BeginInit();
			this._Form1AutoHideControl.SuspendLayout();
			this.dockableWindow2.SuspendLayout();
			this.dockableWindow3.SuspendLayout();
			this.dockableWindow4.SuspendLayout();
			this.dockableWindow1.SuspendLayout();
			this.dockableWindow10.SuspendLayout();
			this.dockableWindow5.SuspendLayout();
			this.dockableWindow6.SuspendLayout();
			this.dockableWindow7.SuspendLayout();
			this.dockableWindow9.SuspendLayout();
			this.windowDockingArea1.SuspendLayout();
			this.windowDockingArea2.SuspendLayout();
			this.windowDockingArea3.SuspendLayout();
			this.dockableWindow8.SuspendLayout();
			this.windowDockingArea5.SuspendLayout();
			this.dockableWindow11.SuspendLayout();
			this.dockableWindow12.SuspendLayout();
			this.dockableWindow13.SuspendLayout();
			this.windowDockingArea8.SuspendLayout();
			this.dockableWindow14.SuspendLayout();
			this.SuspendLayout();
			// 
			// treeServerExplorer
			// 
			resources.ApplyResources(this.treeServerExplorer, "treeServerExplorer");
			this.treeServerExplorer.Name = "treeServerExplorer";
			this.treeServerExplorer.Nodes.AddRange(new System.Windows.Forms.TreeNode[] {
            ((System.Windows.Forms.TreeNode)(resources.GetObject("treeServerExplorer.Nodes"))),
            ((System.Windows.Forms.TreeNode)(resources.GetObject("treeServerExplorer.Nodes1")))});
			// 
			// listviewToolBox1
			// 
			resources.ApplyResources(this.listviewToolBox1, "listviewToolBox1");
			this.listviewToolBox1.Items.AddRange(new System.Windows.Forms.ListViewItem[] {
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items1"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items2"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items3"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items4"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items5"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items6"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items7"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items8"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items9"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items10"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items11"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items12"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items13"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items14"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items15"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items16"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items17"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items18"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items19"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listviewToolBox1.Items20")))});
			this.listviewToolBox1.LargeImageList = this.imageListControls;
			this.listviewToolBox1.Name = "listviewToolBox1";
			this.listviewToolBox1.SmallImageList = this.imageListControls;
			this.listviewToolBox1.UseCompatibleStateImageBehavior = false;
			this.listviewToolBox1.View = System.Windows.Forms.View.SmallIcon;
			// 
			// imageListControls
			// 
			this.imageListControls.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageListControls.ImageStream")));
			this.imageListControls.TransparentColor = System.Drawing.Color.Transparent;
			this.imageListControls.Images.SetKeyName(0, "");
			this.imageListControls.Images.SetKeyName(1, "");
			this.imageListControls.Images.SetKeyName(2, "");
			this.imageListControls.Images.SetKeyName(3, "");
			this.imageListControls.Images.SetKeyName(4, "");
			this.imageListControls.Images.SetKeyName(5, "");
			this.imageListControls.Images.SetKeyName(6, "");
			this.imageListControls.Images.SetKeyName(7, "");
			this.imageListControls.Images.SetKeyName(8, "");
			this.imageListControls.Images.SetKeyName(9, "");
			this.imageListControls.Images.SetKeyName(10, "");
			this.imageListControls.Images.SetKeyName(11, "");
			this.imageListControls.Images.SetKeyName(12, "");
			this.imageListControls.Images.SetKeyName(13, "");
			this.imageListControls.Images.SetKeyName(14, "");
			this.imageListControls.Images.SetKeyName(15, "");
			this.imageListControls.Images.SetKeyName(16, "");
			this.imageListControls.Images.SetKeyName(17, "");
			this.imageListControls.Images.SetKeyName(18, "");
			this.imageListControls.Images.SetKeyName(19, "");
			this.imageListControls.Images.SetKeyName(20, "");
			// 
			// listViewToolbox2
			// 
			resources.ApplyResources(this.listViewToolbox2, "listViewToolbox2");
			this.listViewToolbox2.Items.AddRange(new System.Windows.Forms.ListViewItem[] {
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items1"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items2"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items3"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items4"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items5"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items6"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items7"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items8"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items9"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items10"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items11"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items12"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items13"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items14"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items15"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items16"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items17"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items18"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items19"))),
            ((System.Windows.Forms.ListViewItem)(resources.GetObject("listViewToolbox2.Items20")))});
			this.listViewToolbox2.LargeImageList = this.imageListControls;
			this.listViewToolbox2.Name = "listViewToolbox2";
			this.listViewToolbox2.SmallImageList = this.imageListControls;
			this.listViewToolbox2.UseCompatibleStateImageBehavior = false;
			// 
			// treeSolutionExplorer
			// 
			resources.ApplyResources(this.treeSolutionExplorer, "treeSolutionExplorer");
			this.treeSolutionExplorer.Name = "treeSolutionExplorer";
			this.treeSolutionExplorer.Nodes.AddRange(new System.Windows.Forms.TreeNode[] {
            ((System.Windows.Forms.TreeNode)(resources.GetObject("treeSolutionExplorer.Nodes")))});
			// 
			// treeClassView
			// 
			resources.ApplyResources(this.treeClassView, "treeClassView");
			this.treeClassView.Name = "treeClassView";
			this.treeClassView.Nodes.AddRange(new System.Windows.Forms.TreeNode[] {
            ((System.Windows.Forms.TreeNode)(resources.GetObject("treeClassView.Nodes"))),
            ((System.Windows.Forms.TreeNode)(resources.GetObject("treeClassView.Nodes1")))});
			// 
			// property1
			// 
			resources.ApplyResources(this.property1, "property1");
			this.property1.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.property1.Name = "property1";
			this.property1.PropertySort = System.Windows.Forms.PropertySort.Alphabetical;
			// 
			// textCommand
			// 
			resources.ApplyResources(this.textCommand, "textCommand");
			this.textCommand.Name = "textCommand";
			// 
			// listViewTaskList
			// 
			resources.ApplyResources(this.listViewTaskList, "listViewTaskList");
			this.listViewTaskList.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.columnHeader1,
            this.columnHeader2,
            this.columnHeader3,
            this.columnHeader4});
			this.listViewTaskList.Name = "listViewTaskList";
			this.listViewTaskList.UseCompatibleStateImageBehavior = false;
			this.listViewTaskList.View = System.Windows.Forms.View.Details;
			// 
			// columnHeader1
			// 
			resources.ApplyResources(this.columnHeader1, "columnHeader1");
			// 
			// columnHeader2
			// 
			resources.ApplyResources(this.columnHeader2, "columnHeader2");
			// 
			// columnHeader3
			// 
			resources.ApplyResources(this.columnHeader3, "columnHeader3");
			// 
			// columnHeader4
			// 
			resources.ApplyResources(this.columnHeader4, "columnHeader4");
			// 
			// listViewPendingCheckins
			// 
			resources.ApplyResources(this.listViewPendingCheckins, "listViewPendingCheckins");
			this.listViewPendingCheckins.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.columnHeader5,
            this.columnHeader6,
            this.columnHeader9});
			this.listViewPendingCheckins.Name = "listViewPendingCheckins";
			this.listViewPendingCheckins.UseCompatibleStateImageBehavior = false;
			this.listViewPendingCheckins.View = System.Windows.Forms.View.Details;
			// 
			// columnHeader5
			// 
			resources.ApplyResources(this.columnHeader5, "columnHeader5");
			// 
			// columnHeader6
			// 
			resources.ApplyResources(this.columnHeader6, "columnHeader6");
			// 
			// columnHeader9
			// 
			resources.ApplyResources(this.columnHeader9, "columnHeader9");
			// 
			// panelBrowser
			// 
			resources.ApplyResources(this.panelBrowser, "panelBrowser");
			this.panelBrowser.Controls.Add(this.webBrowserPlaceHolder);
			this.panelBrowser.Controls.Add(this.comboWebBrowserAddress);
			this.panelBrowser.Name = "panelBrowser";
			// 
			// webBrowserPlaceHolder
			// 
			resources.ApplyResources(this.webBrowserPlaceHolder, "webBrowserPlaceHolder");
			this.webBrowserPlaceHolder.Name = "webBrowserPlaceHolder";
			// 
			// comboWebBrowserAddress
			// 
			resources.ApplyResources(this.comboWebBrowserAddress, "comboWebBrowserAddress");
			this.comboWebBrowserAddress.Name = "comboWebBrowserAddress";
			this.comboWebBrowserAddress.KeyDown += new System.Windows.Forms.KeyEventHandler(this.comboWebBrowserAddress_KeyDown);
			// 
			// pnlBasicProps
			// 
			resources.ApplyResources(this.pnlBasicProps, "pnlBasicProps");
			this.pnlBasicProps.Controls.Add(this.labelWindowStyle);
			this.pnlBasicProps.Controls.Add(this.comboBoxWindowStyle);
			this.pnlBasicProps.Controls.Add(this.labelDragWindowStyle);
			this.pnlBasicProps.Controls.Add(this.comboBoxDragWindowStyle);
			this.pnlBasicProps.Controls.Add(this.labelCaptionButtonStyle);
			this.pnlBasicProps.Controls.Add(this.comboBoxCaptionButtonStyle);
			this.pnlBasicProps.Controls.Add(this.comboBoxTabStyle);
			this.pnlBasicProps.Controls.Add(this.labelTabStyle);
			this.pnlBasicProps.Controls.Add(this.labelTabSizing);
			this.pnlBasicProps.Controls.Add(this.comboBoxTabSizing);
			this.pnlBasicProps.Controls.Add(this.comboBoxCloseButtonBehavior);
			this.pnlBasicProps.Controls.Add(this.labelCloseButtonBehavior);
			this.pnlBasicProps.Controls.Add(this.labelPinBtnBehavior);
			this.pnlBasicProps.Controls.Add(this.comboBoxPinBtnBehavior);
			this.pnlBasicProps.Controls.Add(this.labelPaneBorderStyle);
			this.pnlBasicProps.Controls.Add(this.comboBoxPaneBorderStyle);
			this.pnlBasicProps.Name = "pnlBasicProps";
			// 
			// labelWindowStyle
			// 
			resources.ApplyResources(this.labelWindowStyle, "labelWindowStyle");
			this.labelWindowStyle.Name = "labelWindowStyle";
			// 
			// comboBoxWindowStyle
			// 
			resources.ApplyResources(this.comboBoxWindowStyle, "comboBoxWindowStyle");
			this.comboBoxWindowStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboBoxWindowStyle.Name = "comboBoxWindowStyle";
			this.comboBoxWindowStyle.SelectedIndexChanged += new System.EventHandler(this.comboSelectedItemChanged);
			// 
			// labelDragWindowStyle
			// 
			resources.ApplyResources(this.labelDragWindowStyle, "labelDragWindowStyle");
			this.labelDragWindowStyle.Name = "labelDragWindowStyle";
			// 
			// comboBoxDragWindowStyle
			// 
			resources.ApplyResources(this.comboBoxDragWindowStyle, "comboBoxDragWindowStyle");
			this.comboBoxDragWindowStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboBoxDragWindowStyle.Name = "comboBoxDragWindowStyle";
			this.comboBoxDragWindowStyle.SelectedIndexChanged += new System.EventHandler(this.comboSelectedItemChanged);
			// 
			// labelCaptionButtonStyle
			// 
			resources.ApplyResources(this.labelCaptionButtonStyle, "labelCaptionButtonStyle");
			this.labelCaptionButtonStyle.Name = "labelCaptionButtonStyle";
			// 
			// comboBoxCaptionButtonStyle
			// 
			resources.ApplyResources(this.comboBoxCaptionButtonStyle, "comboBoxCaptionButtonStyle");
			this.comboBoxCaptionButtonStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboBoxCaptionButtonStyle.Name = "comboBoxCaptionButtonStyle";
			this.comboBoxCaptionButtonStyle.SelectedIndexChanged += new System.EventHandler(this.comboSelectedItemChanged);
			// 
			// comboBoxTabStyle
			// 
			resources.ApplyResources(this.comboBoxTabStyle, "comboBoxTabStyle");
			this.comboBoxTabStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboBoxTabStyle.Name = "comboBoxTabStyle";
			this.comboBoxTabStyle.SelectedIndexChanged += new System.EventHandler(this.comboSelectedItemChanged);
			// 
			// labelTabStyle
			// 
			resources.ApplyResources(this.labelTabStyle, "labelTabStyle");
			this.labelTabStyle.Name = "labelTabStyle";
			// 
			// labelTabSizing
			// 
			resources.ApplyResources(this.labelTabSizing, "labelTabSizing");
			this.labelTabSizing.Name = "labelTabSizing";
			// 
			// comboBoxTabSizing
			// 
			resources.ApplyResources(this.comboBoxTabSizing, "comboBoxTabSizing");
			this.comboBoxTabSizing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboBoxTabSizing.Name = "comboBoxTabSizing";
			this.comboBoxTabSizing.SelectedIndexChanged += new System.EventHandler(this.comboSelectedItemChanged);
			// 
			// comboBoxCloseButtonBehavior
			// 
			resources.ApplyResources(this.comboBoxCloseButtonBehavior, "comboBoxCloseButtonBehavior");
			this.comboBoxCloseButtonBehavior.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboBoxCloseButtonBehavior.Name = "comboBoxCloseButtonBehavior";
			this.comboBoxCloseButtonBehavior.SelectedIndexChanged += new System.EventHandler(this.comboSelectedItemChanged);
			// 
			// labelCloseButtonBehavior
			// 
			resources.ApplyResources(this.labelCloseButtonBehavior, "labelCloseButtonBehavior");
			this.labelCloseButtonBehavior.Name = "labelCloseButtonBehavior";
			// 
			// labelPinBtnBehavior
			// 
			resources.ApplyResources(this.labelPinBtnBehavior, "labelPinBtnBehavior");
			this.labelPinBtnBehavior.Name = "labelPinBtnBehavior";
			// 
			// comboBoxPinBtnBehavior
			// 
			resources.ApplyResources(this.comboBoxPinBtnBehavior, "comboBoxPinBtnBehavior");
			this.comboBoxPinBtnBehavior.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboBoxPinBtnBehavior.Name = "comboBoxPinBtnBehavior";
			this.comboBoxPinBtnBehavior.SelectedIndexChanged += new System.EventHandler(this.comboSelectedItemChanged);
			// 
			// labelPaneBorderStyle
			// 
			resources.ApplyResources(this.labelPaneBorderStyle, "labelPaneBorderStyle");
			this.labelPaneBorderStyle.Name = "labelPaneBorderStyle";
			// 
			// comboBoxPaneBorderStyle
			// 
			resources.ApplyResources(this.comboBoxPaneBorderStyle, "comboBoxPaneBorderStyle");
			this.comboBoxPaneBorderStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboBoxPaneBorderStyle.Name = "comboBoxPaneBorderStyle";
			this.comboBoxPaneBorderStyle.SelectedIndexChanged += new System.EventHandler(this.comboSelectedItemChanged);
			// 
			// listBoxEvents
			// 
			resources.ApplyResources(this.listBoxEvents, "listBoxEvents");
			this.listBoxEvents.ContextMenu = this.contextMenuListbox;
			this.listBoxEvents.Name = "listBoxEvents";
			// 
			// contextMenuListbox
			// 
			this.contextMenuListbox.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItemClearListbox});
			resources.ApplyResources(this.contextMenuListbox, "contextMenuListbox");
			// 
			// menuItemClearListbox
			// 
			resources.ApplyResources(this.menuItemClearListbox, "menuItemClearListbox");
			this.menuItemClearListbox.Index = 0;
			this.menuItemClearListbox.Click += new System.EventHandler(this.menuItemClearListbox_Click);
			// 
			// listBoxMouseEvents
			// 
			resources.ApplyResources(this.listBoxMouseEvents, "listBoxMouseEvents");
			this.listBoxMouseEvents.ContextMenu = this.contextMenuListbox;
			this.listBoxMouseEvents.Name = "listBoxMouseEvents";
			// 
			// propertyGrid1
			// 
			resources.ApplyResources(this.propertyGrid1, "propertyGrid1");
			this.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.propertyGrid1.Name = "propertyGrid1";
			this.propertyGrid1.PropertySort = System.Windows.Forms.PropertySort.Alphabetical;
			this.propertyGrid1.ToolbarVisible = false;
			// 
			// imageListPanes
			// 
			this.imageListPanes.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageListPanes.ImageStream")));
			this.imageListPanes.TransparentColor = System.Drawing.Color.Silver;
			this.imageListPanes.Images.SetKeyName(0, "");
			this.imageListPanes.Images.SetKeyName(1, "");
			this.imageListPanes.Images.SetKeyName(2, "");
			this.imageListPanes.Images.SetKeyName(3, "");
			this.imageListPanes.Images.SetKeyName(4, "");
			this.imageListPanes.Images.SetKeyName(5, "");
			this.imageListPanes.Images.SetKeyName(6, "");
			this.imageListPanes.Images.SetKeyName(7, "");
			this.imageListPanes.Images.SetKeyName(8, "");
			this.imageListPanes.Images.SetKeyName(9, "");
			this.imageListPanes.Images.SetKeyName(10, "");
			this.imageListPanes.Images.SetKeyName(11, "");
			this.imageListPanes.Images.SetKeyName(12, "");
			this.imageListPanes.Images.SetKeyName(13, "");
			this.imageListPanes.Images.SetKeyName(14, "");
			this.imageListPanes.Images.SetKeyName(15, "");
			this.imageListPanes.Images.SetKeyName(16, "");
			// 
			// ultraDockManager1
			// 
			dockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup;
			dockAreaPane1.DockedBefore = new System.Guid("4fa3b8dd-1123-4bac-96be-86eede7833c0");
			dockableControlPane1.Control = this.treeServerExplorer;
			dockableControlPane1.OriginalControlBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
			appearance1.Image = "11";
			resources.ApplyResources(appearance1, "appearance1");
			dockableControlPane1.Settings.TabAppearance = appearance1;
			dockableControlPane1.Size = new System.Drawing.Size(204, 397);
			resources.ApplyResources(dockableControlPane1, "dockableControlPane1");
			dockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.SlidingGroup;
			dockableControlPane2.Control = this.listviewToolBox1;
			dockableControlPane2.OriginalControlBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
			dockableControlPane2.Size = new System.Drawing.Size(204, 354);
			resources.ApplyResources(dockableControlPane2, "dockableControlPane2");
			dockableControlPane3.Control = this.listViewToolbox2;
			dockableControlPane3.OriginalControlBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
			dockableControlPane3.Size = new System.Drawing.Size(204, 19);
			resources.ApplyResources(dockableControlPane3, "dockableControlPane3");
			dockableGroupPane1.Panes.AddRange(new Infragistics.Win.UltraWinDock.DockablePaneBase[] {
            dockableControlPane2,
            dockableControlPane3});
			appearance2.Image = "15";
			resources.ApplyResources(appearance2, "appearance2");
			dockableGroupPane1.Settings.TabAppearance = appearance2;
			dockableGroupPane1.Size = new System.Drawing.Size(204, 397);
			resources.ApplyResources(dockableGroupPane1, "dockableGroupPane1");
			dockAreaPane1.Panes.AddRange(new Infragistics.Win.UltraWinDock.DockablePaneBase[] {
            dockableControlPane1,
            dockableGroupPane1});
			dockAreaPane1.Size = new System.Drawing.Size(204, 417);
			resources.ApplyResources(dockAreaPane1, "dockAreaPane1");
			dockAreaPane2.DockedBefore = new System.Guid("e89a19ee-133a-41b6-b6a9-ef55b3e40c1a");
			dockableGroupPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup;
			dockableControlPane4.Control = this.treeSolutionExplorer;
			dockableControlPane4.OriginalControlBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
			appearance3.Image = "12";
			resources.ApplyResources(appearance3, "appearance3");
			dockableControlPane4.Settings.TabAppearance = appearance3;
			dockableControlPane4.Size = new System.Drawing.Size(120, 186);
			resources.ApplyResources(dockableControlPane4, "dockableControlPane4");
			dockableControlPane5.Control = this.treeClassView;
			dockableControlPane5.OriginalControlBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
			appearance4.Image = "0";
			resources.ApplyResources(appearance4, "appearance4");
			dockableControlPane5.Settings.TabAppearance = appearance4;
			dockableControlPane5.Size = new System.Drawing.Size(120, 186);
			resources.ApplyResources(dockableControlPane5, "dockableControlPane5");
			dockableGroupPane2.Panes.AddRange(new Infragistics.Win.UltraWinDock.DockablePaneBase[] {
            dockableControlPane4,
            dockableControlPane5});
			dockableGroupPane2.SelectedTabIndex = 1;
			dockableGroupPane2.Size = new System.Drawing.Size(120, 206);
			resources.ApplyResources(dockableGroupPane2, "dockableGroupPane2");
			dockableControlPane6.Control = this.property1;
			dockableControlPane6.OriginalControlBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
			appearance5.Image = "9";
			resources.ApplyResources(appearance5, "appearance5");
			dockableControlPane6.Settings.TabAppearance = appearance5;
			dockableControlPane6.Size = new System.Drawing.Size(120, 206);
			resources.ApplyResources(dockableControlPane6, "dockableControlPane6");
			dockAreaPane2.Panes.AddRange(new Infragistics.Win.UltraWinDock.DockablePaneBase[] {
            dockableGroupPane2,
            dockableControlPane6});
			dockAreaPane2.Size = new System.Drawing.Size(120, 417);
			resources.ApplyResources(dockAreaPane2, "dockAreaPane2");
			dockAreaPane3.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit;
			dockAreaPane3.DockedBefore = new System.Guid("0cd6f9e0-f177-49cf-9316-abc330a5e75e");
			dockableControlPane7.Control = this.textCommand;
			dockableControlPane7.OriginalControlBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
			appearance6.Image = "1";
			resources.ApplyResources(appearance6, "appearance6");
			dockableControlPane7.Settings.TabAppearance = appearance6;
			dockableControlPane7.Size = new System.Drawing.Size(167, 106);
			resources.ApplyResources(dockableControlPane7, "dockableControlPane7");
			dockableControlPane8.Control = this.listViewTaskList;
			dockableControlPane8.OriginalControlBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
			appearance7.Image = "14";
			resources.ApplyResources(appearance7, "appearance7");
			dockableControlPane8.Settings.TabAppearance = appearance7;
			dockableControlPane8.Size = new System.Drawing.Size(167, 106);
			resources.ApplyResources(dockableControlPane8, "dockableControlPane8");
			dockAreaPane3.Panes.AddRange(new Infragistics.Win.UltraWinDock.DockablePaneBase[] {
            dockableControlPane7,
            dockableControlPane8});
			dockAreaPane3.Size = new System.Drawing.Size(340, 106);
			resources.ApplyResources(dockAreaPane3, "dockAreaPane3");
			dockAreaPane4.DockedBefore = new System.Guid("8bbbcee5-d9b9-4711-867f-1b81397929f8");
			dockableControlPane9.Control = this.listViewPendingCheckins;
			dockableControlPane9.FlyoutSize = new System.Drawing.Size(-1, 100);
			dockableControlPane9.OriginalControlBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
			dockableControlPane9.Pinned = false;
			appearance8.Image = "8";
			resources.ApplyResources(appearance8, "appearance8");
			dockableControlPane9.Settings.TabAppearance = appearance8;
			dockableControlPane9.Size = new System.Drawing.Size(100, 100);
			resources.ApplyResources(dockableControlPane9, "dockableControlPane9");
			dockAreaPane4.Panes.AddRange(new Infragistics.Win.UltraWinDock.DockablePaneBase[] {
            dockableControlPane9});
			dockAreaPane4.Size = new System.Drawing.Size(370, 132);
			resources.ApplyResources(dockAreaPane4, "dockAreaPane4");
			dockAreaPane5.DockedBefore = new System.Guid("79f58c9c-2cbb-440a-bc4f-81113bc5f49d");
			dockableControlPane10.Control = this.panelBrowser;
			dockableControlPane10.OriginalControlBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
			appearance9.Image = "13";
			resources.ApplyResources(appearance9, "appearance9");
			dockableControlPane10.Settings.TabAppearance = appearance9;
			dockableControlPane10.Size = new System.Drawing.Size(100, 100);
			resources.ApplyResources(dockableControlPane10, "dockableControlPane10");
			dockAreaPane5.Panes.AddRange(new Infragistics.Win.UltraWinDock.DockablePaneBase[] {
            dockableControlPane10});
			dockAreaPane5.Size = new System.Drawing.Size(340, 64);
			resources.ApplyResources(dockAreaPane5, "dockAreaPane5");
			dockAreaPane6.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup;
			dockAreaPane6.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.False;
			dockAreaPane6.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False;
			dockAreaPane6.DefaultPaneSettings.AllowPin = Infragistics.Win.DefaultableBoolean.False;
			dockAreaPane6.DefaultPaneSettings.DoubleClickAction = Infragistics.Win.UltraWinDock.PaneDoubleClickAction.None;
			dockAreaPane6.GroupSettings.TabSizing = Infragistics.Win.UltraWinTabs.TabSizing.Justified;
			dockAreaPane6.Key = "FillDockArea";
			dockableControlPane11.Control = this.pnlBasicProps;
			dockableControlPane11.OriginalControlBounds = new System.Drawing.Rectangle(188, 268, 368, 196);
			dockableControlPane11.Size = new System.Drawing.Size(340, 232);
			resources.ApplyResources(dockableControlPane11, "dockableControlPane11");
			dockableControlPane12.Control = this.listBoxEvents;
			dockableControlPane12.OriginalControlBounds = new System.Drawing.Rectangle(-24, 20, 366, 193);
			dockableControlPane12.Size = new System.Drawing.Size(340, 232);
			resources.ApplyResources(dockableControlPane12, "dockableControlPane12");
			dockableControlPane13.Control = this.listBoxMouseEvents;
			dockableControlPane13.OriginalControlBounds = new System.Drawing.Rectangle(-28, 36, 386, 210);
			dockableControlPane13.Size = new System.Drawing.Size(340, 232);
			resources.ApplyResources(dockableControlPane13, "dockableControlPane13");
			dockableControlPane14.Control = this.propertyGrid1;
			dockableControlPane14.OriginalControlBounds = new System.Drawing.Rectangle(-32, 40, 386, 210);
			dockableControlPane14.Size = new System.Drawing.Size(340, 232);
			resources.ApplyResources(dockableControlPane14, "dockableControlPane14");
			dockAreaPane6.Panes.AddRange(new Infragistics.Win.UltraWinDock.DockablePaneBase[] {
            dockableControlPane11,
            dockableControlPane12,
            dockableControlPane13,
            dockableControlPane14});
			dockAreaPane6.Size = new System.Drawing.Size(330, 237);
			resources.ApplyResources(dockAreaPane6, "dockAreaPane6");
			dockAreaPane6.UnfilledSize = new System.Drawing.Size(374, 100);
			this.ultraDockManager1.DockAreas.AddRange(new Infragistics.Win.UltraWinDock.DockAreaPane[] {
            dockAreaPane1,
            dockAreaPane2,
            dockAreaPane3,
            dockAreaPane4,
            dockAreaPane5,
            dockAreaPane6});
			this.ultraDockManager1.HostControl = this;
			this.ultraDockManager1.ImageList = this.imageListPanes;
			this.ultraDockManager1.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.SeparateDockAreas;
			this.ultraDockManager1.ShowDisabledButtons = false;
			this.ultraDockManager1.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.Office2007;
			this.ultraDockManager1.BeforeToggleDockState += new Infragistics.Win.UltraWinDock.CancelablePaneEventHandler(this.ultraDockManager1_BeforeToggleDockState);
			this.ultraDockManager1.AfterToggleDockState += new Infragistics.Win.UltraWinDock.PaneEventHandler(this.ultraDockManager1_AfterToggleDockState);
			this.ultraDockManager1.AfterDockChange += new Infragistics.Win.UltraWinDock.PaneEventHandler(this.ultraDockManager1_AfterDockChange);
			this.ultraDockManager1.AfterPaneButtonClick += new Infragistics.Win.UltraWinDock.PaneButtonEventHandler(this.ultraDockManager1_AfterPaneButtonClick);
			this.ultraDockManager1.BeforeDockChangeStart += new Infragistics.Win.UltraWinDock.CancelablePaneEventHandler(this.ultraDockManager1_BeforeDockChangeStart);
			this.ultraDockManager1.BeforeDockChange += new Infragistics.Win.UltraWinDock.BeforeDockChangeEventHandler(this.ultraDockManager1_BeforeDockChange);
			this.ultraDockManager1.BeforePaneButtonClick += new Infragistics.Win.UltraWinDock.CancelablePaneButtonEventHandler(this.ultraDockManager1_BeforePaneButtonClick);
			this.ultraDockManager1.InitializePane += new Infragistics.Win.UltraWinDock.InitializePaneEventHandler(this.ultraDockManager1_InitializePane);
			this.ultraDockManager1.PaneActivate += new Infragistics.Win.UltraWinDock.ControlPaneEventHandler(this.ultraDockManager1_PaneActivate);
			this.ultraDockManager1.PaneDeactivate += new Infragistics.Win.UltraWinDock.ControlPaneEventHandler(this.ultraDockManager1_PaneDeactivate);
			this.ultraDockManager1.PropertyChanged += new Infragistics.Win.PropertyChangedEventHandler(this.ultraDockManager1_PropertyChanged);
			this.ultraDockManager1.MouseEnterElement += new Infragistics.Win.UIElementEventHandler(this.ultraDockManager1_MouseEnterElement);
			this.ultraDockManager1.MouseLeaveElement += new Infragistics.Win.UIElementEventHandler(this.ultraDockManager1_MouseLeaveElement);
			// 
			// _Form1UnpinnedTabAreaLeft
			// 
			resources.ApplyResources(this._Form1UnpinnedTabAreaLeft, "_Form1UnpinnedTabAreaLeft");
			this._Form1UnpinnedTabAreaLeft.Name = "_Form1UnpinnedTabAreaLeft";
			this._Form1UnpinnedTabAreaLeft.Owner = this.ultraDockManager1;
			// 
			// _Form1UnpinnedTabAreaRight
			// 
			resources.ApplyResources(this._Form1UnpinnedTabAreaRight, "_Form1UnpinnedTabAreaRight");
			this._Form1UnpinnedTabAreaRight.Name = "_Form1UnpinnedTabAreaRight";
			this._Form1UnpinnedTabAreaRight.Owner = this.ultraDockManager1;
			// 
			// _Form1UnpinnedTabAreaTop
			// 
			resources.ApplyResources(this._Form1UnpinnedTabAreaTop, "_Form1UnpinnedTabAreaTop");
			this._Form1UnpinnedTabAreaTop.Name = "_Form1UnpinnedTabAreaTop";
			this._Form1UnpinnedTabAreaTop.Owner = this.ultraDockManager1;
			// 
			// _Form1UnpinnedTabAreaBottom
			// 
			resources.ApplyResources(this._Form1UnpinnedTabAreaBottom, "_Form1UnpinnedTabAreaBottom");
			this._Form1UnpinnedTabAreaBottom.Name = "_Form1UnpinnedTabAreaBottom";
			this._Form1UnpinnedTabAreaBottom.Owner = this.ultraDockManager1;
			// 
			// _Form1AutoHideControl
			// 
			resources.ApplyResources(this._Form1AutoHideControl, "_Form1AutoHideControl");
			this._Form1AutoHideControl.Controls.Add(this.dockableWindow9);
			this._Form1AutoHideControl.Name = "_Form1AutoHideControl";
			this._Form1AutoHideControl.Owner = this.ultraDockManager1;
			// 
			// dockableWindow2
			// 
			resources.ApplyResources(this.dockableWindow2, "dockableWindow2");
			this.dockableWindow2.Controls.Add(this.treeServerExplorer);
			this.dockableWindow2.Name = "dockableWindow2";
			this.dockableWindow2.Owner = this.ultraDockManager1;
			// 
			// dockableWindow3
			// 
			resources.ApplyResources(this.dockableWindow3, "dockableWindow3");
			this.dockableWindow3.Controls.Add(this.listviewToolBox1);
			this.dockableWindow3.Name = "dockableWindow3";
			this.dockableWindow3.Owner = this.ultraDockManager1;
			// 
			// dockableWindow4
			// 
			resources.ApplyResources(this.dockableWindow4, "dockableWindow4");
			this.dockableWindow4.Controls.Add(this.listViewToolbox2);
			this.dockableWindow4.Name = "dockableWindow4";
			this.dockableWindow4.Owner = this.ultraDockManager1;
			// 
			// dockableWindow1
			// 
			resources.ApplyResources(this.dockableWindow1, "dockableWindow1");
			this.dockableWindow1.Controls.Add(this.treeSolutionExplorer);
			this.dockableWindow1.Name = "dockableWindow1";
			this.dockableWindow1.Owner = this.ultraDockManager1;
			// 
			// dockableWindow10
			// 
			resources.ApplyResources(this.dockableWindow10, "dockableWindow10");
			this.dockableWindow10.Controls.Add(this.treeClassView);
			this.dockableWindow10.Name = "dockableWindow10";
			this.dockableWindow10.Owner = this.ultraDockManager1;
			// 
			// dockableWindow5
			// 
			resources.ApplyResources(this.dockableWindow5, "dockableWindow5");
			this.dockableWindow5.Controls.Add(this.property1);
			this.dockableWindow5.Name = "dockableWindow5";
			this.dockableWindow5.Owner = this.ultraDockManager1;
			// 
			// dockableWindow6
			// 
			resources.ApplyResources(this.dockableWindow6, "dockableWindow6");
			this.dockableWindow6.Controls.Add(this.textCommand);
			this.dockableWindow6.Name = "dockableWindow6";
			this.dockableWindow6.Owner = this.ultraDockManager1;
			// 
			// dockableWindow7
			// 
			resources.ApplyResources(this.dockableWindow7, "dockableWindow7");
			this.dockableWindow7.Controls.Add(this.listViewTaskList);
			this.dockableWindow7.Name = "dockableWindow7";
			this.dockableWindow7.Owner = this.ultraDockManager1;
			// 
			// dockableWindow9
			// 
			resources.ApplyResources(this.dockableWindow9, "dockableWindow9");
			this.dockableWindow9.Controls.Add(this.listViewPendingCheckins);
			this.dockableWindow9.Name = "dockableWindow9";
			this.dockableWindow9.Owner = this.ultraDockManager1;
			// 
			// windowDockingArea1
			// 
			resources.ApplyResources(this.windowDockingArea1, "windowDockingArea1");
			this.windowDockingArea1.Controls.Add(this.dockableWindow4);
			this.windowDockingArea1.Controls.Add(this.dockableWindow3);
			this.windowDockingArea1.Controls.Add(this.dockableWindow2);
			this.windowDockingArea1.Name = "windowDockingArea1";
			this.windowDockingArea1.Owner = this.ultraDockManager1;
			// 
			// windowDockingArea2
			// 
			resources.ApplyResources(this.windowDockingArea2, "windowDockingArea2");
			this.windowDockingArea2.Controls.Add(this.dockableWindow5);
			this.windowDockingArea2.Controls.Add(this.dockableWindow10);
			this.windowDockingArea2.Controls.Add(this.dockableWindow1);
			this.windowDockingArea2.Name = "windowDockingArea2";
			this.windowDockingArea2.Owner = this.ultraDockManager1;
			// 
			// windowDockingArea3
			// 
			resources.ApplyResources(this.windowDockingArea3, "windowDockingArea3");
			this.windowDockingArea3.Controls.Add(this.dockableWindow7);
			this.windowDockingArea3.Controls.Add(this.dockableWindow6);
			this.windowDockingArea3.Name = "windowDockingArea3";
			this.windowDockingArea3.Owner = this.ultraDockManager1;
			// 
			// dockableWindow8
			// 
			resources.ApplyResources(this.dockableWindow8, "dockableWindow8");
			this.dockableWindow8.Controls.Add(this.panelBrowser);
			this.dockableWindow8.Name = "dockableWindow8";
			this.dockableWindow8.Owner = this.ultraDockManager1;
			// 
			// windowDockingArea4
			// 
			resources.ApplyResources(this.windowDockingArea4, "windowDockingArea4");
			this.windowDockingArea4.Name = "windowDockingArea4";
			this.windowDockingArea4.Owner = this.ultraDockManager1;
			// 
			// windowDockingArea5
			// 
			resources.ApplyResources(this.windowDockingArea5, "windowDockingArea5");
			this.windowDockingArea5.Controls.Add(this.dockableWindow8);
			this.windowDockingArea5.Name = "windowDockingArea5";
			this.windowDockingArea5.Owner = this.ultraDockManager1;
			// 
			// dockableWindow11
			// 
			resources.ApplyResources(this.dockableWindow11, "dockableWindow11");
			this.dockableWindow11.Controls.Add(this.pnlBasicProps);
			this.dockableWindow11.Name = "dockableWindow11";
			this.dockableWindow11.Owner = this.ultraDockManager1;
			// 
			// mainMenu1
			// 
			this.mainMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItemFile,
            this.menuItemTools,
            this.menuItemWindow});
			resources.ApplyResources(this.mainMenu1, "mainMenu1");
			// 
			// menuItemFile
			// 
			resources.ApplyResources(this.menuItemFile, "menuItemFile");
			this.menuItemFile.Index = 0;
			this.menuItemFile.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItemSaveLayout,
            this.menuItemLoadLayout});
			// 
			// menuItemSaveLayout
			// 
			resources.ApplyResources(this.menuItemSaveLayout, "menuItemSaveLayout");
			this.menuItemSaveLayout.Index = 0;
			this.menuItemSaveLayout.Click += new System.EventHandler(this.menuItemSaveLayout_Click);
			// 
			// menuItemLoadLayout
			// 
			resources.ApplyResources(this.menuItemLoadLayout, "menuItemLoadLayout");
			this.menuItemLoadLayout.Index = 1;
			this.menuItemLoadLayout.Click += new System.EventHandler(this.menuItemLoadLayout_Click);
			// 
			// menuItemTools
			// 
			resources.ApplyResources(this.menuItemTools, "menuItemTools");
			this.menuItemTools.Index = 1;
			this.menuItemTools.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItemAlphablend,
            this.menuItemSupportThemes,
            this.menuItemLogEvents,
            this.menuItemLogMouseEvents,
            this.menuItemSeparator,
            this.menuItemShow,
            this.menuItemReset});
			// 
			// menuItemAlphablend
			// 
			this.menuItemAlphablend.Checked = true;
			resources.ApplyResources(this.menuItemAlphablend, "menuItemAlphablend");
			this.menuItemAlphablend.Index = 0;
			this.menuItemAlphablend.Click += new System.EventHandler(this.menuItemAlphablend_Click);
			// 
			// menuItemSupportThemes
			// 
			resources.ApplyResources(this.menuItemSupportThemes, "menuItemSupportThemes");
			this.menuItemSupportThemes.Index = 1;
			this.menuItemSupportThemes.Click += new System.EventHandler(this.menuItemSupportThemes_Click);
			// 
			// menuItemLogEvents
			// 
			this.menuItemLogEvents.Checked = true;
			resources.ApplyResources(this.menuItemLogEvents, "menuItemLogEvents");
			this.menuItemLogEvents.Index = 2;
			this.menuItemLogEvents.Click += new System.EventHandler(this.menuItemLogEvents_Click);
			// 
			// menuItemLogMouseEvents
			// 
			this.menuItemLogMouseEvents.Checked = true;
			resources.ApplyResources(this.menuItemLogMouseEvents, "menuItemLogMouseEvents");
			this.menuItemLogMouseEvents.Index = 3;
			this.menuItemLogMouseEvents.Click += new System.EventHandler(this.menuItemLogMouseEvents_Click);
			// 
			// menuItemSeparator
			// 
			resources.ApplyResources(this.menuItemSeparator, "menuItemSeparator");
			this.menuItemSeparator.Index = 4;
			// 
			// menuItemShow
			// 
			resources.ApplyResources(this.menuItemShow, "menuItemShow");
			this.menuItemShow.Index = 5;
			this.menuItemShow.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItemDisabledButtons,
            this.menuItemShowClose,
            this.menuItemShowMaximize,
            this.menuItemShowMinimize,
            this.menuItemShowPin});
			// 
			// menuItemDisabledButtons
			// 
			this.menuItemDisabledButtons.Checked = true;
			resources.ApplyResources(this.menuItemDisabledButtons, "menuItemDisabledButtons");
			this.menuItemDisabledButtons.Index = 0;
			this.menuItemDisabledButtons.Click += new System.EventHandler(this.menuItemDisabledButtons_Click);
			// 
			// menuItemShowClose
			// 
			this.menuItemShowClose.Checked = true;
			resources.ApplyResources(this.menuItemShowClose, "menuItemShowClose");
			this.menuItemShowClose.Index = 1;
			this.menuItemShowClose.Click += new System.EventHandler(this.menuItemShowClose_Click);
			// 
			// menuItemShowMaximize
			// 
			this.menuItemShowMaximize.Checked = true;
			resources.ApplyResources(this.menuItemShowMaximize, "menuItemShowMaximize");
			this.menuItemShowMaximize.Index = 2;
			this.menuItemShowMaximize.Click += new System.EventHandler(this.menuItemShowMaximize_Click);
			// 
			// menuItemShowMinimize
			// 
			this.menuItemShowMinimize.Checked = true;
			resources.ApplyResources(this.menuItemShowMinimize, "menuItemShowMinimize");
			this.menuItemShowMinimize.Index = 3;
			this.menuItemShowMinimize.Click += new System.EventHandler(this.menuItemShowMinimize_Click);
			// 
			// menuItemShowPin
			// 
			this.menuItemShowPin.Checked = true;
			resources.ApplyResources(this.menuItemShowPin, "menuItemShowPin");
			this.menuItemShowPin.Index = 4;
			this.menuItemShowPin.Click += new System.EventHandler(this.menuItemShowPin_Click);
			// 
			// menuItemReset
			// 
			resources.ApplyResources(this.menuItemReset, "menuItemReset");
			this.menuItemReset.Index = 6;
			this.menuItemReset.Click += new System.EventHandler(this.menuItemReset_Click);
			// 
			// menuItemWindow
			// 
			resources.ApplyResources(this.menuItemWindow, "menuItemWindow");
			this.menuItemWindow.Index = 2;
			this.menuItemWindow.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItemShowAll,
            this.menuItemHideAll,
            this.menuItemPinAll,
            this.menuItemUnpinAll});
			// 
			// menuItemShowAll
			// 
			resources.ApplyResources(this.menuItemShowAll, "menuItemShowAll");
			this.menuItemShowAll.Index = 0;
			this.menuItemShowAll.Click += new System.EventHandler(this.menuItemShowAll_Click);
			// 
			// menuItemHideAll
			// 
			resources.ApplyResources(this.menuItemHideAll, "menuItemHideAll");
			this.menuItemHideAll.Index = 1;
			this.menuItemHideAll.Click += new System.EventHandler(this.menuItemHideAll_Click);
			// 
			// menuItemPinAll
			// 
			resources.ApplyResources(this.menuItemPinAll, "menuItemPinAll");
			this.menuItemPinAll.Index = 2;
			this.menuItemPinAll.Click += new System.EventHandler(this.menuItemPinAll_Click);
			// 
			// menuItemUnpinAll
			// 
			resources.ApplyResources(this.menuItemUnpinAll, "menuItemUnpinAll");
			this.menuItemUnpinAll.Index = 3;
			this.menuItemUnpinAll.Click += new System.EventHandler(this.menuItemUnpinAll_Click);
			// 
			// saveFileDialog1
			// 
			this.saveFileDialog1.DefaultExt = "udm";
			this.saveFileDialog1.FileName = "DockManagerTest";
			resources.ApplyResources(this.saveFileDialog1, "saveFileDialog1");
			// 
			// openFileDialog1
			// 
			this.openFileDialog1.DefaultExt = "udm";
			resources.ApplyResources(this.openFileDialog1, "openFileDialog1");
			this.openFileDialog1.ReadOnlyChecked = true;
			// 
			// dockableWindow12
			// 
			resources.ApplyResources(this.dockableWindow12, "dockableWindow12");
			this.dockableWindow12.Controls.Add(this.listBoxEvents);
			this.dockableWindow12.Name = "dockableWindow12";
			this.dockableWindow12.Owner = this.ultraDockManager1;
			// 
			// dockableWindow13
			// 
			resources.ApplyResources(this.dockableWindow13, "dockableWindow13");
			this.dockableWindow13.Controls.Add(this.listBoxMouseEvents);
			this.dockableWindow13.Name = "dockableWindow13";
			this.dockableWindow13.Owner = this.ultraDockManager1;
			// 
			// windowDockingArea8
			// 
			resources.ApplyResources(this.windowDockingArea8, "windowDockingArea8");
			this.windowDockingArea8.Controls.Add(this.dockableWindow12);
			this.windowDockingArea8.Controls.Add(this.dockableWindow13);
			this.windowDockingArea8.Controls.Add(this.dockableWindow14);
			this.windowDockingArea8.Controls.Add(this.dockableWindow11);
			this.windowDockingArea8.Name = "windowDockingArea8";
			this.windowDockingArea8.Owner = this.ultraDockManager1;
			// 
			// dockableWindow14
			// 
			resources.ApplyResources(this.dockableWindow14, "dockableWindow14");
			this.dockableWindow14.Controls.Add(this.propertyGrid1);
			this.dockableWindow14.Name = "dockableWindow14";
			this.dockableWindow14.Owner = this.ultraDockManager1;
			// 
			// MainDialog
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this._Form1AutoHideControl);
			this.Controls.Add(this.windowDockingArea4);
			this.Controls.Add(this.windowDockingArea8);
			this.Controls.Add(this.windowDockingArea5);
			this.Controls.Add(this.windowDockingArea3);
			this.Controls.Add(this.windowDockingArea2);
			this.Controls.Add(this.windowDockingArea1);
			this.Controls.Add(this._Form1UnpinnedTabAreaTop);
			this.Controls.Add(this._Form1UnpinnedTabAreaBottom);
			this.Controls.Add(this._Form1UnpinnedTabAreaLeft);
			this.Controls.Add(this._Form1UnpinnedTabAreaRight);
			this.Menu = this.mainMenu1;
			this.Name = "MainDialog";
			this.Load += new System.EventHandler(this.Form1_Load);
			this.panelBrowser.ResumeLayout(false);
			this.pnlBasicProps.ResumeLayout(false);
			this.pnlBasicProps.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraDockManager1)).EndInit();
			this._Form1AutoHideControl.ResumeLayout(false);
			this.dockableWindow2.ResumeLayout(false);
			this.dockableWindow3.ResumeLayout(false);
			this.dockableWindow4.ResumeLayout(false);
			this.dockableWindow1.ResumeLayout(false);
			this.dockableWindow10.ResumeLayout(false);
			this.dockableWindow5.ResumeLayout(false);
			this.dockableWindow6.ResumeLayout(false);
			this.dockableWindow7.ResumeLayout(false);
			this.dockableWindow9.ResumeLayout(false);
			this.windowDockingArea1.ResumeLayout(false);
			this.windowDockingArea2.ResumeLayout(false);
			this.windowDockingArea3.ResumeLayout(false);
			this.dockableWindow8.ResumeLayout(false);
			this.windowDockingArea5.ResumeLayout(false);
			this.dockableWindow11.ResumeLayout(false);
			this.dockableWindow12.ResumeLayout(false);
			this.dockableWindow13.ResumeLayout(false);
			this.windowDockingArea8.ResumeLayout(false);
			this.dockableWindow14.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion

  
		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main() 
		{
            // On startup, load the default Infragistics visual style library.
            Infragistics.StyleLibrary.GetStyleLibrary styleDll = new Infragistics.StyleLibrary.GetStyleLibrary();
            // Loads the style library before the form is constructed and before Application.Run
            // starts the message loop.
            Infragistics.Win.AppStyling.StyleManager.Load(styleDll.GetIsl());
            
            Application.Run(new MainDialog());
		}

        /// <summary>
        /// Runs once the designer layout is built, so the snapshot holds the starting layout that
        /// Reset restores; after that the combos and menu checks are filled from the manager, and
        /// propertyGrid1 is pointed at the manager so it can be edited directly.
        /// </summary>
        private void Form1_Load(object sender, System.EventArgs e)
        {
			this.memoryStream = new MemoryStream();
			// Leaves the stream positioned at its end; Reset sets Position back to 0 before
			// reading.
			this.ultraDockManager1.SaveAsBinary(this.memoryStream);
			this.InitializeCombos();
			this.InitializeMenuItems();
			this.propertyGrid1.SelectedObject = ultraDockManager1;

		}

		private void menuItemSupportThemes_Click(object sender, System.EventArgs e)
		{
			// The toggle returns the new check state, so checking the item sets UseOsThemes to
			// True and unchecking it sets False, never Default.
			bool toggle = this.ToggleMenuItem(sender as MenuItem);
			if (toggle)
				ultraDockManager1.UseOsThemes = DefaultableBoolean.True;
			else
				ultraDockManager1.UseOsThemes = DefaultableBoolean.False;
		}

		/// <summary>
		/// A checked item selects AlphaBlendMode.Standard and an unchecked item selects Disabled.
		/// </summary>
		private void menuItemAlphablend_Click(object sender, System.EventArgs e)
		{
			bool toggle = this.ToggleMenuItem(sender as MenuItem);
			if (toggle)
				ultraDockManager1.AlphaBlendMode = AlphaBlendMode.Standard;
			else
				ultraDockManager1.AlphaBlendMode = AlphaBlendMode.Disabled;
		}

		/// <summary>
		/// Flips the item's check mark and returns the new state, which the callers copy straight
		/// into a manager property; when the sender is not a MenuItem nothing changes and false is
		/// returned, which switches the matching feature off.
		/// </summary>
		private bool ToggleMenuItem(MenuItem menu)
		{
			if (menu != null)
			{
				menu.Checked = !menu.Checked;
				return menu.Checked;
			}

			return false;
		}

		/// <summary>
		/// Only flips the check mark; LogMouseEvent reads it each time a mouse event arrives.
		/// </summary>
		private void menuItemLogMouseEvents_Click(object sender, System.EventArgs e)
		{
			this.ToggleMenuItem(sender as MenuItem);
		}


		private void ultraDockManager1_MouseEnterElement(object sender, Infragistics.Win.UIElementEventArgs e)
		{
			this.LogMouseEvent(true, e.Element);
		}

		private void ultraDockManager1_MouseLeaveElement(object sender, Infragistics.Win.UIElementEventArgs e)
		{
			this.LogMouseEvent(false, e.Element);
		}
		

		/// <summary>
		/// Builds one log line per mouse enter or leave, for example "[Enter] TypeName" followed by
		/// the pane text when the element has a DockablePaneBase context; with a null element only
		/// the "[Enter]" or "[Leave]" tag is logged.
		/// </summary>
		private void LogMouseEvent(bool enter, Infragistics.Win.UIElement element)
		{
			if (this.menuItemLogMouseEvents.Checked == false)
				return;

			StringBuilder builder = new StringBuilder();

			if (enter)
				builder.Append("[Enter]");
			else
				builder.Append("[Leave]");

			if (element != null)
			{
				builder.Append(' ');
				builder.Append(element.GetType().Name);

				// Asks the element for a DockablePaneBase context; elements outside any pane give
				// null, and the pane part of the line is then left out.
				DockablePaneBase pane = element.GetContext(typeof(DockablePaneBase)) as DockablePaneBase;
				if (pane != null)
					builder.AppendFormat("," + Resources.Pane + "= {0}", pane.ToString());
			}

			this.LogEvent(this.listBoxMouseEvents, builder.ToString());
		}

		/// <summary>
		/// Only flips the check mark; LogPaneEvent reads it before every pane event is logged.
		/// </summary>
		private void menuItemLogEvents_Click(object sender, System.EventArgs e)
		{
			this.ToggleMenuItem(sender as MenuItem);
		}

		/// <summary>
		/// Each pane event handler below passes a bracketed event name and the pane to
		/// LogPaneEvent, so the listing shows the order in which the manager raises its events.
		/// </summary>
		private void ultraDockManager1_BeforeDockChangeStart(object sender, Infragistics.Win.UltraWinDock.CancelablePaneEventArgs e)
		{
			this.LogPaneEvent("[BeforeDockChangeStart]", e.Pane);
		}

		private void ultraDockManager1_BeforePaneButtonClick(object sender, Infragistics.Win.UltraWinDock.CancelablePaneButtonEventArgs e)
		{
			this.LogPaneEvent("[BeforePaneButtonClick]", e.Pane);
		}

		private void ultraDockManager1_BeforeToggleDockState(object sender, Infragistics.Win.UltraWinDock.CancelablePaneEventArgs e)
		{
			this.LogPaneEvent("[BeforeToggleDockState]", e.Pane);
		}

		private void ultraDockManager1_AfterToggleDockState(object sender, Infragistics.Win.UltraWinDock.PaneEventArgs e)
		{
			this.LogPaneEvent("[AfterToggleDockState]", e.Pane);
		}

		private void ultraDockManager1_AfterPaneButtonClick(object sender, Infragistics.Win.UltraWinDock.PaneButtonEventArgs e)
		{
			this.LogPaneEvent("[AfterPaneButtonClick]", e.Pane);
		}
		
		private void ultraDockManager1_AfterDockChange(object sender, Infragistics.Win.UltraWinDock.PaneEventArgs e)
		{
			this.LogPaneEvent("[AfterDockChange]", e.Pane);
		}

		private void ultraDockManager1_InitializePane(object sender, Infragistics.Win.UltraWinDock.InitializePaneEventArgs e)
		{
			this.LogPaneEvent("[InitializePane]", e.Pane);
		}

        private void ultraDockManager1_PaneActivate(object sender, Infragistics.Win.UltraWinDock.ControlPaneEventArgs e)
		{
			this.LogPaneEvent("[Activate]", e.Pane);
		}

		private void ultraDockManager1_PaneDeactivate(object sender, Infragistics.Win.UltraWinDock.ControlPaneEventArgs e)
		{
			this.LogPaneEvent("[Deactivate]", e.Pane);
		}

		/// <summary>
		/// Logs the event name, with the pane text appended when a pane is given, to listBoxEvents
		/// while the Log Events item is checked.
		/// </summary>
		private void LogPaneEvent(string eventName, Infragistics.Win.UltraWinDock.DockablePaneBase pane)
		{
			if (this.menuItemLogEvents.Checked == false)
				return;

			StringBuilder builder = new StringBuilder(eventName);

			if (pane != null)
				builder.AppendFormat("," + Resources.Pane + "= {0}", pane.ToString());

			this.LogEvent(this.listBoxEvents, builder.ToString());
		}

		/// <summary>
		/// Adds the entry and selects it, so the list box scrolls to the newest line; entries stay
		/// until they are cleared through the context menu.
		/// </summary>
		private void LogEvent(ListBox listbox, string entry)
		{
			if (listbox == null)
				return;

			int index = listbox.Items.Add(entry);
			listbox.SelectedIndex = index;
		}

		private void menuItemDisabledButtons_Click(object sender, System.EventArgs e)
		{
            // The manager property receives the new check state, so the menu and the manager stay
            // in step.
            this.ultraDockManager1.ShowDisabledButtons = this.ToggleMenuItem(sender as MenuItem);
		}

		private void menuItemShowMaximize_Click(object sender, System.EventArgs e)
		{
			this.ultraDockManager1.ShowMaximizeButton = this.ToggleMenuItem(sender as MenuItem);
		}

		private void menuItemShowClose_Click(object sender, System.EventArgs e)
		{
			this.ultraDockManager1.ShowCloseButton = this.ToggleMenuItem(sender as MenuItem);
		}

		private void menuItemShowMinimize_Click(object sender, System.EventArgs e)
		{
			this.ultraDockManager1.ShowMinimizeButton = this.ToggleMenuItem(sender as MenuItem);
		}

		private void menuItemShowPin_Click(object sender, System.EventArgs e)
		{
			this.ultraDockManager1.ShowPinButton = this.ToggleMenuItem(sender as MenuItem);
		}

		/// <summary>
		/// The Window menu handlers call the manager directly; the combos and check marks are
		/// refreshed only by the PropertyChanged path or by Reset.
		/// </summary>
		private void menuItemShowAll_Click(object sender, System.EventArgs e)
		{
			this.ultraDockManager1.ShowAll(false);
		}

		private void menuItemHideAll_Click(object sender, System.EventArgs e)
		{
			this.ultraDockManager1.HideAll();
		}

		private void menuItemPinAll_Click(object sender, System.EventArgs e)
		{
			this.ultraDockManager1.PinAll();
		}

		private void menuItemUnpinAll_Click(object sender, System.EventArgs e)
		{
			this.ultraDockManager1.UnpinAll();
		}


		/// <summary>
		/// Both log list boxes share one context menu, so SourceControl identifies the list box
		/// that was right-clicked, and only that list box is cleared.
		/// </summary>
		private void menuItemClearListbox_Click(object sender, System.EventArgs e)
		{
			System.Windows.Forms.MenuItem menu = sender as System.Windows.Forms.MenuItem;
			if (menu == null)
				return;

			System.Windows.Forms.ContextMenu contextMenu = menu.GetContextMenu();
			if (contextMenu == null)
				return;

			System.Windows.Forms.ListBox listbox = contextMenu.SourceControl as System.Windows.Forms.ListBox;
			if (listbox != null)
				listbox.Items.Clear();
		}

		/// <summary>
		/// Saves the current layout as XML. FileMode.Create overwrites an existing file. Any
		/// failure is shown to the user in a message box, and the stream is closed in every case.
		/// </summary>
		private void menuItemSaveLayout_Click(object sender, System.EventArgs e)
		{
			// Cancelling the dialog leaves the file system untouched.
			if (this.saveFileDialog1.ShowDialog(this) != DialogResult.OK)
				return;
        
			string filePath = saveFileDialog1.FileName;
            FileStream fileStream = null;
            try
            {
                // FileShare.None keeps other processes from opening the file while the XML is
                // written.
                fileStream = new FileStream(filePath, FileMode.Create, FileAccess.ReadWrite, FileShare.None);
                this.ultraDockManager1.SaveAsXML(fileStream);
            }
            catch (Exception ex)
            {
                MessageBox.Show(this, ex.Message, this.Text, MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
			finally
			{
				if (fileStream != null)
				{
					fileStream.Close();
				}
			}
		}

		/// <summary>
		/// Loads a layout from XML. A missing file or unreadable content is reported in a message
		/// box. The combos and menu items are not rebuilt here; only
		/// PropertyChanged can bring them back in step.
		/// </summary>
		private void menuItemLoadLayout_Click(object sender, System.EventArgs e)
		{
			// Cancelling the dialog leaves the current layout unchanged.
			if (this.openFileDialog1.ShowDialog(this) != DialogResult.OK)
				return;
        
			string filePath = openFileDialog1.FileName;
            FileStream fileStream = null;
            try
            {
                // FileMode.Open throws for a missing file, and the catch below reports it;
                // FileShare.Read lets other readers keep the file open.
                fileStream = new FileStream(filePath, FileMode.Open, FileAccess.Read, FileShare.Read);
                if (fileStream == null)
					return;

				this.ultraDockManager1.LoadFromXML(fileStream);
            }
            catch (Exception ex)
            {
                MessageBox.Show(this, ex.Message, this.Text, MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
			finally
			{
				if (fileStream != null)
				{
					fileStream.Close();
				}
			}
		}

		#region InitializeCombos

		/// <summary>
		/// Intializes the values for all of the comboboxes that represent some of the UltraDockManager properties.
		/// </summary>
		private void InitializeCombos()
		{
			// Each combo is filled from the enum type of the value currently set on the manager or
			// its default settings, with that value selected.
			this.InitializeCombo(this.comboBoxWindowStyle, this.ultraDockManager1.WindowStyle);
			this.InitializeCombo(this.comboBoxCaptionButtonStyle, this.ultraDockManager1.CaptionButtonStyle);
			this.InitializeCombo(this.comboBoxCloseButtonBehavior, this.ultraDockManager1.DefaultGroupSettings.CloseButtonBehavior);
			this.InitializeCombo(this.comboBoxDragWindowStyle, this.ultraDockManager1.DragWindowStyle);
			this.InitializeCombo(this.comboBoxPaneBorderStyle, this.ultraDockManager1.DefaultPaneSettings.BorderStylePane);
			this.InitializeCombo(this.comboBoxPinBtnBehavior, this.ultraDockManager1.DefaultGroupSettings.PinButtonBehavior);
			this.InitializeCombo(this.comboBoxTabSizing, this.ultraDockManager1.DefaultGroupSettings.TabSizing);
			this.InitializeCombo(this.comboBoxTabStyle, this.ultraDockManager1.DefaultGroupSettings.TabStyle);
		}

		/// <summary>
		/// Clears the combo, then adds one boxed value for each enum name and selects the one equal
		/// to defaultEnum; for names A, B, C with B current, the items are A, B, C and
		/// SelectedIndex is 1. When two names share a value, the later one stays selected.
		/// </summary>
		private void InitializeCombo(System.Windows.Forms.ComboBox cbo, System.Enum defaultEnum)
		{
			if (cbo == null)
				return;

			System.Type enumType = defaultEnum.GetType();

			// Clearing resets SelectedIndex to -1, and comboSelectedItemChanged returns early on
			// -1; selecting the current value afterwards writes that same value back to the
			// manager.
			cbo.Items.Clear();

			foreach (string name in System.Enum.GetNames(enumType))
			{
				object enumValue = System.Enum.Parse(enumType, name);
				int index = cbo.Items.Add(enumValue);

				if (defaultEnum.Equals(enumValue))
					cbo.SelectedIndex = index;
			}
		}

		#endregion InitializeCombos

		#region comboSelectedItemChanged

		/// <summary>
		/// Shared SelectedIndexChanged handler: the combo instance picks which manager property is
		/// set, and the selected item is cast to that property's enum type, which works because
		/// InitializeCombo filled the combo with values of exactly that type.
		/// </summary>
		private void comboSelectedItemChanged(object sender, System.EventArgs e)
		{
			System.Windows.Forms.ComboBox cbo = sender as System.Windows.Forms.ComboBox;
			if (cbo == null || -1 == cbo.SelectedIndex)
				return;
			
			object selectedItem = cbo.SelectedItem;
			
			// Verify we have an Enum value stored within the combo...
			//
			if (false == selectedItem.GetType().IsEnum)
				return;
			
			// Each branch returns once its property is set, so exactly one property changes per
			// selection.
			if (cbo == this.comboBoxWindowStyle)
			{
				ultraDockManager1.WindowStyle = (WindowStyle)selectedItem;
				return;
			}

			if (cbo == this.comboBoxCaptionButtonStyle)
			{
				ultraDockManager1.CaptionButtonStyle = (UIElementButtonStyle)selectedItem;
				return;
			}

			if (cbo == this.comboBoxCloseButtonBehavior)
			{
				ultraDockManager1.DefaultGroupSettings.CloseButtonBehavior = (CloseButtonBehavior)selectedItem;
				return;
			}

			if (cbo == this.comboBoxDragWindowStyle)
			{
				ultraDockManager1.DragWindowStyle = (DragWindowStyle)selectedItem;
				return;
			}

			if (cbo == this.comboBoxPaneBorderStyle)
			{
				ultraDockManager1.DefaultPaneSettings.BorderStylePane = (UIElementBorderStyle)selectedItem;
				return;
			}

			if (cbo == this.comboBoxPinBtnBehavior)
			{
				ultraDockManager1.DefaultGroupSettings.PinButtonBehavior = (PinButtonBehavior)selectedItem;
				return;
			}

			if (cbo == this.comboBoxTabSizing)
			{
				ultraDockManager1.DefaultGroupSettings.TabSizing = (TabSizing)selectedItem;
				return;
			}

			if (cbo == this.comboBoxTabStyle)
				ultraDockManager1.DefaultGroupSettings.TabStyle = (TabStyle)selectedItem;

		}

		#endregion comboSelectedItemChanged

		/// <summary>
		/// Restores the layout saved at load time and then refreshes the combos and check marks
		/// from the reloaded manager; after Dispose the stream is null and nothing happens.
		/// </summary>
		private void menuItemReset_Click(object sender, System.EventArgs e)
		{
			if (this.memoryStream == null)
				return;

			// Earlier saves or loads leave the stream at its end, so the read has to start again
			// from 0.
			this.memoryStream.Position = 0;
			this.ultraDockManager1.LoadFromBinary(this.memoryStream);
			this.InitializeCombos();
			this.InitializeMenuItems();
		}

		/// <summary>
		/// Sets each check mark from the manager; UseOsThemes counts as on unless it is explicitly
		/// False, so Default shows a check, and any AlphaBlendMode other than Disabled shows a
		/// check.
		/// </summary>
		private void InitializeMenuItems()
		{
			this.menuItemDisabledButtons.Checked = this.ultraDockManager1.ShowDisabledButtons;
			this.menuItemShowClose.Checked = this.ultraDockManager1.ShowCloseButton;
			this.menuItemShowMaximize.Checked = this.ultraDockManager1.ShowMaximizeButton;
			this.menuItemShowMinimize.Checked = this.ultraDockManager1.ShowMinimizeButton;
			this.menuItemShowPin.Checked = this.ultraDockManager1.ShowPinButton;
			this.menuItemSupportThemes.Checked = this.ultraDockManager1.UseOsThemes != DefaultableBoolean.False;
			this.menuItemAlphablend.Checked = this.ultraDockManager1.AlphaBlendMode == AlphaBlendMode.Disabled ? false : true;
		}

		/// <summary>
		/// e.Parent is null when the pane is not moving into a parent pane, and the fill-area test
		/// is then skipped.
		/// </summary>
		private void ultraDockManager1_BeforeDockChange(object sender, Infragistics.Win.UltraWinDock.BeforeDockChangeEventArgs e)
		{
			// panes may not be moved into the fill dock area, so the change is cancelled here.
			if (e.Parent != null)
				if (e.Parent.DockAreaPane.Key == "FillDockArea")
					e.Cancel = true;
		}

        /// <summary>
        /// Property changes can come from propertyGrid1 or from the combos and menus; the refresh
        /// that rebuilds the combos and menus from the manager is queued instead of run here.
        /// </summary>
        private void ultraDockManager1_PropertyChanged(object sender, Infragistics.Win.PropertyChangedEventArgs e)
        {
            // skip the refresh while a previously requested one is still pending.
            if (this.refreshPropertiesInvoke != null)
                if (this.refreshPropertiesInvoke.IsCompleted == false)
                    return;

            // we should never "BeginInvoke" when the form is closed or being disposed...
            if (this.Disposing || this.IsDisposed || this.IsHandleCreated == false)
                return;

            // A refresh is queued only when the trigger found for the change has the manager
            // itself as its source; BeginInvoke runs it after the current message is handled, not
            // during the property change.
            if (e.ChangeInfo.FindTrigger(null).Source == ultraDockManager1)
                this.BeginInvoke(new MethodInvoker(DelayedRefreshUI));
        }

        /// <summary>
        /// Runs later on the UI thread, by which time the form may have begun closing, so it checks
        /// again before it touches the controls.
        /// </summary>
        private void DelayedRefreshUI()
        {
            if (this.Disposing || this.IsDisposed)
                return;

            this.InitializeCombos();
            this.InitializeMenuItems();
        }

		/// <summary>
		/// Only the Return key navigates, using the combo's text as the address; Missing.Value
		/// fills the optional COM arguments of Navigate.
		/// </summary>
		private void comboWebBrowserAddress_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Return)
			{
				object oEmpty = System.Reflection.Missing.Value;
				this.axWebBrowser1.Navigate(comboWebBrowserAddress.Text, ref oEmpty, ref oEmpty, ref oEmpty, ref oEmpty);
			}
		}

		/// <summary>
		/// Adds each address the browser reaches to the combo's drop-down list, skipping addresses
		/// already listed so that none appears twice.
		/// </summary>
		private void axWebBrowser1_NavigateComplete2(object sender, AxSHDocVw.DWebBrowserEvents2_NavigateComplete2Event e)
		{
			if (this.comboWebBrowserAddress.Items.Contains(e.uRL) == false)
				this.comboWebBrowserAddress.Items.Add(e.uRL);
		}



	}
}

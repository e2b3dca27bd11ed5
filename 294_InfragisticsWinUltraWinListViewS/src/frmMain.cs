/*
 * Browses the file system through a folder tree, a file list and two navigation controls: a
 * navigation bar and the toolbar manager's navigation toolbar. Tree nodes are the shared link.
 * Navigation bar locations and toolbar items carry their tree node in Tag, and folder and drive
 * nodes carry a DirectoryInfo in Tag. Any navigation, whichever control starts it, goes through
 * Navigate. Navigate mutes the other controls' events, fills child folders, reloads the list and
 * moves the other controls to the same node. Load shows a warning while rename or delete is
 * enabled, then InitializeUI builds columns, comparers and root nodes. The context menu is rebuilt
 * on each right click from what lies under the pointer.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Windows.Forms;
using System.Drawing;
using System.Text;
using Infragistics.Win.UltraWinTree;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win;
using Infragistics.Win.IGControls;
using System.Collections;

namespace Infragistics.Win.UltraWinListView.Samples
{
	/// <summary>
	/// Main window; also holds the program entry point, the context-menu actions and the rename and
	/// delete handling for listed items.
	/// </summary>
	public class frmMain : System.Windows.Forms.Form
	{
        /// <summary>
        /// Makes list items editable, enables the Rename menu item and adds this flag's name to the
        /// warning shown at load.
        /// </summary>
        private static readonly bool ALLOW_FILE_RENAME = true;
        /// <summary>
        /// Enables the Delete menu item and the Delete key; while false, both are unavailable, and
        /// the warning at load omits this flag.
        /// </summary>
        private static readonly bool ALLOW_FILE_DELETE = false;

		/// <summary>
		/// Set when KeyDown handles Enter or Delete, so that the KeyPress for the same key is
		/// swallowed; the next KeyPress clears it again.
		/// </summary>
		private bool eatNextKeyPress;
		/// <summary>
		/// Shared appearances keyed by extension and icon size, compared case-insensitively, e.g.
		/// ".txt_Small"; created on first use in SetAppearance.
		/// </summary>
		private Dictionary<string, AppearanceBase> cachedAppearances;
		/// <summary>
		/// Item text captured when editing starts; compared with the edited text to decide whether
		/// to check for a name clash.
		/// </summary>
		private string beforeEditText;
		private System.Windows.Forms.Panel pnlLeft;
		private System.Windows.Forms.Panel pnlMain;
		private System.Windows.Forms.Splitter splitterLeft;
		private UltraListView lvwFiles;
		private Infragistics.Win.UltraWinTree.UltraTree tvwFolders;
		/// <summary>
		/// Created on first access through the FileSystemSupport property.
		/// </summary>
		private FileSystemSupport _fileSystemSupport;
		/// <summary>
		/// Created on first access through the IconManager property.
		/// </summary>
		private IconManager _iconManager;

		/// <summary>
		/// Current culture's short date and short time patterns joined by a space, e.g. "M/d/yyyy
		/// h:mm tt" under en-US; used by both date columns.
		/// </summary>
		private static string DateFormat
		{
			get { return string.Format("{0} {1}", System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern, System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern); }
		}

		/// <summary>
		/// Format for the Size column, whose values are kilobytes: 1234567 shows as "1,234,567 KB",
		/// and 0 shows as "0 KB" because of the final 0 placeholder.
		/// </summary>
		private static string FileSizeFormat
		{
			get { return "#,###,##0 KB"; }
		}

		private Infragistics.Win.IGControls.IGContextMenu contextMenu1;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
		private System.ComponentModel.IContainer components;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Left;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Right;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Top;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Bottom;
		private Infragistics.Win.Misc.UltraNavigationBar unbFolders;

		public frmMain()
		{
			InitializeComponent();
		}

		/// <summary>
		/// Designer layout. Each SuspendLayout or BeginInit here is paired with a ResumeLayout or
		/// EndInit at the end. The sub-item column added here is removed again by InitializeUI,
		/// which builds the real columns. Both ControlContainerTools host the same unbFolders
		/// control.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
			UltraListViewSubItemColumn ultraListViewSubItemColumn1 = new Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0");
			Infragistics.Win.UltraWinToolbars.ControlContainerTool controlContainerTool1 = new Infragistics.Win.UltraWinToolbars.ControlContainerTool("NavigationBar");
			Infragistics.Win.UltraWinToolbars.ControlContainerTool controlContainerTool2 = new Infragistics.Win.UltraWinToolbars.ControlContainerTool("NavigationBar");
			this.pnlLeft = new System.Windows.Forms.Panel();
			this.tvwFolders = new Infragistics.Win.UltraWinTree.UltraTree();
			this.splitterLeft = new System.Windows.Forms.Splitter();
			this.pnlMain = new System.Windows.Forms.Panel();
			this.unbFolders = new Infragistics.Win.Misc.UltraNavigationBar();
			this.lvwFiles = new Infragistics.Win.UltraWinListView.UltraListView();
			this.contextMenu1 = new Infragistics.Win.IGControls.IGContextMenu();
			this._frmMain_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
			this._frmMain_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._frmMain_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._frmMain_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this.pnlLeft.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.tvwFolders)).BeginInit();
			this.pnlMain.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.unbFolders)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.lvwFiles)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
			this.SuspendLayout();
			// 
			// pnlLeft
			// 
			this.pnlLeft.Controls.Add(this.tvwFolders);
			resources.ApplyResources(this.pnlLeft, "pnlLeft");
			this.pnlLeft.Name = "pnlLeft";
			// 
			// tvwFolders
			// 
			resources.ApplyResources(this.tvwFolders, "tvwFolders");
			this.tvwFolders.Name = "tvwFolders";
			this.tvwFolders.ScrollBounds = Infragistics.Win.UltraWinTree.ScrollBounds.ScrollToFill;
			this.tvwFolders.AfterSelect += new Infragistics.Win.UltraWinTree.AfterNodeSelectEventHandler(this.tvwFolders_AfterSelect);
			this.tvwFolders.BeforeExpand += new Infragistics.Win.UltraWinTree.BeforeNodeChangedEventHandler(this.tvwFolders_BeforeExpand);
			this.tvwFolders.MouseUp += new System.Windows.Forms.MouseEventHandler(this.tvwFolders_MouseUp);
			// 
			// splitterLeft
			// 
			resources.ApplyResources(this.splitterLeft, "splitterLeft");
			this.splitterLeft.Name = "splitterLeft";
			this.splitterLeft.TabStop = false;
			// 
			// pnlMain
			// 
			this.pnlMain.Controls.Add(this.unbFolders);
			this.pnlMain.Controls.Add(this.lvwFiles);
			resources.ApplyResources(this.pnlMain, "pnlMain");
			this.pnlMain.Name = "pnlMain";
			// 
			// unbFolders
			// 
			resources.ApplyResources(this.unbFolders, "unbFolders");
			this.unbFolders.Name = "unbFolders";
			this.unbFolders.NonAutoSizeHeight = 24;
			this.unbFolders.SelectedLocationChanged += new Infragistics.Win.Misc.UltraWinNavigationBar.SelectedLocationChangedHandler(this.unbFolders_SelectedLocationChanged);
			// 
			// lvwFiles
			// 
			resources.ApplyResources(this.lvwFiles, "lvwFiles");
			this.lvwFiles.Name = "lvwFiles";
			ultraListViewSubItemColumn1.Key = "SubItemColumn 0";
			this.lvwFiles.SubItemColumns.AddRange(new Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn[] {
            ultraListViewSubItemColumn1});
			this.lvwFiles.ItemDoubleClick += new Infragistics.Win.UltraWinListView.ItemDoubleClickEventHandler(this.lvwFiles_ItemDoubleClick);
			this.lvwFiles.ItemEnteringEditMode += new Infragistics.Win.UltraWinListView.ItemEnteringEditModeEventHandler(this.lvwFiles_ItemEnteringEditMode);
			this.lvwFiles.ItemExitingEditMode += new Infragistics.Win.UltraWinListView.ItemExitingEditModeEventHandler(this.lvwFiles_ItemExitingEditMode);
			this.lvwFiles.ToolTipDisplaying += new Infragistics.Win.UltraWinListView.ToolTipDisplayingEventHandler(this.lvwFiles_ToolTipDisplaying);
			this.lvwFiles.ViewChanged += new System.EventHandler(this.lvwFiles_ViewChanged);
			this.lvwFiles.KeyDown += new System.Windows.Forms.KeyEventHandler(this.lvwFiles_KeyDown);
			this.lvwFiles.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.lvwFiles_KeyPress);
			this.lvwFiles.MouseDown += new System.Windows.Forms.MouseEventHandler(this.lvwFiles_MouseDown);
			// 
			// contextMenu1
			// 
			this.contextMenu1.ImageList = null;
			this.contextMenu1.Style = Infragistics.Win.IGControls.MenuStyle.Office2007;
			// 
			// _frmMain_Toolbars_Dock_Area_Left
			// 
			this._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(225)))), ((int)(((byte)(230)))), ((int)(((byte)(246)))));
			this._frmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
			this._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Left, "_frmMain_Toolbars_Dock_Area_Left");
			this._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left";
			this._frmMain_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// ultraToolbarsManager1
			// 
			this.ultraToolbarsManager1.DesignerFlags = 1;
			this.ultraToolbarsManager1.DockWithinContainer = this;
			this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
			this.ultraToolbarsManager1.IsGlassSupported = false;
			controlContainerTool1.CanSetWidth = true;
			controlContainerTool1.ControlName = "unbFolders";
			this.ultraToolbarsManager1.NavigationToolbar.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            controlContainerTool1});
			this.ultraToolbarsManager1.NavigationToolbar.Visible = true;
			this.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.WindowsVista;
			controlContainerTool2.CanSetWidth = true;
			controlContainerTool2.ControlName = "unbFolders";
			resources.ApplyResources(controlContainerTool2.SharedPropsInternal, "controlContainerTool2.SharedPropsInternal");
			controlContainerTool2.SharedPropsInternal.Spring = true;
			controlContainerTool2.ForceApplyResources = "SharedPropsInternal";
			this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            controlContainerTool2});
			this.ultraToolbarsManager1.AfterNavigation += new Infragistics.Win.UltraWinToolbars.AfterNavigationEventHandler(this.ultraToolbarsManager1_AfterNavigation);
			// 
			// _frmMain_Toolbars_Dock_Area_Right
			// 
			this._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(225)))), ((int)(((byte)(230)))), ((int)(((byte)(246)))));
			this._frmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
			this._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Right, "_frmMain_Toolbars_Dock_Area_Right");
			this._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right";
			this._frmMain_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _frmMain_Toolbars_Dock_Area_Top
			// 
			this._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(225)))), ((int)(((byte)(230)))), ((int)(((byte)(246)))));
			this._frmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
			this._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Top, "_frmMain_Toolbars_Dock_Area_Top");
			this._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top";
			this._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _frmMain_Toolbars_Dock_Area_Bottom
			// 
			this._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(225)))), ((int)(((byte)(230)))), ((int)(((byte)(246)))));
			this._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
			this._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Bottom, "_frmMain_Toolbars_Dock_Area_Bottom");
			this._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom";
			this._frmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// frmMain
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.pnlMain);
			this.Controls.Add(this.splitterLeft);
			this.Controls.Add(this.pnlLeft);
			this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Left);
			this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Right);
			this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Bottom);
			this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Top);
			this.Name = "frmMain";
			this.Load += new System.EventHandler(this.frmMain_Load);
			this.pnlLeft.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.tvwFolders)).EndInit();
			this.pnlMain.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.unbFolders)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.lvwFiles)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
			this.ResumeLayout(false);

		}

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main() 
		{
			// Runs the message loop on the main form; STAThread is required for Windows Forms and
			// its clipboard and drag-drop support.
			Application.Run(new frmMain());
		}

		#region Cleanup

		/// <summary>
		/// When disposing, the FileSystemSupport and IconManager properties are read; their getters
		/// create the objects if they were never used, so both always exist before OnDispose and
		/// Dispose are called on them.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				this.FileSystemSupport.OnDispose();
				this.IconManager.Dispose();

				if (components != null)
				{
					components.Dispose();
				}
			}

			base.Dispose(disposing);
		}

		#endregion

		#region Properties

		/// <summary>
		/// Lazily created on first read; the form holds the single instance for its lifetime.
		/// </summary>
		public FileSystemSupport FileSystemSupport
		{
			get
			{
				if (_fileSystemSupport == null)
				{
					_fileSystemSupport = new FileSystemSupport();
				}

				return _fileSystemSupport;
			}
		}

		/// <summary>
		/// Lazily created with this form passed in; every icon in the form is fetched through this
		/// single instance.
		/// </summary>
		public IconManager IconManager
		{
			get
			{
				if (_iconManager == null)
				{
					_iconManager = new IconManager(this);
				}

				return _iconManager;
			}
		}

		#endregion

		#region Methods

		/// <summary>
		/// Runs from Load only after the warning is accepted. It styles the tree, builds the list's
		/// columns and sort comparers, attaches the draw filter, hooks the navigation bar and then
		/// fills the root nodes.
		/// </summary>
		private void InitializeUI()
		{
			// Initialize Tree
			tvwFolders.DisplayStyle = UltraTreeDisplayStyle.WindowsVista;
			// CheckOnExpand lets a node show an expansion indicator before its children exist,
			// which fits the lazy loading done in BeforeExpand.
			tvwFolders.Override.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand;


			// Initialize ListView
			lvwFiles.View = UltraListViewStyle.Details;
			lvwFiles.ItemSettings.LassoSelectMode = LassoSelectMode.LeftMouseButton;
			lvwFiles.ItemSettings.SelectionType = SelectionType.Extended;
			// Folder items get no appearance of their own in SetAppearance, so they show this
			// default image; ViewChanged swaps it when the view size changes.
			lvwFiles.ItemSettings.DefaultImage = GetFolderIcon(lvwFiles.View);
			lvwFiles.ContextMenu = contextMenu1;

			// Add our columns to the subitem columns
			lvwFiles.SubItemColumns.Clear();
			lvwFiles.MainColumn.Text = Strings.Name;
			lvwFiles.ViewSettingsDetails.SubItemColumnsVisibleByDefault = true;
			lvwFiles.ViewSettingsTiles.SubItemsVisibleByDefault = true;
			lvwFiles.ItemSettings.SubItemsVisibleInToolTipByDefault = true;
			// Editing an item's text is the rename path; it is handled in ItemEnteringEditMode and
			// ItemExitingEditMode.
			lvwFiles.ItemSettings.AllowEdit = ALLOW_FILE_RENAME ? DefaultableBoolean.True : DefaultableBoolean.False;

			UltraListViewSubItemColumn columnSize = lvwFiles.SubItemColumns.Add("Size");
			// Values are whole kilobytes, rounded up in PopulateListView; folders leave this value
			// null.
			columnSize.DataType = typeof(long);
			columnSize.Format = FileSizeFormat;
			columnSize.SubItemAppearance.TextHAlign = HAlign.Right;
			columnSize.Text = Strings.Size;

			UltraListViewSubItemColumn columnType = lvwFiles.SubItemColumns.Add("Type");
			columnType.DataType = typeof(string);
			columnType.Text = Strings.Type;

			UltraListViewSubItemColumn columnDateModified = lvwFiles.SubItemColumns.Add("DateModified");
			columnDateModified.Text = Strings.DateModified;
			columnDateModified.DataType = typeof(DateTime);
			columnDateModified.Format = DateFormat;

			UltraListViewSubItemColumn columnDateCreated = lvwFiles.SubItemColumns.Add("DateCreated");
			columnDateCreated.Text = Strings.DateCreated;
			columnDateCreated.DataType = typeof(DateTime);
			columnDateCreated.Format = DateFormat;
			// Hidden in every view by default; the column-header context menu can turn it back on.
			columnDateCreated.VisibleInTilesView = DefaultableBoolean.False;
			columnDateCreated.VisibleInDetailsView = DefaultableBoolean.False;
			columnDateCreated.VisibleInToolTip = DefaultableBoolean.False;

			// Like DateCreated, hidden at first, but listed in the header menu so it can be shown.
			UltraListViewSubItemColumn columnAttributes = lvwFiles.SubItemColumns.Add("Attributes");
			columnAttributes.DataType = typeof(string);
			columnAttributes.VisibleInTilesView = DefaultableBoolean.False;
			columnAttributes.VisibleInDetailsView = DefaultableBoolean.False;
			columnAttributes.VisibleInToolTip = DefaultableBoolean.False;
			columnAttributes.Text = Strings.Attributes;

			// Grouping starts off; the ShowGroups menu item toggles it, and AssignItemsToGroups
			// only builds groups while it is on.
			lvwFiles.ShowGroups = false;

			// Assign FileSystemSortComparer object to the sort comparers
			lvwFiles.MainColumn.SortComparer = new FileSystemSortComparer(lvwFiles.MainColumn);

			// Gives every sub-item column its own comparer, built with that column, to match the
			// one set on the main column.
			for (int i = 0; i < lvwFiles.SubItemColumns.Count; i++)
			{
				UltraListViewSubItemColumn column = lvwFiles.SubItemColumns[i];
				column.SortComparer = new FileSystemSortComparer(column);
			}

			// Hook up a draw filter (a class implementing IUIElementDrawFilter) to perform custom painting
			// of the thumbnail image of the ListView item when it's selected
			lvwFiles.DrawFilter = new UltraListViewSelectedImageDrawFilter();

			// Width is measured from the header and visible rows, and all columns are resized to
			// fill the width.
			lvwFiles.ViewSettingsDetails.ColumnAutoSizeMode = ColumnAutoSizeMode.Header | ColumnAutoSizeMode.VisibleRows;
			lvwFiles.ViewSettingsDetails.AutoFitColumns = AutoFitColumns.ResizeAllColumns;



			// Initialize NavigationBar
			unbFolders.InitializeLocations += new Infragistics.Win.Misc.UltraWinNavigationBar.InitializeLocationsHandler(this.unbFolders_InitializeLocations);

			// Runs after the InitializeLocations handler is attached, so locations created for the
			// root can be filled through it.
			PopulateRoot();

			// Add the Refresh button
			UltraNavigationBarActionButton actionButton =
				new UltraNavigationBarActionButton("Refresh");

			// The Refresh button uses the 32-pixel refresh bitmap; clicks go to
			// unbFolders_ActionButtonClicked.
			actionButton.Settings.Appearance.Image = this.IconManager.GetBitmap(IconName.Refresh32);
			this.unbFolders.ActionButtons.Add(actionButton);

			this.unbFolders.ActionButtonClicked +=
				new Infragistics.Win.Misc.UltraWinNavigationBar.ActionButtonClickedHandler(unbFolders_ActionButtonClicked);
		}

		/// <summary>
		/// Clears the menu, then fills it by context type. A view style gives view choices plus an
		/// Arrange Icons By submenu. An item gives Delete and Rename. A column gives column
		/// visibility toggles and Auto Fit. Each menu item's Tag is what menuItem_Click dispatches
		/// on.
		/// </summary>
		private void PopulateListViewContextMenu(Object context)
		{
			contextMenu1.MenuItems.Clear();

			if (context is UltraListViewStyle)
			{
				// GetNames and GetValues both list the members in value order, so names[i] is the
				// name of values[i].
				string[] names = System.Enum.GetNames(typeof(UltraListViewStyle));
				Array values = System.Enum.GetValues(typeof(UltraListViewStyle));

				IGMenuItem menuItem;

				for (int i = 0; i < values.Length; i++)
				{
					menuItem = new IGMenuItem(
						names[i],
						new System.EventHandler(this.menuItem_Click));

					UltraListViewStyle style = (UltraListViewStyle)values.GetValue(i);
					menuItem.Tag = style;

					// Only the current view's item gets a check mark.
					if (lvwFiles.View == style)
						menuItem.Checked = true;

					contextMenu1.MenuItems.Add(menuItem);
				}

				// Add menu item separator
				contextMenu1.MenuItems.Add(new IGMenuItem("-"));

				IGMenuItem menuItemSortBy;
	
				// The "ArrangeIconsBy" Tag on this parent is how menuItem_Click tells a sort click
				// from a column visibility click.
				menuItemSortBy = new IGMenuItem(Strings.ArrangeIconsBy);
				menuItemSortBy.Tag = "ArrangeIconsBy";
				contextMenu1.MenuItems.Add(menuItemSortBy);

				menuItem = new IGMenuItem(
					lvwFiles.MainColumn.TextResolved,
					new System.EventHandler(this.menuItem_Click));

				menuItem.Tag = lvwFiles.MainColumn;
				// Checked when the column has any sort direction, ascending or descending.
				menuItem.Checked = lvwFiles.MainColumn.Sorting != Sorting.None;
				menuItemSortBy.MenuItems.Add(menuItem);

				for (int i = 0; i < lvwFiles.SubItemColumns.Count; i++)
				{
					UltraListViewSubItemColumn column = lvwFiles.SubItemColumns[i];

					// Columns explicitly hidden in details view are left out of the sort list; a
					// column still at Default counts as visible.
					if (column.VisibleInDetailsView != DefaultableBoolean.False)
					{
						menuItem = new IGMenuItem(
							column.TextResolved,
							new System.EventHandler(this.menuItem_Click));

						menuItem.Tag = column;
						menuItem.Checked = column.Sorting != Sorting.None;
						menuItemSortBy.MenuItems.Add(menuItem);
					}
				}

				menuItemSortBy.MenuItems.Add(new IGMenuItem("-"));

				IGMenuItem showGroupsMenuItem = new IGMenuItem(
					Strings.ShowGroups,
					new System.EventHandler(this.menuItem_Click));

				showGroupsMenuItem.Checked = lvwFiles.ShowGroups;
				// A string Tag; menuItem_Click matches this exact text to toggle grouping.
				showGroupsMenuItem.Tag = "ShowGroups";
				menuItemSortBy.MenuItems.Add(showGroupsMenuItem);
			}
			else if (context is UltraListViewItem)
			{
				UltraListViewItem lvItem = context as UltraListViewItem;
				IGMenuItem menuItem;
				
				menuItem = new IGMenuItem(
					Strings.Delete,
					new System.EventHandler(this.menuItem_Click));

				menuItem.Tag = lvItem;
				// Delete follows ALLOW_FILE_DELETE, so it stays greyed out while the flag is
				// false.
				menuItem.Enabled = ALLOW_FILE_DELETE;
				contextMenu1.MenuItems.Add(menuItem);

				menuItem = new IGMenuItem(
					Strings.Rename,
					new System.EventHandler(this.menuItem_Click));

				menuItem.Tag = lvItem;
				// Rename is enabled only while ALLOW_FILE_RENAME is set.
				menuItem.Enabled = ALLOW_FILE_RENAME;
				contextMenu1.MenuItems.Add(menuItem);
			}
			else if (context is UltraListViewColumnBase)
			{
				IGMenuItem menuItem;

				menuItem = new IGMenuItem(
					lvwFiles.MainColumn.TextResolved,
					new System.EventHandler(this.menuItem_Click));

				menuItem.Tag = lvwFiles.MainColumn;
				// The main column is always shown checked and disabled, so it cannot be hidden.
				menuItem.Checked = true;
				menuItem.Enabled = false;
				contextMenu1.MenuItems.Add(menuItem);

				for (int i = 0; i < lvwFiles.SubItemColumns.Count; i++)
				{
					UltraListViewSubItemColumn column = lvwFiles.SubItemColumns[i];
					// Checked means the column is not explicitly hidden in details view; Default
					// counts as shown.
					bool checkedValue = column.VisibleInDetailsView != DefaultableBoolean.False;

					menuItem = new IGMenuItem(
						column.TextResolved,
						new System.EventHandler(this.menuItem_Click));

					menuItem.Tag = column;
					menuItem.Checked = checkedValue;
					contextMenu1.MenuItems.Add(menuItem);
				}

				contextMenu1.MenuItems.Add("-");

				IGMenuItem autoFitMenuItem = new IGMenuItem(
					Strings.AutoFitColumns,
					new System.EventHandler(this.menuItem_Click));

				// This Tag only marks the item's type for menuItem_Click, which toggles the check
				// mark; the Default value itself is never read.
				autoFitMenuItem.Tag = AutoFitColumns.Default;

				if (lvwFiles.ViewSettingsDetails.AutoFitColumns == AutoFitColumns.ResizeAllColumns)
					autoFitMenuItem.Checked = true;

				contextMenu1.MenuItems.Add(autoFitMenuItem);
			}
		}

		/// <summary>
		/// Builds Desktop with My Computer beneath it in both the tree and the navigation bar. Each
		/// location's Tag points to its tree node. Neither node gets a DirectoryInfo Tag, so
		/// PopulateListView shows nothing for them.
		/// </summary>
		private void PopulateRoot()
		{
			// Add Desktop node to Tree:
			UltraTreeNode desktopNode = tvwFolders.Nodes.Add("Desktop", Strings.Desktop);
			desktopNode.Override.NodeAppearance.Image = this.IconManager.GetBitmap(IconName.Desktop);
			desktopNode.Override.ExpandedNodeAppearance.Image = this.IconManager.GetBitmap(IconName.Desktop);

			// Add Desktop locations to NavigationBar:
			UltraNavigationBarRootLocation rootLocation = this.unbFolders.RootLocation;
			// Same key as the tree node; PopulateChildFolders treats the keys "Desktop" and
			// "MyComputer" specially.
			rootLocation.Key = "Desktop";
			rootLocation.Settings.Appearance.Image = this.IconManager.GetBitmap(IconName.Desktop);
			rootLocation.IncludeTextInFullPath = false;
			// Every location stores its tree node in Tag; the navigation bar handlers read it back
			// to know where to navigate.
			rootLocation.Tag = desktopNode;

			// Add My Computer node to Tree:
			UltraTreeNode myComputer = desktopNode.Nodes.Add("MyComputer", Strings.MyComputer);
			myComputer.Override.NodeAppearance.Image = this.IconManager.GetBitmap(IconName.MyComputer);
			myComputer.Override.ExpandedNodeAppearance.Image = this.IconManager.GetBitmap(IconName.MyComputer);

			// Add My Computer locations to NavigationBar:
			UltraNavigationBarLocation myComputerLocation =
				rootLocation.Locations.Add("MyComputer", Strings.MyComputer);
			myComputerLocation.Settings.Appearance.Image = this.IconManager.GetBitmap(IconName.MyComputer);
			myComputerLocation.IncludeTextInFullPath = false;
			// Links the My Computer location to its node; PopulateChildFolders adds the drive
			// locations under it.
			myComputerLocation.Tag = myComputer;

			// Setup Tree and NavigationBar appearance
			tvwFolders.Override.NodeAppearance.Image = this.IconManager.GetBitmap(IconName.FolderSmall);
			tvwFolders.Override.ExpandedNodeAppearance.Image = this.IconManager.GetBitmap(IconName.FolderOpenSmall);
			unbFolders.LocationSettings.Appearance.Image = this.IconManager.GetBitmap(IconName.FolderSmall);

			// Desktop already has a child, so PopulateChildFolders returns at once for it, and its
			// lack of a Tag leaves the list empty.
			desktopNode.Expanded = true;
			desktopNode.Selected = true;
		}

		/// <summary>
		/// Reloads the list for a folder or drive node. It skips nodes without a DirectoryInfo Tag.
		/// Folder items are built before file items, each with one sub-item per column. Items are
		/// then grouped and the main column is auto-sized. The finally block resets the cursor and
		/// ends the update even when a file system call throws.
		/// </summary>
		private void PopulateListView(UltraTreeNode node)
		{
			if (node == null || node.Tag == null)
				return;

			try
			{
				lvwFiles.BeginUpdate();
				this.Cursor = Cursors.WaitCursor;

				lvwFiles.Items.Clear();

				// Both calls take the tree node, not a path; the node's Tag holds the directory to
				// read.
				DirectoryInfo[] directories = this.FileSystemSupport.GetDirectories(node);
				FileInfo[] files = this.FileSystemSupport.GetFiles(node);

				UltraListViewItem[] folderItems = new UltraListViewItem[directories.Length];

				// Add Directories first
				for (int i = 0; i < directories.Length; i++)
				{
					DirectoryInfo directoryInfo = directories[i];
					// The array length matches the column count, but the value indices below
					// assume the five columns in their InitializeUI order.
					UltraListViewSubItem[] subItems = new UltraListViewSubItem[lvwFiles.SubItemColumns.Count];

					for (int j = 0; j < subItems.Length; j++)
					{
						subItems[j] = new UltraListViewSubItem();
					}

					// Folders have no size; grouping files them under "Folders" before the size is
					// checked.
					subItems[0].Value = null;
					subItems[1].Value = Strings.FileFolder;
					subItems[2].Value = directoryInfo.LastWriteTime;
					subItems[3].Value = directoryInfo.CreationTime;
					subItems[4].Value = FileSystemSupport.GetDisplayString(directoryInfo.Attributes);

					UltraListViewItem lvItem =
						new UltraListViewItem(directoryInfo.Name, subItems);

					lvItem.Tag = directoryInfo;

					folderItems[i] = lvItem;
				}

				UltraListViewItem[] fileItems = new UltraListViewItem[files.Length];

				for (int i = 0; i < files.Length; i++)
				{
					FileInfo fileInfo = files[i];

					UltraListViewSubItem[] subItems = new UltraListViewSubItem[lvwFiles.SubItemColumns.Count];

					for (int j = 0; j < subItems.Length; j++)
					{
						subItems[j] = new UltraListViewSubItem();
					}

					// Bytes are rounded up to kilobytes: 0 bytes gives 0, 1 byte gives 1, 1024
					// gives 1, and 1025 gives 2.
					subItems[0].Value = (long)Math.Ceiling(fileInfo.Length / 1024.0);
					subItems[1].Value = this.FileSystemSupport.GetFileType(fileInfo.FullName);
					subItems[2].Value = fileInfo.LastWriteTime;
					subItems[3].Value = fileInfo.CreationTime;
					subItems[4].Value = FileSystemSupport.GetDisplayString(fileInfo.Attributes);

					UltraListViewItem lvItem =
						new UltraListViewItem(fileInfo.Name, subItems);

					lvItem.Tag = fileInfo;
					// The icon size depends on the current view, which is why ViewChanged reloads
					// the whole list.
					SetAppearance(lvItem);

					// The extension is lowercased, so ".DLL" and ".Sys" files are also shown
					// disabled.
					if (fileInfo.Extension.ToLower() == ".sys" ||
						fileInfo.Extension.ToLower() == ".dll")
					{
						lvItem.Enabled = false;
					}

					fileItems[i] = lvItem;
				}

				// Folders are added before files, so unsorted lists show folders first.
				lvwFiles.Items.AddRange(folderItems);
				lvwFiles.Items.AddRange(fileItems);

				AssignItemsToGroups();

				ColumnAutoSizeMode autoSizeMode;
				autoSizeMode = ColumnAutoSizeMode.Header;

				// With 100 items or fewer, every row is measured; larger folders measure only the
				// visible rows.
				if (lvwFiles.Items.Count <= 100)
				{
					autoSizeMode |= ColumnAutoSizeMode.AllRowsInView;
				}
				else
				{
					autoSizeMode |= ColumnAutoSizeMode.VisibleRows;
				}

				lvwFiles.MainColumn.PerformAutoResize(autoSizeMode);
			}
			finally
			{
				// This also runs after a failure partway through, so a partly filled list still
				// gets an active item.
				if (lvwFiles.ActiveItem == null && lvwFiles.Items.Count > 0)
					lvwFiles.ActiveItem = lvwFiles.Items[0];

				this.Cursor = Cursors.Default;
				lvwFiles.EndUpdate(true);
			}
		}

		/// <summary>
		/// Sets the icon only for file items. Executables, icons and bitmaps try their own per-file
		/// icon first. Every other file, and any of those without an icon, shares one cached
		/// appearance per extension and icon size. The native handle from the last icon call is
		/// added to IconHandles in finally, including on the early returns.
		/// </summary>
		private void SetAppearance(UltraListViewItem item)
		{
			if (!(item.Tag is FileInfo))
				return;

			FileInfo fi = item.Tag as FileInfo;
			IntPtr pIcon = IntPtr.Zero;

			try
			{
				string fileName = fi.FullName;
				string extension = fi.Extension.ToLower();

				// Small icons for Details and List views; large icons for every other view.
				IconSize iconSize = (lvwFiles.View == UltraListViewStyle.Details || lvwFiles.View == UltraListViewStyle.List) ? IconSize.Small : IconSize.Large;

				// Compiled applications (.exe), Icons (.ico), and Bitmaps (.bmp) shouldn't have their appearance
				// cached since the appearances will be unique for every file
				if (extension.ToLower() == ".exe" || extension.ToLower() == ".ico" || extension.ToLower() == ".bmp")
				{
					// A per-file icon; if none comes back, the code falls through to the shared
					// per-extension appearance.
					Icon icon = FileSystemSupport.IconFromFile(fileName, iconSize, out pIcon);
					Bitmap image = icon != null ? icon.ToBitmap() : null;

					if (image != null)
					{
						item.Appearance.Image = image;
						return;
					}

					// Note: for exe files that don't have their own icon, we fall through to the caching below
				}

				// Create a hashtable of all appearances we create based on the iconSize
				if (cachedAppearances == null)
				{
					cachedAppearances = new Dictionary<string, AppearanceBase>(StringComparer.InvariantCultureIgnoreCase);
				}

				// Key example: a ".txt" file in Details view gives ".txt_Small", so a view change
				// to a large-icon view uses a separate entry.
				string lookupKey = string.Format("{0}_{1}", extension, iconSize.ToString());

				if (cachedAppearances.ContainsKey(lookupKey))
				{
					// Items with the same key share one Appearance object, so a change to it shows
					// on all of them.
					item.Appearance = (Appearance)cachedAppearances[lookupKey];
					return;
				}

				Appearance appearance = new Appearance();

				Icon iconForExtension = FileSystemSupport.IconFromFileExtension(extension, iconSize, out pIcon);
				// A null image is cached too, so that extension is not looked up again.
				appearance.Image = iconForExtension != null ? Infragistics.Win.DrawUtility.IconToBitmap(iconForExtension) : null;

				// Add the cached appearance based on the extension and the iconSize
				cachedAppearances.Add(lookupKey, appearance);

				// Set the appearance to the cached appearance that represents this item's appearance
				item.Appearance = appearance;
			}
			finally
			{
				if (pIcon != IntPtr.Zero)
				{
					this.FileSystemSupport.IconHandles.Add(pIcon);
				}
			}
		}

		/// <summary>
		/// The location's Tag gives the tree node; the other overload goes the other way, finding
		/// the location from the node's FullPath.
		/// </summary>
		private void PopulateChildFolders(UltraNavigationBarLocation location)
		{
			UltraTreeNode node = location.Tag as UltraTreeNode;
			this.PopulateChildFolders(node, location);
		}

		private void PopulateChildFolders(UltraTreeNode node)
		{
			UltraNavigationBarLocation location = unbFolders.FromFullPath(node.FullPath);
			this.PopulateChildFolders(node, location);
		}

		/// <summary>
		/// Adds children once per node; a node that already has children is left alone. Folders get
		/// one child node and one location per subdirectory. My Computer gets one per drive.
		/// Desktop is skipped because it already holds My Computer.
		/// </summary>
		private void PopulateChildFolders(UltraTreeNode node, UltraNavigationBarLocation location)
		{
			if (node.HasNodes)
				return;

			string key = node.Key;

			if (key != "MyComputer" && key != "Desktop")
			{
				DirectoryInfo[] directories = this.FileSystemSupport.GetDirectories(node);

				// Empty or unreadable results add nothing, so the node keeps no children and is
				// checked again on the next expand.
				if (directories == null || directories.Length == 0)
					return;

				for (int i = 0; i < directories.Length; i++)
				{
					DirectoryInfo dir = directories[i];

					// The node key is the full path; ItemDoubleClick relies on this to find a
					// folder's node with GetNodeByKey.
					UltraTreeNode childNode = node.Nodes.Add(dir.FullName, dir.Name);
					childNode.Tag = dir;

					UltraNavigationBarLocation childLocation = location.Locations.Add(dir.FullName, dir.Name);
					// The matching location points back to the child node, keeping the navigation
					// bar and tree in step.
					childLocation.Tag = childNode;
				}
			}
			else if (key == "MyComputer" &&
				node.Nodes.Count == 0)
			{ 
				string[] drives = FileSystemSupport.GetLogicalDrives();

				for (int i = 0; i < drives.Length; i++)
				{ 
					string drive = drives[i];
					// Drives of Unknown type are skipped entirely; no node or location is created
					// for them.
					DriveType type = FileSystemSupport.GetDriveType(drive);

					// We want to skip unknown drives
					if (type == DriveType.Unknown)
						continue;

					// The first two characters of the root, e.g. "C:\" gives "C:", used as the
					// location key and inside the display text.
					string driveString = drive.Length >= 2 ? drive.Substring(0, 2) : drive;
					string displayString = string.Format("{0} ({1})", FileSystemSupport.GetDisplayString(type), driveString);

					Bitmap image = null;

					// Drive nodes are added by text only with no key, unlike folder nodes; the
					// DirectoryInfo in Tag lets folders be listed and populated under them.
					UltraTreeNode childNode = node.Nodes.Add(displayString);
					childNode.Tag = new DirectoryInfo(drive);

					UltraNavigationBarLocation childLocation = location.Locations.Add(driveString, driveString);
					childLocation.DisplayText = displayString;
					childLocation.Tag = childNode;

					// Drive types not listed here keep the default folder image.
					switch (type)
					{
						case DriveType.CDRom:
							image = this.IconManager.GetBitmap(IconName.CDRom);
							break;
						case DriveType.Fixed:
							image = this.IconManager.GetBitmap(IconName.LocalDisc);
							break;
						case DriveType.Remote:
							image = this.IconManager.GetBitmap(IconName.NetworkDrive);
							break;
						case DriveType.Removable:
							image = this.IconManager.GetBitmap(IconName.RemovableDrive);
							break;
					}

					if (image != null)
					{
						childNode.Override.NodeAppearance.Image = image;
						childNode.Override.ExpandedNodeAppearance.Image = image;
						childLocation.Settings.Appearance.Image = image;
					}
				}
			}
		}

		/// <summary>
		/// Groups by the first sub-item column that has a sort direction; if none is sorted, the
		/// main column is used, whether or not it is sorted itself.
		/// </summary>
		private void AssignItemsToGroups()
		{
			for (int i = 0; i < lvwFiles.SubItemColumns.Count; i++)
			{
				UltraListViewSubItemColumn column = lvwFiles.SubItemColumns[i];

				if (column.Sorting != Sorting.None)
				{
					AssignItemsToGroups(column);
					return;
				}
			}

			AssignItemsToGroups(lvwFiles.MainColumn);
		}

		/// <summary>
		/// Rebuilds the groups for one column. Existing groups are cleared first, so turning
		/// ShowGroups off also removes them. Each item gets a group key and an order value, which
		/// is stored in the group's Tag. The groups are then sorted with GroupByValueSortComparer.
		/// </summary>
		private void AssignItemsToGroups(UltraListViewColumnBase column)
		{
			lvwFiles.Groups.Clear();

			// Don't sorts items into groups if ShowGroups is false
			if (lvwFiles.ShowGroups == false)
				return;

			// Loop through all the items and assign them to groups
			for (int i = 0; i < lvwFiles.Items.Count; i++)
			{
				UltraListViewItem item = lvwFiles.Items[i];

				// The main column groups on the item text; other columns read the sub-item with
				// the same key as the column.
				object value = column is UltraListViewMainColumn
					? item.Text : item.SubItems[column.Key].Value;

				// This is the key into the Groups collection to find the Group item we need to add the 
				// ListView item to
				string key = string.Empty;

				// This will be used to assign to the tag of the group if the group didn't exist; this
				// value will be used during an IComparer sort
				object tagValue = null;

				// Dates are bucketed by day. A date 3 days ago is "In the last week". Exactly 7
				// days ago fails the > check and moves on to the month and year tests. The numbers
				// 0 to 6 give the order.
				if (column.DataType == typeof(DateTime))
				{
					// Both date columns are filled for every item in PopulateListView, so the cast
					// has a value to unbox.
					DateTime dateTime = (DateTime)value;
					dateTime = dateTime.Date; // the returned DateTime will have the time set to 12:00 AM

					if (dateTime == DateTime.Today)
					{
						key = "Today";
						tagValue = 0;
					}
					else if (dateTime == DateTime.Today.AddDays(-1))
					{
						key = "Yesterday";
						tagValue = 1;
					}
					else if (dateTime > DateTime.Today.AddDays(-7))
					{
						key = "In the last week";
						tagValue = 2;
					}
					else if (dateTime.Month == DateTime.Today.Month &&
						dateTime.Year == DateTime.Today.Year)
					{
						key = "Earlier this month";
						tagValue = 3;
					}
					else if (dateTime.Year == DateTime.Today.Year)
					{
						key = "Earlier this year";
						tagValue = 4;
					}
					else if (dateTime.Year == DateTime.Today.Year - 1)
					{
						key = "Last year";
						tagValue = 5;
					}
					else
					{
						key = "A long time ago";
						tagValue = 6;
					}
				}
				else if (column.Key == "Size")
				{
					// Values are kilobytes, so the limits read 64 KB, 128 KB, 1 MB, 1 GB and 1 TB.
					// For example, a 100 KB file is "Small" and a 5000 KB file is "Large".
					long longValue = value == null ? 0 : (long)value;

					if (item.Tag is DirectoryInfo)
					{
						// Folders are checked before size, so their null size never reaches the
						// "Zero" bucket; 99 puts them after every size group.
						key = "Folders";
						tagValue = 99;
					}
					else if (longValue == 0)
					{
						key = "Zero";
						tagValue = 0;
					}
					else if (longValue < 64)
					{
						key = "Tiny";
						tagValue = 1;
					}
					else if (longValue < 128)
					{
						key = "Small";
						tagValue = 2;
					}
					else if (longValue < 1024)
					{
						key = "Medium";
						tagValue = 3;
					}
					else if (longValue < 1024 * 1024)
					{
						key = "Large";
						tagValue = 4;
					}
					else if (longValue < 1024 * 1024 * 1024)
					{
						key = "Gigantic";
						tagValue = 5;
					}
					else
					{
						key = "So inconceivably humongous that to even glance at the file sideways causes immediate and irreversible brain damage";
						tagValue = 6;
					}
				}
				else if (column.Key == "Type" ||
					     column.Key == "Attributes")
				{
					// The text itself is the key; with no order value, GetGroup uses the key as
					// the Tag, so these groups order by text.
					key = value as string;
				}
				else if (column is UltraListViewMainColumn)
				{
					key = value as string;
					// One group per uppercase first letter; an empty name goes to the " " group.
					key = key.Length > 0 ? key.Substring(0, 1) : " ";
					key = key.ToUpper();
				}

				// Assign the item to the group based on the key
				item.Group = this.GetGroup(key, tagValue);
			}

			// Now we sort the Groups collection
			lvwFiles.Groups.Sort(new GroupByValueSortComparer());
		}

		/// <summary>
		/// This method is used to make retrieving Group with the specified key more convenient.
		/// If the Group with the specified key doesn't exist, it'll be created and added to the
		/// Groups collection.
		/// </summary>
		/// <param name="key">A unique string that identifies the specific Group</param>
		/// <param name="tagValue">If a Group with the specified key doesn't exist, this value will be assigned to the Tag property of the created group</param>
		/// <returns>UltraListViewGroup</returns>
		private UltraListViewGroup GetGroup(string key, object tagValue)
		{
			// An empty key and a null key both map to the single " " group.
			if (key == null || key.Length == 0)
				key = " ";

			// Without an order value, the key string itself becomes the Tag.
			if (tagValue == null)
				tagValue = key;

			if (!lvwFiles.Groups.Exists(key))
			{
				lvwFiles.Groups.Add(key);
			}

			UltraListViewGroup group = lvwFiles.Groups[key];
			// The Tag is written on every call, not only on creation; within one
			// AssignItemsToGroups pass, every item with a given key passes the same value.
			group.Tag = tagValue;

			// Return the reference
			return group;
		}

		/// <summary>
		/// Picks the folder bitmap size to match the view: small for Details and List, medium for
		/// Tiles, large for any other view.
		/// </summary>
		public System.Drawing.Bitmap GetFolderIcon(UltraListViewStyle view)
		{
			switch (view)
			{
				case UltraListViewStyle.Details:
				case UltraListViewStyle.List:
					return this.IconManager.GetBitmap(IconName.FolderSmall);

				case UltraListViewStyle.Tiles:
					return this.IconManager.GetBitmap(IconName.FolderMedium);

				default:
					return this.IconManager.GetBitmap(IconName.FolderLarge);
			}
		}

		/// <summary>
		/// Records which control started a navigation, so Navigate does not drive that control
		/// again.
		/// </summary>
		private enum NavigateSource
		{
			Tree,
			NavigationToolbar,
			NavigationBar,
		};

		/// <summary>
		/// Full navigation: children are filled, the list is reloaded and all controls are synced.
		/// </summary>
		private void Navigate(UltraTreeNode node, NavigateSource source)
		{
			this.Navigate(node, source, true);
		}

		/// <summary>
		/// Mutes the toolbar's AfterNavigation, the navigation bar's SelectedLocationChanged and
		/// the tree's AfterSelect. Moving those controls here in code would otherwise call Navigate
		/// again. The finally block turns the events back on, including after the early return.
		/// With selectNode false, only the node's child folders are filled.
		/// </summary>
		private void Navigate(UltraTreeNode node, NavigateSource source, bool selectNode)
		{
			// Disable events
			ultraToolbarsManager1.EventManager.SetEnabled(
				ToolbarEventIds.AfterNavigation, false);

			unbFolders.EventManager.Disable(Infragistics.Win.Misc.UltraWinNavigationBar.UltraNavigationBarEventIds.SelectedLocationChanged);
			tvwFolders.EventManager.SetEnabled(TreeEventIds.AfterSelect, false);

			try
			{
				// Populate ListView and NavigationBar accordingly
				this.PopulateChildFolders(node);

				// This return still passes through finally, so the events are turned back on.
				if (!selectNode)
				{
					return;
				}

				this.PopulateListView(node);

				// When the tree started the navigation, the node is already selected. It is
				// selected again only for other sources.
				if (source != NavigateSource.Tree)
				{
					// Select the NavigationNode and scroll it into view
					node.BringIntoView();
					node.Selected = true;
				}
				
				// The toolbar is moved only when it has no current item or its text differs from
				// the node's, so repeat visits to the same name are not sent again.
				if (source != NavigateSource.NavigationToolbar)
				{
					// Manuall set the CurrentItem of the Navigation toolbar
					if (ultraToolbarsManager1.NavigationToolbar.CurrentItem == null)
					{
						ultraToolbarsManager1.NavigationToolbar.NavigateTo(node.Text, node);
					}
					else if (ultraToolbarsManager1.NavigationToolbar.CurrentItem.Text != node.Text)
					{
						ultraToolbarsManager1.NavigationToolbar.NavigateTo(node.Text, node);
					}
				}

				// The navigation bar is moved by the tree node's full path.
				if (source != NavigateSource.NavigationBar)
				{
					// Navigate NavigationBar to match Tree
					unbFolders.NavigateTo(node.FullPath, true);
				}

				return;
			}
			finally
			{
				// Re-enable events
				ultraToolbarsManager1.EventManager.SetEnabled(
					ToolbarEventIds.AfterNavigation, true);

				unbFolders.EventManager.Enable(Infragistics.Win.Misc.UltraWinNavigationBar.UltraNavigationBarEventIds.SelectedLocationChanged);
				tvwFolders.EventManager.SetEnabled(TreeEventIds.AfterSelect, true);
			}
		}

        #endregion //Methods		

        #region Events

        /// <summary>
        /// Loads the application style library first. If either file flag is set, it shows a
        /// warning listing the enabled flags. Answering No closes the form before InitializeUI
        /// runs, so no tree or list is ever built.
        /// </summary>
        private void frmMain_Load(object sender, System.EventArgs e)
        {
            Infragistics.StyleLibrary.GetStyleLibrary windowsStyleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
            Infragistics.Win.AppStyling.StyleManager.Load(windowsStyleLibrary.GetIsl());


            if (ALLOW_FILE_RENAME || ALLOW_FILE_DELETE)
            {
                string text = Strings.WarningLine1;
                text += Environment.NewLine;
                text += Environment.NewLine;

                if (ALLOW_FILE_RENAME)
                    text += ("ALLOW_FILE_RENAME" + Environment.NewLine);

                if (ALLOW_FILE_DELETE)
                    text += ("ALLOW_FILE_DELETE" + Environment.NewLine);

                text += Environment.NewLine;
                text += Strings.WarningLine2;
                text += Environment.NewLine;
                text += Environment.NewLine;
                text += Strings.WarningLine3;

                // Only No stops; answering Yes falls through to InitializeUI.
                if (DialogResult.No == System.Windows.Forms.MessageBox.Show(
                    text,
                    Strings.WarningTitle,
                    MessageBoxButtons.YesNo,
                    MessageBoxIcon.Warning))
                {
                    this.Close();
                    return;
                }
            }

            InitializeUI();
        }

        /// <summary>
        /// Fills a node's children just before it expands; the overload also fills the matching
        /// navigation bar location.
        /// </summary>
        private void tvwFolders_BeforeExpand(object sender, Infragistics.Win.UltraWinTree.CancelableNodeEventArgs e)
        {
            PopulateChildFolders(e.TreeNode);
        }

        /// <summary>
        /// A click on a collapsed node expands it. A click on the expansion indicator is excluded,
        /// so the tree's own indicator handling is left alone.
        /// </summary>
        private void tvwFolders_MouseUp(object sender, MouseEventArgs e)
        {
            UltraTree tree = sender as UltraTree;
            Point pt = new Point (e.X, e.Y);
            
            UltraTreeNode node = tree.GetNodeFromPoint(pt);

            if (node != null)
            {
                if (!node.Expanded)
                {
                    if (!(tree.UIElement.ElementFromPoint(pt) is ExpansionIndicatorUIElement))
                    {
                        node.Expanded = true;
                    }
                }
            }
        }

        /// <summary>
        /// Navigation happens only when exactly one node is newly selected; clearing the selection
        /// or selecting several nodes does nothing.
        /// </summary>
        private void tvwFolders_AfterSelect(object sender, SelectEventArgs e)
        {
            // Only expect one node to be selected
            UltraTreeNode node = e.NewSelections.Count == 1
                ? e.NewSelections[0] : null;

            if (node == null) 
                return;

            this.Navigate(node, NavigateSource.Tree);
        }

        /// <summary>
        /// Dispatches on the clicked item's Tag type: a view style, Auto Fit, the ShowGroups
        /// string, a column, or a list item. Check marks set here last only until the next right
        /// click rebuilds the menu.
        /// </summary>
        private void menuItem_Click(object sender, System.EventArgs e)
        {
            IGMenuItem clickedMenuItem = sender as IGMenuItem;

            if (clickedMenuItem == null)
                return;

            if (clickedMenuItem.Tag is UltraListViewStyle)
            {
                clickedMenuItem.Checked = true;
                UltraListViewStyle newStyle = (UltraListViewStyle)clickedMenuItem.Tag;

                // Setting View raises ViewChanged, which reloads the list with icons sized for the
                // new view.
                lvwFiles.View = newStyle;
            }
            else if (clickedMenuItem.Tag is AutoFitColumns)
            {
                clickedMenuItem.Checked = !clickedMenuItem.Checked;
                // Toggles between resizing all columns and no automatic fit.
                lvwFiles.ViewSettingsDetails.AutoFitColumns = clickedMenuItem.Checked ? AutoFitColumns.ResizeAllColumns : AutoFitColumns.None;
            }
            else if (clickedMenuItem.Tag is string &&
                (string)clickedMenuItem.Tag == "ShowGroups")
            {
                lvwFiles.ShowGroups = !lvwFiles.ShowGroups;
                // Regroups after the toggle; when grouping is now off, this only clears the
                // groups.
                this.AssignItemsToGroups();
            }
            else if (clickedMenuItem.Tag is UltraListViewColumnBase)
            {
                // A column item inside the Arrange Icons By submenu sorts; a top-level column
                // item, from the header menu, toggles visibility.
                if (clickedMenuItem.Parent != contextMenu1)
                {
                    IGMenuItem parent = clickedMenuItem.Parent as IGMenuItem;

                    if (parent.Tag is string && (string)parent.Tag == "ArrangeIconsBy")
                    {
                        UltraListViewColumnBase column = clickedMenuItem.Tag as UltraListViewColumnBase;
                        // Descending becomes Ascending; None or Ascending becomes Descending, so
                        // the first click on an unsorted column sorts descending.
                        column.Sorting = column.Sorting == Sorting.Descending ? Sorting.Ascending : Sorting.Descending;

                        this.AssignItemsToGroups(column);
                    }
                }
                else
                { 
                    // The cast gives null for the main column, so only sub-item columns can be
                    // hidden or shown.
                    UltraListViewSubItemColumn column = clickedMenuItem.Tag as UltraListViewSubItemColumn;

                    if (column != null)
                    {
                        column.VisibleInDetailsView = column.VisibleInDetailsView == DefaultableBoolean.False
                            ? DefaultableBoolean.True : DefaultableBoolean.False;

                        // Tiles view and tooltips follow the details-view setting.
                        column.VisibleInTilesView = column.VisibleInDetailsView;
                        column.VisibleInToolTip = column.VisibleInDetailsView;
                    }
                }
            }
            else if (clickedMenuItem.Tag is UltraListViewItem)
            {
                UltraListViewItem item = clickedMenuItem.Tag as UltraListViewItem;

                // Delete and Rename are told apart by text, which lets KeyDown's unattached Delete
                // item take this path too.
                if (clickedMenuItem.Text == Strings.Delete)
                {
                    if (DialogResult.Yes == System.Windows.Forms.MessageBox.Show(
                        Strings.DeleteMessage,
                        Strings.WarningTitle,
                        MessageBoxButtons.YesNo,
                        MessageBoxIcon.Warning))
                    {
                        UltraListViewSelectedItemsCollection selItems = lvwFiles.SelectedItems;

                        // Deletes every selected item, not only the one in Tag. It walks from the
                        // last index down, so removals do not shift the indices still to visit. An
                        // item leaves the list only when DeleteFileSystemObject returns true.
                        for (int i = selItems.Count - 1; i >= 0; i--)
                        {
                            UltraListViewItem lvItem = selItems[i];
                            if (this.FileSystemSupport.DeleteFileSystemObject(lvItem))
                            {
                                lvwFiles.Items.Remove(lvItem);
                            }
                        }
                    }
                }
                else if (clickedMenuItem.Text == Strings.Rename)
                {
                    // Edit mode triggers the rename handlers: ItemEnteringEditMode saves the text
                    // and ItemExitingEditMode does the rename.
                    item.BeginEdit();
                }
            }
        }

        /// <summary>
        /// On a right click, it picks the menu: item menu over an item, column menu over a column
        /// header, view menu anywhere else.
        /// </summary>
        private void lvwFiles_MouseDown(object sender, MouseEventArgs e)
        {
            if (e.Button == MouseButtons.Right)
            {
                Point pt = new Point(e.X, e.Y);

                UltraListView lvwFiles = sender as UltraListView;

                UltraListViewItem lvItem = lvwFiles.ItemFromPoint(pt, true);

                if (lvItem != null)
                {
                    this.PopulateListViewContextMenu(lvItem);
                    return;
                }
                else
                {
                    UIElement element = lvwFiles.UIElement.ElementFromPoint(pt);

                    // Walks up from the element under the pointer, so a click on a header's text
                    // or image still finds the header element.
                    for (; element != null; element = element.Parent)
                    {
                        UltraListViewColumnHeaderUIElement headerElement = element as UltraListViewColumnHeaderUIElement;

                        if (headerElement != null)
                        {
                            this.PopulateListViewContextMenu(lvwFiles.ViewSettingsDetails.AutoFitColumns);

                            UltraListViewColumnBase column = headerElement.Column;

                            this.PopulateListViewContextMenu(column);
                            return;
                        }
                    }
                }

                // Reached when neither an item nor a header is under the pointer.
                this.PopulateListViewContextMenu(lvwFiles.View);
            }
        }

        /// <summary>
        /// Updates the folder image size and reloads the list for the tree's active node, because
        /// file icons are sized by the view when items are built.
        /// </summary>
        private void lvwFiles_ViewChanged(object sender, System.EventArgs e)
        {
            UltraListView lvwFiles = sender as UltraListView;
            lvwFiles.ItemSettings.DefaultImage = GetFolderIcon(lvwFiles.View);

            this.PopulateListView(tvwFolders.ActiveNode);
        }

        /// <summary>
        /// Opens folder items only; files do nothing. The node is found by full path, which works
        /// only once its parent has been populated. The node is then activated and selected, and
        /// its children are filled. KeyDown also calls this for Enter.
        /// </summary>
        private void lvwFiles_ItemDoubleClick(object sender, Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs e)
        {
            DirectoryInfo info = e.Item.Tag as DirectoryInfo;

            if (info != null)
            {
                UltraTreeNode node = tvwFolders.GetNodeByKey(info.FullName);

                if (node != null)
                {
                    tvwFolders.ActiveNode = node;
                    node.Selected = true;

                    PopulateChildFolders(node);
                }
            }
        }

        private void lvwFiles_ItemEnteringEditMode(object sender, Infragistics.Win.UltraWinListView.ItemEnteringEditModeEventArgs e)
        {
            // Saved so the exit handler can tell whether the name actually changed.
            beforeEditText = e.Item.Text;
        }

        private void lvwFiles_ItemExitingEditMode(object sender, Infragistics.Win.UltraWinListView.ItemExitingEditModeEventArgs e)
        {
            // Cancelled edits skip the rename entirely.
            if (e.ApplyChanges)
            {
                DirectoryInfo directory = e.Item.Tag as DirectoryInfo;
                FileInfo file = e.Item.Tag as FileInfo;

                bool renameExists = false;
                
                if (file != null)
                {
                    if (beforeEditText != e.Editor.CurrentEditText)
                    {
                        // The target path is the file's folder, a backslash and the new name; an
                        // existing file there blocks the rename.
                        renameExists = File.Exists(string.Format("{0}\\{1}", file.DirectoryName, e.Editor.CurrentEditText));
                    }
                }

                if (directory != null)
                {
                    if (beforeEditText != e.Editor.CurrentEditText)
                    {
                        // For folders, the check looks for an existing folder of the new name
                        // beside this one, in the parent directory.
                        renameExists = Directory.Exists(string.Format("{0}\\{1}", directory.Parent.FullName, e.Editor.CurrentEditText));
                    }
                }

                if (renameExists)
                {
                    MessageBox.Show(string.Format(Strings.CannotRenameMessage, e.Editor.CurrentEditText), Strings.CannotRenameTitle, MessageBoxButtons.OK, MessageBoxIcon.Error);
                    // Cancelling keeps the item in edit mode after the error message.
                    e.Cancel = true;                    
                }

                if (!renameExists && (directory != null || file != null))
                {
                    // ApplyChanges takes the rename result, so a failed rename leaves the old text
                    // on the item.
                    e.ApplyChanges = this.FileSystemSupport.RenameFileSystemObject(e.Item, e.Editor.CurrentEditText);
                }
            }
        }

        /// <summary>
        /// Builds tooltips for folder items only; sub-item tooltips and file items keep the default
        /// text. If the folder cannot be read, the tooltip is cancelled. Subfolders are listed when
        /// present, otherwise files, up to six names. With 10 subfolders, max is 5, so indices 0 to
        /// 5 appear followed by "...". With 3 subfolders, max is 2, so all three appear and "..."
        /// is omitted.
        /// </summary>
        private void lvwFiles_ToolTipDisplaying(object sender, Infragistics.Win.UltraWinListView.ToolTipDisplayingEventArgs e)
        {
            if (e.IsToolTipForSubItem)
            {
                return;
            }

            DirectoryInfo directory = e.Item.Tag as DirectoryInfo;

            if (directory != null)
            {
                StringBuilder builder = new StringBuilder();

                DirectoryInfo[] subfolders = null;
                FileInfo[] files = null;

                try
                {
                    subfolders = directory.GetDirectories();
                    files = directory.GetFiles();
                }
                catch
                {
                }

                // Either read failing leaves an array null, and then no tooltip is shown.
                if (subfolders == null || files == null)
                {
                    e.Cancel = true;
                    return;
                }

                int max = 0;

                if (subfolders.Length == 0 && files.Length == 0)
                {
                    builder.Append(Strings.FolderIsEmpty);
                }
                else if (subfolders.Length > 0)
                {
                    builder.Append(directory.Name);
                    builder.Append(Environment.NewLine);
                    builder.Append(Strings.Folders);
                    builder.Append(Environment.NewLine);

                    max = Math.Min(5, subfolders.Length - 1);

                    for (int i = 0; i <= max; i++)
                    {
                        builder.Append(subfolders[i].Name);

                        if (i < max)
                            builder.Append(", ");
                    }

                    if (max < subfolders.Length - 1)
                        builder.Append("...");
                }
                else if (files.Length > 0)
                {
                    builder.Append(directory.Name);
                    builder.Append(Environment.NewLine);
                    builder.Append(Strings.Files);
                    builder.Append(Environment.NewLine);

                    max = Math.Min(5, files.Length - 1);

                    for (int i = 0; i <= max; i++)
                    {
                        builder.Append(files[i].Name);

                        if (i < max)
                            builder.Append(", ");
                    }

                    if (max < files.Length - 1)
                        builder.Append("...");
                }

                e.ToolTipText = builder.ToString();
            }
        }

        private void lvwFiles_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
            UltraListView list = sender as UltraListView;

            // Keys act only on an active item that is not being edited, so Enter and Delete still
            // work inside the text editor.
            if (list.ActiveItem != null && list.ActiveItem.IsInEditMode == false)
            {
                if (e.KeyData == Keys.Enter)
                {
                    // Enter opens the active folder by reusing the double-click handler.
                    this.lvwFiles_ItemDoubleClick(list, new ItemDoubleClickEventArgs(list.ActiveItem));
                    e.Handled = true;
                    eatNextKeyPress = true;
                }
                else if (e.KeyData == Keys.Delete &&
                        ALLOW_FILE_DELETE)
                {
                    // Builds a menu item that is never shown, so Delete follows the same
                    // confirm-and-delete path as the context menu.
                    IGMenuItem menuItem = new IGMenuItem(Strings.Delete);
                    menuItem.Tag = list.ActiveItem;
                    this.menuItem_Click(menuItem, EventArgs.Empty);
                    e.Handled = true;
                    eatNextKeyPress = true;
                }
            }
        }

        /// <summary>
        /// Swallows the one KeyPress that follows a handled Enter or Delete, then clears the flag.
        /// </summary>
        private void lvwFiles_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
        {
            if (eatNextKeyPress)
            {
                eatNextKeyPress = false;
                e.Handled = true;
            }
        }


        private void ultraToolbarsManager1_AfterNavigation(object sender, Infragistics.Win.UltraWinToolbars.AfterNavigationEventArgs e)
        {
            // The toolbar item's Tag is the node passed to NavigateTo in Navigate.
            UltraTreeNode node = e.CurrentItem.Tag as UltraTreeNode;
            Navigate(node, NavigateSource.NavigationToolbar);
        }

        private void unbFolders_SelectedLocationChanged(object sender, Infragistics.Win.Misc.UltraWinNavigationBar.SelectedLocationChangedEventArgs e)
        {
            // The location's Tag is the tree node set when the location was created.
            UltraTreeNode node = e.SelectedLocation.Tag as UltraTreeNode;
            Navigate(node, NavigateSource.NavigationBar);
        }

        private void unbFolders_InitializeLocations(object sender, Infragistics.Win.Misc.UltraWinNavigationBar.InitializeLocationsEventArgs e)
        {
            // The parent location's Tag gives the node whose children need filling.
            UltraTreeNode node = e.ParentLocation.Tag as UltraTreeNode;
            // This event fills the children of a location, which needs the folders populated; false
            // keeps the list and the selected node as they are.
            Navigate(node, NavigateSource.NavigationBar, false);
        }

        private void unbFolders_ActionButtonClicked(object sender, Infragistics.Win.Misc.UltraWinNavigationBar.ActionButtonEventArgs e)
        {
            // Only the navigation bar is refreshed; the list view and the tree are not reloaded
            // here.
            this.unbFolders.Refresh();
        }

		#endregion
	}
}

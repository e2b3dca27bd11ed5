/*
 * Runs an MDI parent window whose child forms are shown as tabs by an UltraTabbedMdiManager, with
 * docked panes for general properties, an event log, and tab-group and tab settings editors. On
 * load it restores the toolbar, dock and tab layouts from one binary file beside the executable,
 * or opens six numbered documents if that file is absent. It writes the same three layouts back to
 * that file when the form closes. Most tab-manager events go through OnEventOccured, which adds a
 * row to the event log and cancels the event when the user has checked it in the list of
 * cancelable events. Toolbar clicks are dispatched by tool key, and UpdateMoveButtonState
 * recomputes the new-group and move-group buttons whenever tabs are displayed or moved, the active
 * MDI child changes or tabbed mode is toggled.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Reflection;
using System.ComponentModel;
using System.IO;
using System.Text;

using Infragistics.Win;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.IGControls;
using Infragistics.Win.UltraWinStatusBar;
using Infragistics.Win.UltraWinTabbedMdi;

namespace TabbedMdiManager_Basic_Features
{
	public class MainDialog : MainDialogBase
	{
		#region Designer Code

		private Infragistics.Win.UltraWinDock.UltraDockManager ultraDockManager1;
		private Infragistics.Win.UltraWinDock.UnpinnedTabArea _MainDialogBaseUnpinnedTabAreaLeft;
		private Infragistics.Win.UltraWinDock.UnpinnedTabArea _MainDialogBaseUnpinnedTabAreaRight;
		private Infragistics.Win.UltraWinDock.UnpinnedTabArea _MainDialogBaseUnpinnedTabAreaTop;
		private Infragistics.Win.UltraWinDock.UnpinnedTabArea _MainDialogBaseUnpinnedTabAreaBottom;
		private Infragistics.Win.UltraWinDock.AutoHideControl _MainDialogBaseAutoHideControl;
		/// <summary>
		/// Tab manager for this form's MDI children; InitializeComponent wires its events to the
		/// handlers further down.
		/// </summary>
		private Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager ultraTabbedMdiManager1;
		private System.Windows.Forms.Panel pnlEvents;
		private System.Windows.Forms.Button cmdClearEventLog;
		private System.Windows.Forms.Panel pnlEventInfo;
		private System.Windows.Forms.Label lblCancelEventInstructions;
		/// <summary>
		/// Holds TabbedMdiEventIds values for the cancelable events only; checking an entry makes
		/// OnEventOccured cancel that event each time it fires.
		/// </summary>
		private System.Windows.Forms.CheckedListBox lstEvents;
		/// <summary>
		/// Event log with four columns: event id, a detail string, and the cancelable and cancelled
		/// flags, which are filled only for cancelable events.
		/// </summary>
		private System.Windows.Forms.ListView lvwEventLog;
		private System.Windows.Forms.ColumnHeader lvwColEvent;
		private System.Windows.Forms.ColumnHeader lvwColInfo;
		private System.Windows.Forms.ColumnHeader lvwColCancelable;
		private System.Windows.Forms.ColumnHeader lvwColCancelled;
		private System.Windows.Forms.Panel pnlEventOptions;
		private Infragistics.Win.UltraWinDock.WindowDockingArea windowDockingArea1;
		private Infragistics.Win.UltraWinDock.DockableWindow dockableWindow2;
		private System.Windows.Forms.Panel pnlTabGroupSettings;
		private TabGroupSettingsCombo cboGroupSettings;
		private System.Windows.Forms.Panel pnlTabSettings;
		private TabSettingsCombo cboTabSettings;
		private TabSettingsControl tabSettingsControl1;
		private Infragistics.Win.UltraWinDock.DockableWindow dockableWindow3;
		private TabGroupSettingsControl tabGroupSettingsControl1;
		private Infragistics.Win.UltraWinDock.DockableWindow dockableWindow4;
		private TabbedMdiGeneralPropertiesControl tabbedMdiGeneralPropertiesControl1;
		private Infragistics.Win.UltraWinDock.DockableWindow dockableWindow1;
		private System.Windows.Forms.Splitter spltEventInfo;
		private Infragistics.Win.UltraWinStatusBar.UltraStatusBar ultraStatusBar1;
		private System.Windows.Forms.ImageList imageListMain;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainDialogBase_Toolbars_Dock_Area_Left;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainDialogBase_Toolbars_Dock_Area_Right;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainDialogBase_Toolbars_Dock_Area_Top;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainDialogBase_Toolbars_Dock_Area_Bottom;
		private Infragistics.Win.UltraWinDock.WindowDockingArea windowDockingArea2;
		private System.ComponentModel.IContainer components;

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Disposing components also disposes the three managers and the image list created
			// with it, and the edit menu items that MainDialog_Load adds to it.
			if( disposing )
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code

		/// <summary>
		/// 	Required method for Designer support - do not modify
		/// 	the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainDialog));
			Infragistics.Win.UltraWinDock.DockAreaPane dockAreaPane1 = new Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, new System.Guid("0f0ed791-fbdf-46d2-8513-5145e81b24ac"));
			Infragistics.Win.UltraWinDock.DockAreaPane dockAreaPane2 = new Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, new System.Guid("c22a4808-3d6c-40fe-9201-b9edf3ac2ba4"));
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane1 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("b1931147-9a2c-40d7-821e-3dc67afaa5bb"), new System.Guid("c22a4808-3d6c-40fe-9201-b9edf3ac2ba4"), 0, new System.Guid("0f0ed791-fbdf-46d2-8513-5145e81b24ac"), 0);
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane2 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("779f8d9d-c752-4d0f-abd6-1750d9708112"), new System.Guid("c22a4808-3d6c-40fe-9201-b9edf3ac2ba4"), 1, new System.Guid("0f0ed791-fbdf-46d2-8513-5145e81b24ac"), 1);
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane3 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("b503022f-4664-4a95-aab6-1a906a532c61"), new System.Guid("c22a4808-3d6c-40fe-9201-b9edf3ac2ba4"), 2, new System.Guid("0f0ed791-fbdf-46d2-8513-5145e81b24ac"), 2);
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinDock.DockableControlPane dockableControlPane4 = new Infragistics.Win.UltraWinDock.DockableControlPane(new System.Guid("56d1388a-16e2-4c26-ac19-acd172a7ac00"), new System.Guid("c22a4808-3d6c-40fe-9201-b9edf3ac2ba4"), 3, new System.Guid("0f0ed791-fbdf-46d2-8513-5145e81b24ac"), 3);
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("MenuBar");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool2 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("View");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool3 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool4 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool5 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Exit");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool6 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool3 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New Horizontal Tab Group");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New Vertical Tab Group");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool5 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Move to Previous Tab Group");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Move to Next Tab Group");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool1 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Tabbed Mdi", "");
			Infragistics.Win.UltraWinToolbars.MdiWindowListTool mdiWindowListTool1 = new Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool7 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("View");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7 = new Infragistics.Win.UltraWinToolbars.ButtonTool("General Properties");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Events");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool9 = new Infragistics.Win.UltraWinToolbars.ButtonTool("TabGroup Settings");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool10 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Tab Settings");
			Infragistics.Win.UltraWinToolbars.MdiWindowListTool mdiWindowListTool2 = new Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool2 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Tabbed Mdi", "");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool11 = new Infragistics.Win.UltraWinToolbars.ButtonTool("General Properties");
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool12 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Events");
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool13 = new Infragistics.Win.UltraWinToolbars.ButtonTool("TabGroup Settings");
			Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool14 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Tab Settings");
			Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool15 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Exit");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool16 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New");
			Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool17 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New Horizontal Tab Group");
			Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool18 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New Vertical Tab Group");
			Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool19 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Move to Previous Tab Group");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool20 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Move to Next Tab Group");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool8 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool21 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Show Hidden Forms");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool22 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Reset Settings");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool23 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Options");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool24 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Show Hidden Forms");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool25 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Options");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool26 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Reset Settings");
			this.tabbedMdiGeneralPropertiesControl1 = new TabbedMdiGeneralPropertiesControl();
			this.pnlEvents = new System.Windows.Forms.Panel();
			this.lvwEventLog = new System.Windows.Forms.ListView();
			this.lvwColEvent = new System.Windows.Forms.ColumnHeader();
			this.lvwColInfo = new System.Windows.Forms.ColumnHeader();
			this.lvwColCancelable = new System.Windows.Forms.ColumnHeader();
			this.lvwColCancelled = new System.Windows.Forms.ColumnHeader();
			this.spltEventInfo = new System.Windows.Forms.Splitter();
			this.pnlEventOptions = new System.Windows.Forms.Panel();
			this.lstEvents = new System.Windows.Forms.CheckedListBox();
			this.pnlEventInfo = new System.Windows.Forms.Panel();
			this.lblCancelEventInstructions = new System.Windows.Forms.Label();
			this.cmdClearEventLog = new System.Windows.Forms.Button();
			this.pnlTabGroupSettings = new System.Windows.Forms.Panel();
			this.tabGroupSettingsControl1 = new TabGroupSettingsControl();
			this.cboGroupSettings = new TabGroupSettingsCombo();
			this.pnlTabSettings = new System.Windows.Forms.Panel();
			this.tabSettingsControl1 = new TabSettingsControl();
			this.cboTabSettings = new TabSettingsCombo();
			this.ultraDockManager1 = new Infragistics.Win.UltraWinDock.UltraDockManager(this.components);
			this.imageListMain = new System.Windows.Forms.ImageList(this.components);
			this._MainDialogBaseUnpinnedTabAreaLeft = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._MainDialogBaseUnpinnedTabAreaRight = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._MainDialogBaseUnpinnedTabAreaTop = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._MainDialogBaseUnpinnedTabAreaBottom = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._MainDialogBaseAutoHideControl = new Infragistics.Win.UltraWinDock.AutoHideControl();
			this.ultraTabbedMdiManager1 = new Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(this.components);
			this.windowDockingArea1 = new Infragistics.Win.UltraWinDock.WindowDockingArea();
			this.dockableWindow3 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow4 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow2 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.dockableWindow1 = new Infragistics.Win.UltraWinDock.DockableWindow();
			this.ultraStatusBar1 = new Infragistics.Win.UltraWinStatusBar.UltraStatusBar();
			this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
			this._MainDialogBase_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._MainDialogBase_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._MainDialogBase_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._MainDialogBase_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this.windowDockingArea2 = new Infragistics.Win.UltraWinDock.WindowDockingArea();
			this.pnlEvents.SuspendLayout();
			this.pnlEventOptions.SuspendLayout();
			this.pnlEventInfo.SuspendLayout();
			this.pnlTabGroupSettings.SuspendLayout();
			this.pnlTabSettings.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraDockManager1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTabbedMdiManager1)).BeginInit();
			this.dockableWindow3.SuspendLayout();
			this.dockableWindow4.SuspendLayout();
			this.dockableWindow2.SuspendLayout();
			this.dockableWindow1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraStatusBar1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
			this.windowDockingArea2.SuspendLayout();
			this.SuspendLayout();
			// 
			// tabbedMdiGeneralPropertiesControl1
			// 
			resources.ApplyResources(this.tabbedMdiGeneralPropertiesControl1, "tabbedMdiGeneralPropertiesControl1");
			this.tabbedMdiGeneralPropertiesControl1.Manager = null;
			this.tabbedMdiGeneralPropertiesControl1.Name = "tabbedMdiGeneralPropertiesControl1";
			// 
			// pnlEvents
			// 
			resources.ApplyResources(this.pnlEvents, "pnlEvents");
			this.pnlEvents.Controls.Add(this.lvwEventLog);
			this.pnlEvents.Controls.Add(this.spltEventInfo);
			this.pnlEvents.Controls.Add(this.pnlEventOptions);
			this.pnlEvents.Name = "pnlEvents";
			// 
			// lvwEventLog
			// 
			resources.ApplyResources(this.lvwEventLog, "lvwEventLog");
			this.lvwEventLog.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
																						  this.lvwColEvent,
																						  this.lvwColInfo,
																						  this.lvwColCancelable,
																						  this.lvwColCancelled});
			this.lvwEventLog.GridLines = true;
			this.lvwEventLog.Name = "lvwEventLog";
			this.lvwEventLog.UseCompatibleStateImageBehavior = false;
			this.lvwEventLog.View = System.Windows.Forms.View.Details;
			// 
			// lvwColEvent
			// 
			resources.ApplyResources(this.lvwColEvent, "lvwColEvent");
			// 
			// lvwColInfo
			// 
			resources.ApplyResources(this.lvwColInfo, "lvwColInfo");
			// 
			// lvwColCancelable
			// 
			resources.ApplyResources(this.lvwColCancelable, "lvwColCancelable");
			// 
			// lvwColCancelled
			// 
			resources.ApplyResources(this.lvwColCancelled, "lvwColCancelled");
			// 
			// spltEventInfo
			// 
			resources.ApplyResources(this.spltEventInfo, "spltEventInfo");
			this.spltEventInfo.Name = "spltEventInfo";
			this.spltEventInfo.TabStop = false;
			// 
			// pnlEventOptions
			// 
			resources.ApplyResources(this.pnlEventOptions, "pnlEventOptions");
			this.pnlEventOptions.Controls.Add(this.lstEvents);
			this.pnlEventOptions.Controls.Add(this.pnlEventInfo);
			this.pnlEventOptions.Name = "pnlEventOptions";
			// 
			// lstEvents
			// 
			resources.ApplyResources(this.lstEvents, "lstEvents");
			this.lstEvents.Name = "lstEvents";
			// 
			// pnlEventInfo
			// 
			resources.ApplyResources(this.pnlEventInfo, "pnlEventInfo");
			this.pnlEventInfo.Controls.Add(this.lblCancelEventInstructions);
			this.pnlEventInfo.Controls.Add(this.cmdClearEventLog);
			this.pnlEventInfo.Name = "pnlEventInfo";
			// 
			// lblCancelEventInstructions
			// 
			resources.ApplyResources(this.lblCancelEventInstructions, "lblCancelEventInstructions");
			this.lblCancelEventInstructions.Name = "lblCancelEventInstructions";
			// 
			// cmdClearEventLog
			// 
			resources.ApplyResources(this.cmdClearEventLog, "cmdClearEventLog");
			this.cmdClearEventLog.Name = "cmdClearEventLog";
			this.cmdClearEventLog.Click += new System.EventHandler(this.cmdClearEventLog_Click);
			// 
			// pnlTabGroupSettings
			// 
			resources.ApplyResources(this.pnlTabGroupSettings, "pnlTabGroupSettings");
			this.pnlTabGroupSettings.Controls.Add(this.tabGroupSettingsControl1);
			this.pnlTabGroupSettings.Controls.Add(this.cboGroupSettings);
			this.pnlTabGroupSettings.Name = "pnlTabGroupSettings";
			// 
			// tabGroupSettingsControl1
			// 
			resources.ApplyResources(this.tabGroupSettingsControl1, "tabGroupSettingsControl1");
			this.tabGroupSettingsControl1.Name = "tabGroupSettingsControl1";
			this.tabGroupSettingsControl1.TabGroupSettings = null;
			// 
			// cboGroupSettings
			// 
			resources.ApplyResources(this.cboGroupSettings, "cboGroupSettings");
			this.cboGroupSettings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboGroupSettings.Manager = null;
			this.cboGroupSettings.Name = "cboGroupSettings";
			this.cboGroupSettings.Settings = null;
			this.cboGroupSettings.SelectedIndexChanged += new System.EventHandler(this.cboGroupSettings_SelectedIndexChanged);
			// 
			// pnlTabSettings
			// 
			resources.ApplyResources(this.pnlTabSettings, "pnlTabSettings");
			this.pnlTabSettings.Controls.Add(this.tabSettingsControl1);
			this.pnlTabSettings.Controls.Add(this.cboTabSettings);
			this.pnlTabSettings.Name = "pnlTabSettings";
			// 
			// tabSettingsControl1
			// 
			resources.ApplyResources(this.tabSettingsControl1, "tabSettingsControl1");
			this.tabSettingsControl1.Name = "tabSettingsControl1";
			this.tabSettingsControl1.TabSettings = null;
			// 
			// cboTabSettings
			// 
			resources.ApplyResources(this.cboTabSettings, "cboTabSettings");
			this.cboTabSettings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboTabSettings.Manager = null;
			this.cboTabSettings.Name = "cboTabSettings";
			this.cboTabSettings.Settings = null;
			this.cboTabSettings.SelectedIndexChanged += new System.EventHandler(this.cboTabSettings_SelectedIndexChanged);
			// 
			// ultraDockManager1
			// 
			this.ultraDockManager1.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.False;
			dockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup;
			dockAreaPane1.DockedBefore = new System.Guid("c22a4808-3d6c-40fe-9201-b9edf3ac2ba4");
			dockAreaPane1.Size = new System.Drawing.Size(572, 200);
			resources.ApplyResources(dockAreaPane1, "dockAreaPane1");
			dockAreaPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup;
			dockAreaPane2.FloatingLocation = new System.Drawing.Point(202, 237);
			dockableControlPane1.Control = this.tabbedMdiGeneralPropertiesControl1;
			dockableControlPane1.Key = "General Properties";
			dockableControlPane1.OriginalControlBounds = new System.Drawing.Rectangle(132, 96, 344, 248);
			appearance1.Image = 1;
			resources.ApplyResources(appearance1, "appearance1");
			dockableControlPane1.Settings.TabAppearance = appearance1;
			dockableControlPane1.Size = new System.Drawing.Size(410, 346);
			resources.ApplyResources(dockableControlPane1, "dockableControlPane1");
			dockableControlPane2.Control = this.pnlEvents;
			dockableControlPane2.Key = "Events";
			dockableControlPane2.OriginalControlBounds = new System.Drawing.Rectangle(184, 64, 388, 304);
			appearance2.Image = 0;
			resources.ApplyResources(appearance2, "appearance2");
			dockableControlPane2.Settings.TabAppearance = appearance2;
			dockableControlPane2.Size = new System.Drawing.Size(410, 346);
			resources.ApplyResources(dockableControlPane2, "dockableControlPane2");
			dockableControlPane3.Control = this.pnlTabGroupSettings;
			dockableControlPane3.Key = "TabGroup Settings";
			dockableControlPane3.OriginalControlBounds = new System.Drawing.Rectangle(184, 72, 288, 164);
			appearance3.Image = 2;
			resources.ApplyResources(appearance3, "appearance3");
			dockableControlPane3.Settings.TabAppearance = appearance3;
			dockableControlPane3.Size = new System.Drawing.Size(410, 346);
			resources.ApplyResources(dockableControlPane3, "dockableControlPane3");
			dockableControlPane4.Control = this.pnlTabSettings;
			dockableControlPane4.Key = "Tab Settings";
			dockableControlPane4.OriginalControlBounds = new System.Drawing.Rectangle(134, 143, 288, 164);
			appearance4.Image = 3;
			resources.ApplyResources(appearance4, "appearance4");
			dockableControlPane4.Settings.TabAppearance = appearance4;
			dockableControlPane4.Size = new System.Drawing.Size(410, 346);
			resources.ApplyResources(dockableControlPane4, "dockableControlPane4");
			dockAreaPane2.Panes.AddRange(new Infragistics.Win.UltraWinDock.DockablePaneBase[] {
																								  dockableControlPane1,
																								  dockableControlPane2,
																								  dockableControlPane3,
																								  dockableControlPane4});
			dockAreaPane2.SelectedTabIndex = 3;
			dockAreaPane2.Size = new System.Drawing.Size(410, 366);
			resources.ApplyResources(dockAreaPane2, "dockAreaPane2");
			this.ultraDockManager1.DockAreas.AddRange(new Infragistics.Win.UltraWinDock.DockAreaPane[] {
																										   dockAreaPane1,
																										   dockAreaPane2});
			this.ultraDockManager1.HostControl = this;
			this.ultraDockManager1.ImageList = this.imageListMain;
			this.ultraDockManager1.ImageTransparentColor = System.Drawing.Color.Empty;
			this.ultraDockManager1.ShowDisabledButtons = false;
			// 
			// imageListMain
			// 
			this.imageListMain.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageListMain.ImageStream")));
			this.imageListMain.TransparentColor = System.Drawing.Color.Magenta;
			this.imageListMain.Images.SetKeyName(0, "");
			this.imageListMain.Images.SetKeyName(1, "");
			this.imageListMain.Images.SetKeyName(2, "");
			this.imageListMain.Images.SetKeyName(3, "");
			this.imageListMain.Images.SetKeyName(4, "");
			this.imageListMain.Images.SetKeyName(5, "");
			this.imageListMain.Images.SetKeyName(6, "");
			// 
			// _MainDialogBaseUnpinnedTabAreaLeft
			// 
			resources.ApplyResources(this._MainDialogBaseUnpinnedTabAreaLeft, "_MainDialogBaseUnpinnedTabAreaLeft");
			this._MainDialogBaseUnpinnedTabAreaLeft.Name = "_MainDialogBaseUnpinnedTabAreaLeft";
			this._MainDialogBaseUnpinnedTabAreaLeft.Owner = this.ultraDockManager1;
			// 
			// _MainDialogBaseUnpinnedTabAreaRight
			// 
			resources.ApplyResources(this._MainDialogBaseUnpinnedTabAreaRight, "_MainDialogBaseUnpinnedTabAreaRight");
			this._MainDialogBaseUnpinnedTabAreaRight.Name = "_MainDialogBaseUnpinnedTabAreaRight";
			this._MainDialogBaseUnpinnedTabAreaRight.Owner = this.ultraDockManager1;
			// 
			// _MainDialogBaseUnpinnedTabAreaTop
			// 
			resources.ApplyResources(this._MainDialogBaseUnpinnedTabAreaTop, "_MainDialogBaseUnpinnedTabAreaTop");
			this._MainDialogBaseUnpinnedTabAreaTop.Name = "_MainDialogBaseUnpinnedTabAreaTop";
			this._MainDialogBaseUnpinnedTabAreaTop.Owner = this.ultraDockManager1;
			// 
			// _MainDialogBaseUnpinnedTabAreaBottom
			// 
			resources.ApplyResources(this._MainDialogBaseUnpinnedTabAreaBottom, "_MainDialogBaseUnpinnedTabAreaBottom");
			this._MainDialogBaseUnpinnedTabAreaBottom.Name = "_MainDialogBaseUnpinnedTabAreaBottom";
			this._MainDialogBaseUnpinnedTabAreaBottom.Owner = this.ultraDockManager1;
			// 
			// _MainDialogBaseAutoHideControl
			// 
			resources.ApplyResources(this._MainDialogBaseAutoHideControl, "_MainDialogBaseAutoHideControl");
			this._MainDialogBaseAutoHideControl.Name = "_MainDialogBaseAutoHideControl";
			this._MainDialogBaseAutoHideControl.Owner = this.ultraDockManager1;
			// 
			// ultraTabbedMdiManager1
			// 
			this.ultraTabbedMdiManager1.MdiParent = this;
			this.ultraTabbedMdiManager1.UseMnemonics = true;
			this.ultraTabbedMdiManager1.InitializeContextMenu += new Infragistics.Win.UltraWinTabbedMdi.MdiTabContextMenuEventHandler(this.ultraTabbedMdiManager1_InitializeContextMenu);
			this.ultraTabbedMdiManager1.InitializeTab += new Infragistics.Win.UltraWinTabbedMdi.MdiTabEventHandler(this.ultraTabbedMdiManager1_InitializeTab);
			this.ultraTabbedMdiManager1.InitializeTabGroup += new Infragistics.Win.UltraWinTabbedMdi.MdiTabGroupEventHandler(this.ultraTabbedMdiManager1_InitializeTabGroup);
			this.ultraTabbedMdiManager1.RestoreTab += new Infragistics.Win.UltraWinTabbedMdi.RestoreTabEventHandler(this.ultraTabbedMdiManager1_RestoreTab);
			this.ultraTabbedMdiManager1.TabClosing += new Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventHandler(this.ultraTabbedMdiManager1_TabClosing);
			this.ultraTabbedMdiManager1.TabClosed += new Infragistics.Win.UltraWinTabbedMdi.MdiTabEventHandler(this.ultraTabbedMdiManager1_TabClosed);
			this.ultraTabbedMdiManager1.TabDragging += new Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventHandler(this.ultraTabbedMdiManager1_TabDragging);
			this.ultraTabbedMdiManager1.TabDropped += new Infragistics.Win.UltraWinTabbedMdi.MdiTabDroppedEventHandler(this.ultraTabbedMdiManager1_TabDropped);
			this.ultraTabbedMdiManager1.TabDragOver += new Infragistics.Win.UltraWinTabbedMdi.MdiTabDragOverEventHandler(this.ultraTabbedMdiManager1_TabDragOver);
			this.ultraTabbedMdiManager1.TabGroupResizing += new Infragistics.Win.UltraWinTabbedMdi.MdiTabGroupResizingEventHandler(this.ultraTabbedMdiManager1_TabGroupResizing);
			this.ultraTabbedMdiManager1.TabGroupResized += new Infragistics.Win.UltraWinTabbedMdi.MdiTabGroupResizedEventHandler(this.ultraTabbedMdiManager1_TabGroupResized);
			this.ultraTabbedMdiManager1.TabGroupScrolling += new Infragistics.Win.UltraWinTabbedMdi.MdiTabGroupScrollingEventHandler(this.ultraTabbedMdiManager1_TabGroupScrolling);
			this.ultraTabbedMdiManager1.TabGroupScrolled += new Infragistics.Win.UltraWinTabbedMdi.MdiTabGroupScrolledEventHandler(this.ultraTabbedMdiManager1_TabGroupScrolled);
			this.ultraTabbedMdiManager1.TabSelecting += new Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventHandler(this.ultraTabbedMdiManager1_TabSelecting);
			this.ultraTabbedMdiManager1.TabSelected += new Infragistics.Win.UltraWinTabbedMdi.MdiTabEventHandler(this.ultraTabbedMdiManager1_TabSelected);
			this.ultraTabbedMdiManager1.TabDisplaying += new Infragistics.Win.UltraWinTabbedMdi.MdiTabEventHandler(this.ultraTabbedMdiManager1_TabDisplaying);
			this.ultraTabbedMdiManager1.TabDisplayed += new Infragistics.Win.UltraWinTabbedMdi.MdiTabEventHandler(this.ultraTabbedMdiManager1_TabDisplayed);
			this.ultraTabbedMdiManager1.TabMoving += new Infragistics.Win.UltraWinTabbedMdi.MdiTabMovingEventHandler(this.ultraTabbedMdiManager1_TabMoving);
			this.ultraTabbedMdiManager1.TabMoved += new Infragistics.Win.UltraWinTabbedMdi.MdiTabEventHandler(this.ultraTabbedMdiManager1_TabMoved);
			this.ultraTabbedMdiManager1.SplitterDragging += new Infragistics.Win.UltraWinTabbedMdi.MdiSplitterDraggingEventHandler(this.ultraTabbedMdiManager1_SplitterDragging);
			this.ultraTabbedMdiManager1.SplitterDragged += new Infragistics.Win.UltraWinTabbedMdi.MdiTabGroupEventHandler(this.ultraTabbedMdiManager1_SplitterDragged);
			this.ultraTabbedMdiManager1.StoreTab += new Infragistics.Win.UltraWinTabbedMdi.StoreTabEventHandler(this.ultraTabbedMdiManager1_StoreTab);
			this.ultraTabbedMdiManager1.TabActivated += new Infragistics.Win.UltraWinTabbedMdi.MdiTabEventHandler(this.ultraTabbedMdiManager1_TabActivated);
			// 
			// windowDockingArea1
			// 
			resources.ApplyResources(this.windowDockingArea1, "windowDockingArea1");
			this.windowDockingArea1.Name = "windowDockingArea1";
			this.windowDockingArea1.Owner = this.ultraDockManager1;
			// 
			// dockableWindow3
			// 
			resources.ApplyResources(this.dockableWindow3, "dockableWindow3");
			this.dockableWindow3.Controls.Add(this.tabbedMdiGeneralPropertiesControl1);
			this.dockableWindow3.Name = "dockableWindow3";
			this.dockableWindow3.Owner = this.ultraDockManager1;
			// 
			// dockableWindow4
			// 
			resources.ApplyResources(this.dockableWindow4, "dockableWindow4");
			this.dockableWindow4.Controls.Add(this.pnlEvents);
			this.dockableWindow4.Name = "dockableWindow4";
			this.dockableWindow4.Owner = this.ultraDockManager1;
			// 
			// dockableWindow2
			// 
			resources.ApplyResources(this.dockableWindow2, "dockableWindow2");
			this.dockableWindow2.Controls.Add(this.pnlTabGroupSettings);
			this.dockableWindow2.Name = "dockableWindow2";
			this.dockableWindow2.Owner = this.ultraDockManager1;
			// 
			// dockableWindow1
			// 
			resources.ApplyResources(this.dockableWindow1, "dockableWindow1");
			this.dockableWindow1.Controls.Add(this.pnlTabSettings);
			this.dockableWindow1.Name = "dockableWindow1";
			this.dockableWindow1.Owner = this.ultraDockManager1;
			// 
			// ultraStatusBar1
			// 
			resources.ApplyResources(this.ultraStatusBar1, "ultraStatusBar1");
			this.ultraStatusBar1.Name = "ultraStatusBar1";
			// 
			// ultraToolbarsManager1
			// 
			this.ultraToolbarsManager1.DesignerFlags = 1;
			this.ultraToolbarsManager1.DockWithinContainer = this;
			this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(MainDialogBase);
			this.ultraToolbarsManager1.ImageListSmall = this.imageListMain;
			this.ultraToolbarsManager1.ShowFullMenusDelay = 500;
			ultraToolbar1.DockedColumn = 0;
			ultraToolbar1.DockedRow = 0;
			ultraToolbar1.IsMainMenuBar = true;
			resources.ApplyResources(ultraToolbar1, "ultraToolbar1");
			ultraToolbar1.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
																										  popupMenuTool1,
																										  popupMenuTool2,
																										  popupMenuTool3,
																										  popupMenuTool4});
			this.ultraToolbarsManager1.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
																												  ultraToolbar1});
			resources.ApplyResources(popupMenuTool5.SharedPropsInternal, "popupMenuTool5.SharedPropsInternal");
			popupMenuTool5.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
																								buttonTool1,
																								buttonTool2});
			popupMenuTool5.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(popupMenuTool6.SharedPropsInternal, "popupMenuTool6.SharedPropsInternal");
			stateButtonTool1.Checked = true;
			stateButtonTool1.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage;
			popupMenuTool6.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
																								buttonTool3,
																								buttonTool4,
																								buttonTool5,
																								buttonTool6,
																								stateButtonTool1,
																								mdiWindowListTool1});
			popupMenuTool6.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(popupMenuTool7.SharedPropsInternal, "popupMenuTool7.SharedPropsInternal");
			popupMenuTool7.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
																								buttonTool7,
																								buttonTool8,
																								buttonTool9,
																								buttonTool10});
			popupMenuTool7.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(mdiWindowListTool2.SharedPropsInternal, "mdiWindowListTool2.SharedPropsInternal");
			mdiWindowListTool2.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool2.Checked = true;
			stateButtonTool2.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage;
			resources.ApplyResources(stateButtonTool2.SharedPropsInternal, "stateButtonTool2.SharedPropsInternal");
			stateButtonTool2.ForceApplyResources = "SharedPropsInternal";
			appearance5.Image = 1;
			resources.ApplyResources(appearance5, "appearance5");
			buttonTool11.SharedPropsInternal.AppearancesSmall.Appearance = appearance5;
			resources.ApplyResources(buttonTool11.SharedPropsInternal, "buttonTool11.SharedPropsInternal");
			buttonTool11.ForceApplyResources = "SharedPropsInternal";
			appearance6.Image = 0;
			resources.ApplyResources(appearance6, "appearance6");
			buttonTool12.SharedPropsInternal.AppearancesSmall.Appearance = appearance6;
			resources.ApplyResources(buttonTool12.SharedPropsInternal, "buttonTool12.SharedPropsInternal");
			buttonTool12.ForceApplyResources = "SharedPropsInternal";
			appearance7.Image = 2;
			resources.ApplyResources(appearance7, "appearance7");
			buttonTool13.SharedPropsInternal.AppearancesSmall.Appearance = appearance7;
			resources.ApplyResources(buttonTool13.SharedPropsInternal, "buttonTool13.SharedPropsInternal");
			buttonTool13.ForceApplyResources = "SharedPropsInternal";
			appearance8.Image = 3;
			resources.ApplyResources(appearance8, "appearance8");
			buttonTool14.SharedPropsInternal.AppearancesSmall.Appearance = appearance8;
			resources.ApplyResources(buttonTool14.SharedPropsInternal, "buttonTool14.SharedPropsInternal");
			buttonTool14.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool15.SharedPropsInternal, "buttonTool15.SharedPropsInternal");
			buttonTool15.ForceApplyResources = "SharedPropsInternal";
			appearance9.Image = 6;
			resources.ApplyResources(appearance9, "appearance9");
			buttonTool16.SharedPropsInternal.AppearancesSmall.Appearance = appearance9;
			resources.ApplyResources(buttonTool16.SharedPropsInternal, "buttonTool16.SharedPropsInternal");
			buttonTool16.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlN;
			buttonTool16.ForceApplyResources = "SharedPropsInternal";
			appearance10.Image = 4;
			resources.ApplyResources(appearance10, "appearance10");
			buttonTool17.SharedPropsInternal.AppearancesSmall.Appearance = appearance10;
			resources.ApplyResources(buttonTool17.SharedPropsInternal, "buttonTool17.SharedPropsInternal");
			buttonTool17.ForceApplyResources = "SharedPropsInternal";
			appearance11.Image = 5;
			resources.ApplyResources(appearance11, "appearance11");
			buttonTool18.SharedPropsInternal.AppearancesSmall.Appearance = appearance11;
			resources.ApplyResources(buttonTool18.SharedPropsInternal, "buttonTool18.SharedPropsInternal");
			buttonTool18.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool19.SharedPropsInternal, "buttonTool19.SharedPropsInternal");
			buttonTool19.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool20.SharedPropsInternal, "buttonTool20.SharedPropsInternal");
			buttonTool20.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(popupMenuTool8.SharedPropsInternal, "popupMenuTool8.SharedPropsInternal");
			popupMenuTool8.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
																								buttonTool21,
																								buttonTool22,
																								buttonTool23});
			popupMenuTool8.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool24.SharedPropsInternal, "buttonTool24.SharedPropsInternal");
			buttonTool24.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool25.SharedPropsInternal, "buttonTool25.SharedPropsInternal");
			buttonTool25.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool26.SharedPropsInternal, "buttonTool26.SharedPropsInternal");
			buttonTool26.ForceApplyResources = "SharedPropsInternal";
			this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
																										   popupMenuTool5,
																										   popupMenuTool6,
																										   popupMenuTool7,
																										   mdiWindowListTool2,
																										   stateButtonTool2,
																										   buttonTool11,
																										   buttonTool12,
																										   buttonTool13,
																										   buttonTool14,
																										   buttonTool15,
																										   buttonTool16,
																										   buttonTool17,
																										   buttonTool18,
																										   buttonTool19,
																										   buttonTool20,
																										   popupMenuTool8,
																										   buttonTool24,
																										   buttonTool25,
																										   buttonTool26});
			this.ultraToolbarsManager1.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
			// 
			// _MainDialogBase_Toolbars_Dock_Area_Left
			// 
			resources.ApplyResources(this._MainDialogBase_Toolbars_Dock_Area_Left, "_MainDialogBase_Toolbars_Dock_Area_Left");
			this._MainDialogBase_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._MainDialogBase_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
			this._MainDialogBase_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
			this._MainDialogBase_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			this._MainDialogBase_Toolbars_Dock_Area_Left.Name = "_MainDialogBase_Toolbars_Dock_Area_Left";
			this._MainDialogBase_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _MainDialogBase_Toolbars_Dock_Area_Right
			// 
			resources.ApplyResources(this._MainDialogBase_Toolbars_Dock_Area_Right, "_MainDialogBase_Toolbars_Dock_Area_Right");
			this._MainDialogBase_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._MainDialogBase_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
			this._MainDialogBase_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
			this._MainDialogBase_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			this._MainDialogBase_Toolbars_Dock_Area_Right.Name = "_MainDialogBase_Toolbars_Dock_Area_Right";
			this._MainDialogBase_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _MainDialogBase_Toolbars_Dock_Area_Top
			// 
			resources.ApplyResources(this._MainDialogBase_Toolbars_Dock_Area_Top, "_MainDialogBase_Toolbars_Dock_Area_Top");
			this._MainDialogBase_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._MainDialogBase_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
			this._MainDialogBase_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
			this._MainDialogBase_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			this._MainDialogBase_Toolbars_Dock_Area_Top.Name = "_MainDialogBase_Toolbars_Dock_Area_Top";
			this._MainDialogBase_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _MainDialogBase_Toolbars_Dock_Area_Bottom
			// 
			resources.ApplyResources(this._MainDialogBase_Toolbars_Dock_Area_Bottom, "_MainDialogBase_Toolbars_Dock_Area_Bottom");
			this._MainDialogBase_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._MainDialogBase_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
			this._MainDialogBase_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
			this._MainDialogBase_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			this._MainDialogBase_Toolbars_Dock_Area_Bottom.Name = "_MainDialogBase_Toolbars_Dock_Area_Bottom";
			this._MainDialogBase_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// windowDockingArea2
			// 
			resources.ApplyResources(this.windowDockingArea2, "windowDockingArea2");
			this.windowDockingArea2.Controls.Add(this.dockableWindow3);
			this.windowDockingArea2.Controls.Add(this.dockableWindow4);
			this.windowDockingArea2.Controls.Add(this.dockableWindow2);
			this.windowDockingArea2.Controls.Add(this.dockableWindow1);
			this.windowDockingArea2.Name = "windowDockingArea2";
			this.windowDockingArea2.Owner = this.ultraDockManager1;
			// 
			// MainDialog
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this._MainDialogBaseAutoHideControl);
			this.Controls.Add(this.windowDockingArea1);
			this.Controls.Add(this._MainDialogBaseUnpinnedTabAreaTop);
			this.Controls.Add(this._MainDialogBaseUnpinnedTabAreaBottom);
			this.Controls.Add(this._MainDialogBaseUnpinnedTabAreaLeft);
			this.Controls.Add(this._MainDialogBaseUnpinnedTabAreaRight);
			this.Controls.Add(this._MainDialogBase_Toolbars_Dock_Area_Left);
			this.Controls.Add(this._MainDialogBase_Toolbars_Dock_Area_Right);
			this.Controls.Add(this._MainDialogBase_Toolbars_Dock_Area_Bottom);
			this.Controls.Add(this.ultraStatusBar1);
			this.Controls.Add(this._MainDialogBase_Toolbars_Dock_Area_Top);
			this.IsMdiContainer = true;
			this.Name = "MainDialog";
			this.Closing += new System.ComponentModel.CancelEventHandler(this.MainDialog_Closing);
			this.Load += new System.EventHandler(this.MainDialog_Load);
			this.MdiChildActivate += new System.EventHandler(this.MainDialog_MdiChildActivate);
			this.Controls.SetChildIndex(this._MainDialogBase_Toolbars_Dock_Area_Top, 0);
			this.Controls.SetChildIndex(this.ultraStatusBar1, 0);
			this.Controls.SetChildIndex(this._MainDialogBase_Toolbars_Dock_Area_Bottom, 0);
			this.Controls.SetChildIndex(this._MainDialogBase_Toolbars_Dock_Area_Right, 0);
			this.Controls.SetChildIndex(this._MainDialogBase_Toolbars_Dock_Area_Left, 0);
			this.Controls.SetChildIndex(this._MainDialogBaseUnpinnedTabAreaRight, 0);
			this.Controls.SetChildIndex(this._MainDialogBaseUnpinnedTabAreaLeft, 0);
			this.Controls.SetChildIndex(this._MainDialogBaseUnpinnedTabAreaBottom, 0);
			this.Controls.SetChildIndex(this._MainDialogBaseUnpinnedTabAreaTop, 0);
			this.Controls.SetChildIndex(this.windowDockingArea1, 0);
			this.Controls.SetChildIndex(this._MainDialogBaseAutoHideControl, 0);
			this.pnlEvents.ResumeLayout(false);
			this.pnlEventOptions.ResumeLayout(false);
			this.pnlEventInfo.ResumeLayout(false);
			this.pnlTabGroupSettings.ResumeLayout(false);
			this.pnlTabSettings.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraDockManager1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTabbedMdiManager1)).EndInit();
			this.dockableWindow3.ResumeLayout(false);
			this.dockableWindow4.ResumeLayout(false);
			this.dockableWindow2.ResumeLayout(false);
			this.dockableWindow1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraStatusBar1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
			this.windowDockingArea2.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion

		// The main entry point for the application.
		[STAThread]
		static void Main() 
		{
			// Application.Run returns once this form closes, which ends the program.
			Application.Run(new MainDialog());
		}

		#endregion

		#region Declarations
		
		/// <summary>
		/// Context-menu items created once in MainDialog_Load and appended to every tab context
		/// menu. Before each menu opens, their Tag is set to the settings object that the item
		/// edits.
		/// </summary>
		private IGMenuItem miEditGroupSettings;
		private IGMenuItem miEditGroupTabSettings;
		private IGMenuItem miEditTabSettings;
		private IGMenuItem miEditSeparator;

		/// <summary>
		/// Layout file name; LoadSettings and SaveSettings both place it in the executable's
		/// directory.
		/// </summary>
		private const string SettingsFileName = "TabbedMdiSettings.dat";

		/// <summary>
		/// Counts documents made by the parameterless CreateNewMdiChild and supplies their caption
		/// numbers. Forms recreated by RestoreTab do not advance it.
		/// </summary>
		private int documentCount = 0;

		#endregion

		#region Constructor
			
		public MainDialog() : base()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}
		#endregion

		#region Properties

		internal int DocumentCount
		{
			get
			{
				return this.documentCount;
			}
		}
		#endregion

		#region Event Handlers

		/// <summary>
		/// Shared click handler for the three edit-settings menu items. The Tag set in
		/// ultraTabbedMdiManager1_InitializeContextMenu picks the target: an MdiTabGroupSettings
		/// goes to the group-settings combo and pane, and anything else is taken as MdiTabSettings.
		/// Senders that are not IGMenuItem, or a null Tag, are ignored.
		/// </summary>
		private void OnMenuItemEditSettingsClick( object sender, EventArgs e )
		{
			IGMenuItem item = sender as IGMenuItem;

			if ( item == null )
				return;

			Object settings = item.Tag;

			if ( settings != null )
			{
				if ( settings is MdiTabGroupSettings )
				{
					this.cboGroupSettings.Settings = settings as MdiTabGroupSettings;
					// The pane hosting the panel is shown before it is activated, so a closed pane
					// reappears and then comes to the front.
					DockableControlPane pane = this.ultraDockManager1.PaneFromControl( this.pnlTabGroupSettings );
					pane.Show();
					pane.Activate();
				}
				else
				{
					// The other two items carry tab settings, either the group's TabSettings or
					// the tab's own Settings. Both are edited in the tab-settings pane.
					this.cboTabSettings.Settings = settings as MdiTabSettings;
					DockableControlPane pane = this.ultraDockManager1.PaneFromControl( this.pnlTabSettings );
					pane.Show();
					pane.Activate();
				}
			}
		}

		#endregion // Event Handlers

		#region MainDialogBase Overridden Properties
		
		public override string ComponentName
		{
			get { return "UltraTabbedMdiManager"; }
		}

		#endregion // MainDialogBase Overridden Properties

		#region Form Event Handlers

		/// <summary>
		/// LoadDefaultForms runs only when LoadSettings finds no file. The four edit items go into
		/// components so they are disposed with the form. InitializeEventList then fills the cancel
		/// list from the tab manager's own events. Last, the editors are bound to the manager and
		/// to its manager-wide group and tab settings.
		/// </summary>
		private void MainDialog_Load(object sender, System.EventArgs e)
		{
			if(!LoadSettings())
				LoadDefaultForms();

			EventHandler onClick = new EventHandler( this.OnMenuItemEditSettingsClick );

			// A caption of "-" makes a WinForms menu item draw as a separator.
			this.miEditSeparator = new IGMenuItem( "-" );
			this.miEditGroupSettings = new IGMenuItem( TabbedMdiManager_Basic_Features.Properties.Resources.EditGroupsSettings, onClick );
			this.miEditGroupTabSettings = new IGMenuItem( TabbedMdiManager_Basic_Features.Properties.Resources.EditGroupsTabSettings, onClick );
			this.miEditTabSettings = new IGMenuItem( TabbedMdiManager_Basic_Features.Properties.Resources.EditTabSettings, onClick );
			this.components.Add( miEditGroupSettings );
			this.components.Add( miEditGroupTabSettings );
			this.components.Add( miEditTabSettings );
			this.components.Add( miEditSeparator );

			InitializeEventList( ultraTabbedMdiManager1, typeof( TabbedMdiEventIds ) );

			this.cboGroupSettings.Manager = this.ultraTabbedMdiManager1;
			this.cboTabSettings.Manager = this.ultraTabbedMdiManager1;
			this.tabbedMdiGeneralPropertiesControl1.Manager = this.ultraTabbedMdiManager1;

			this.cboGroupSettings.Settings = this.ultraTabbedMdiManager1.TabGroupSettings;
			this.cboTabSettings.Settings = this.ultraTabbedMdiManager1.TabSettings;
		}

		#endregion

		#region Methods

		#region CreateNewMdiChild
		/// <summary>
		/// documentCount is incremented before formatting, so the first call yields number 1 and
		/// the third call yields the NewDocument resource text followed by " 3".
		/// </summary>
		private Form CreateNewMdiChild()
		{
			this.documentCount++;

			return this.CreateNewMdiChild( String.Format(TabbedMdiManager_Basic_Features.Properties.Resources.NewDocument + " {0}", this.documentCount ) );
		}

		#endregion // CreateNewMdiChild

		#region CreateNewMdiChild( string text )
		/// <summary>
		/// Setting MdiParent before Show makes the form open inside this MDI container rather than
		/// as a top-level window.
		/// </summary>
		private Form CreateNewMdiChild( string text )
		{
			Form newMdiChild = new MdiChildForm();
			newMdiChild.Text = text;
			newMdiChild.MdiParent = this;
			newMdiChild.Show();

			return newMdiChild;
		}
		#endregion // CreateNewMdiChild(...)

		#region LoadDefaultForms
		/// <summary>
		/// Opens six numbered documents; the returned forms are not kept.
		/// </summary>
		private void LoadDefaultForms()
		{
			Form form;
			const int numberOfDocuments = 6;

			for( int i = 0; i < numberOfDocuments; i++ )
			{
				form = this.CreateNewMdiChild( );
			}
		}
		#endregion

		#region LoadSettings
		/// <summary>
		/// Returns false without touching any manager when the file does not exist. The three
		/// managers read from one stream in the order SaveSettings wrote them: toolbars, then
		/// docking, then tabbed MDI. Each reader starts where the previous one stopped, so the two
		/// methods must keep the same order.
		/// </summary>
		private bool LoadSettings()
		{
			string fileName = string.Format("{0}\\{1}", 
				System.IO.Path.GetDirectoryName(Application.ExecutablePath),
				SettingsFileName);

			if ( !System.IO.File.Exists( fileName ) )
				return false;

			using (FileStream stream = new FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.Read))
			{
				this.ultraToolbarsManager1.LoadFromBinary( stream );
				this.ultraDockManager1.LoadFromBinary( stream );
				this.ultraTabbedMdiManager1.LoadFromBinary( stream );
			}

			return true;
		}
		#endregion

		#region SaveSettings
		/// <summary>
		/// FileMode.Create replaces any earlier file. The three layouts are written back to back in
		/// the order LoadSettings reads them.
		/// </summary>
		private void SaveSettings()
		{
			string fileName = string.Format("{0}\\{1}", 
				System.IO.Path.GetDirectoryName(Application.ExecutablePath),
				SettingsFileName);

			using (FileStream stream = new FileStream(fileName, FileMode.Create, FileAccess.ReadWrite, FileShare.None))
			{
				this.ultraToolbarsManager1.SaveAsBinary( stream, true );
				this.ultraDockManager1.SaveAsBinary( stream );
				this.ultraTabbedMdiManager1.SaveAsBinary( stream );
			}
		}
		#endregion

		#region IsEventCancelled
		/// <summary>
		/// True when the id is checked in lstEvents. The items there are boxed TabbedMdiEventIds
		/// values, so Contains compares enum values.
		/// </summary>
		private bool IsEventCancelled( TabbedMdiEventIds eventId )
		{
			return this.lstEvents.CheckedItems.Contains( eventId );
		}
		#endregion

		#region IsEventCancellable
		/// <summary>
		/// True when the id appears in lstEvents at all. InitializeEventList adds only events whose
		/// args derive from CancelEventArgs.
		/// </summary>
		private bool IsEventCancellable( TabbedMdiEventIds eventId )
		{
			return this.lstEvents.Items.Contains( eventId );
		}
		#endregion

		#region InitializeEventList
		/// <summary>
		/// Reflects over the public instance events that the object's own type declares, leaving
		/// out inherited ones. For each event it reads the second parameter of the delegate's
		/// Invoke method, which is the event args. The enum member with the same name, matched
		/// case-insensitively, is listed when that args type derives from CancelEventArgs. Args of
		/// CancelEventArgs itself fail IsSubclassOf and are not listed. Enum.Parse throws if an
		/// event has no matching member.
		/// </summary>
		private void InitializeEventList( Object obj, System.Type eventIdEnumType )
		{
			if ( obj == null )
				return;

			EventInfo[] eventInfos = obj.GetType().GetEvents( BindingFlags.DeclaredOnly | BindingFlags.Instance | BindingFlags.Public );
			Type typeOfCancelEventArgs = typeof( CancelEventArgs );

			foreach( EventInfo eventInfo in eventInfos )
			{
				if ( eventInfo.EventHandlerType.GetMethod( "Invoke" ).GetParameters()[ 1 ].ParameterType.IsSubclassOf( typeOfCancelEventArgs ) )
				{
					this.lstEvents.Items.Add( System.Enum.Parse( eventIdEnumType, eventInfo.Name, true ) );
				}
			}			
		}
		#endregion

		#region OnEventOccurred
		/// <summary>
		/// Logs one row per event. A detail column follows the id; cancelable args also get the
		/// Cancelable and Cancelled columns, while other rows have two columns.
		/// </summary>
		private void OnEventOccured( TabbedMdiEventIds eventId, EventArgs e )
		{
			bool isCancelable = e is CancelEventArgs;
			bool isCancelled = isCancelable && IsEventCancelled( eventId );

			ListViewItem item = this.lvwEventLog.Items.Add( eventId.ToString() );

			// The first matching args type wins, so this order matters if one args type derives
			// from another in the chain.
			if ( e is MdiTabEventArgs )
				item.SubItems.Add( ( ( MdiTabEventArgs )e ).Tab.ToString() );
			else if ( e is CancelableMdiTabEventArgs )
				item.SubItems.Add( ( ( CancelableMdiTabEventArgs )e ).Tab.ToString() );
			else if ( e is MdiTabGroupEventArgs )
			{
				int index = ( ( MdiTabGroupEventArgs )e ).TabGroup.Index;
				item.SubItems.Add( String.Format("TabGroup " + TabbedMdiManager_Basic_Features.Properties.Resources.Index + "={0}",index ) );
			}
			else if ( e is MdiTabGroupResizingEventArgs )
			{
				// For each resized group, its index path is written from the outermost ancestor
				// inward, followed by its new extent. Each ancestor's index is inserted at the
				// same position, which puts parents in front. Example: group index 1, parent index
				// 0, new extent 250: "1." then "0.1.", giving "0.1.=250,".
				StringBuilder extents = new StringBuilder();

				foreach( MdiTabGroup group in ( ( MdiTabGroupResizingEventArgs )e ).TabGroups )
				{
					int insertIndex = extents.Length;

					for( MdiTabGroup tabGroup = group; tabGroup != null; tabGroup = tabGroup.Parent )
					{
						extents.Insert( insertIndex, tabGroup.Index.ToString() + "." );
					}

					extents.AppendFormat( "={0},", ( ( MdiTabGroupResizingEventArgs )e ).GetNewExtent( group ) );
				}

				item.SubItems.Add( extents.ToString() );
			}
			else
				item.SubItems.Add( e.GetType().Name );

			// Cancellation is decided before the row is written, so the Cancelled column matches
			// what is applied to the args just below.
			if ( isCancelable )
			{
				item.SubItems.Add( true.ToString() );
				item.SubItems.Add( isCancelled.ToString() );

				// if the event is cancelable and this event has been
				// configured to be cancelled . . .
				//
				if ( isCancelled && e is CancelEventArgs )
				{
					// . . . cancel the event
					//
					( ( CancelEventArgs )e ).Cancel = true;
				}
			}

			// Scrolls the log so the newest row stays in view.
			item.EnsureVisible();
		}
		#endregion

		#endregion

		#region Controls Event Handlers

		private void cmdClearEventLog_Click(object sender, System.EventArgs e)
		{
			this.lvwEventLog.Items.Clear();
		}

		#endregion

		#region TabbedMdiManager Event Handlers

		#region ultraTabbedMdiManager1_InitializeContextMenu
		/// <summary>
		/// Logs the event, then points the shared items at the settings of the tab whose menu is
		/// opening, so OnMenuItemEditSettingsClick edits that tab's objects. The same four item
		/// instances are added to each new context menu.
		/// </summary>
		private void ultraTabbedMdiManager1_InitializeContextMenu(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabContextMenuEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.InitializeContextMenu, e );

			this.miEditGroupSettings.Tag = e.Tab.TabGroup.Settings;
			this.miEditGroupTabSettings.Tag = e.Tab.TabGroup.TabSettings;
			this.miEditTabSettings.Tag = e.Tab.Settings;

			// Add some menu items at the end of the context menu that opens the tab's tab groups settings.
			//
			e.ContextMenu.MenuItems.AddRange( new MenuItem[] { this.miEditSeparator, this.miEditGroupSettings, this.miEditGroupTabSettings, this.miEditTabSettings } );
		}
		#endregion

		#region ultraTabbedMdiManager1_InitializeTab
		/// <summary>
		/// This and the handlers below forward their args to OnEventOccured. Each passes the
		/// TabbedMdiEventIds member named for its event, so a checked entry in lstEvents cancels
		/// the matching event.
		/// </summary>
		private void ultraTabbedMdiManager1_InitializeTab(object sender, MdiTabEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.InitializeTab, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_InitializeTabGroup
		private void ultraTabbedMdiManager1_InitializeTabGroup(object sender, MdiTabGroupEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.InitializeTabGroup, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_SplitterDragged
		private void ultraTabbedMdiManager1_SplitterDragged(object sender, MdiTabGroupEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.SplitterDragged, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_SplitterDragging
		private void ultraTabbedMdiManager1_SplitterDragging(object sender, MdiSplitterDraggingEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.SplitterDragging, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabClosed
		private void ultraTabbedMdiManager1_TabClosed( object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabClosed, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabClosing
		private void ultraTabbedMdiManager1_TabClosing(object sender, Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabClosing, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabDisplayed
		private void ultraTabbedMdiManager1_TabDisplayed(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabDisplayed, e );

			// A newly displayed tab can change the active tab and the tab groups, so the group
			// buttons are recomputed.
			this.UpdateMoveButtonState();
		}
		#endregion

		#region ultraTabbedMdiManager1_TabDisplaying
		private void ultraTabbedMdiManager1_TabDisplaying(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabDisplaying, e  );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabDragging
		private void ultraTabbedMdiManager1_TabDragging(object sender, Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabDragging, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabDragOver
		private void ultraTabbedMdiManager1_TabDragOver(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabDragOverEventArgs e)
		{
		}
		#endregion

		#region ultraTabbedMdiManager1_TabDropped
		private void ultraTabbedMdiManager1_TabDropped(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabDroppedEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabDropped, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabGroupResized
		private void ultraTabbedMdiManager1_TabGroupResized(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabGroupResizedEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabGroupResized, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabGroupResizing
		private void ultraTabbedMdiManager1_TabGroupResizing(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabGroupResizingEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabGroupResizing, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabGroupScrolled
		private void ultraTabbedMdiManager1_TabGroupScrolled(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabGroupScrolledEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabGroupScrolled, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabGroupScrolling
		private void ultraTabbedMdiManager1_TabGroupScrolling(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabGroupScrollingEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabGroupScrolling, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabMoved
		private void ultraTabbedMdiManager1_TabMoved(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabMoved, e );

			// A moved tab may now sit in a different group, which changes whether Previous or Next
			// applies.
			this.UpdateMoveButtonState();
		}
		#endregion

		#region ultraTabbedMdiManager1_TabMoving
		private void ultraTabbedMdiManager1_TabMoving(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabMovingEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabMoving, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabSelected
		private void ultraTabbedMdiManager1_TabSelected(object sender, Infragistics.Win.UltraWinTabbedMdi.MdiTabEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabSelected, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabSelecting
		private void ultraTabbedMdiManager1_TabSelecting(object sender, Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventArgs e)
		{
			OnEventOccured( TabbedMdiEventIds.TabSelecting, e );
		}
		#endregion

		#region ultraTabbedMdiManager1_TabActivated
		private void ultraTabbedMdiManager1_TabActivated(object sender, MdiTabEventArgs e)
		{
			this.OnEventOccured( TabbedMdiEventIds.TabActivated, e );
		}
		#endregion TabActivated

		#endregion // TabbedMdiManager Event Handlers

		#region ComboBox Event Handlers

		/// <summary>
		/// Pushes the settings object now selected in the combo into the matching editor control.
		/// </summary>
		private void cboGroupSettings_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			this.tabGroupSettingsControl1.TabGroupSettings = this.cboGroupSettings.Settings;
		}

		private void cboTabSettings_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			this.tabSettingsControl1.TabSettings = this.cboTabSettings.Settings;
		}

		#endregion

		#region UltraToolbarsManager Event Handlers

		/// <summary>
		/// These cast helpers for ToolClick return null when the tool is not of the requested type.
		/// </summary>
		private static Infragistics.Win.UltraWinToolbars.StateButtonTool GetStateButtonTool( Infragistics.Win.UltraWinToolbars.ToolBase tool )
		{
			return tool as Infragistics.Win.UltraWinToolbars.StateButtonTool;
		}

		private static Infragistics.Win.UltraWinToolbars.ButtonTool GetButtonTool( Infragistics.Win.UltraWinToolbars.ToolBase tool )
		{
			return tool as Infragistics.Win.UltraWinToolbars.ButtonTool;
		}

		/// <summary>
		/// Dispatches on the tool key. The keys must match the strings given to the tools in
		/// InitializeComponent.
		/// </summary>
		private void ultraToolbarsManager1_ToolClick(object sender, Infragistics.Win.UltraWinToolbars.ToolClickEventArgs e)
		{
			switch ( e.Tool.Key )
			{
				case "Tabbed Mdi":
				{
					// Tabbed MDI follows the state button's checked state. The group buttons are
					// recomputed next because the new-group ones depend on the manager being
					// enabled.
					bool value = GetStateButtonTool( e.Tool ).Checked;
					this.ultraTabbedMdiManager1.Enabled = value;
					
					this.UpdateMoveButtonState();

					break;
				}
                
				case "General Properties":
				case "Events":
				case "TabGroup Settings":
				case "Tab Settings":
				{
					// ControlPanes is indexed by the keys that InitializeComponent gave the four
					// docked panes, which are the same strings as these tool keys. A closed pane
					// is shown before activation.
					Infragistics.Win.UltraWinDock.DockableControlPane pane = this.ultraDockManager1.ControlPanes[ e.Tool.Key ];
					if ( pane.Closed )
						pane.Show();

					pane.Activate();

					break;
				}
				case "Auto Hide All":
					this.ultraDockManager1.UnpinAll();
					break;

				case "Exit":
					this.Close();
					break;

				case "New":
					this.CreateNewMdiChild();
					break;

				case "New Horizontal Tab Group":
				{
					Infragistics.Win.UltraWinTabbedMdi.MdiTab tab = this.ultraTabbedMdiManager1.ActiveTab;
					// Orientation is set before the active tab moves, so the new group, placed
					// after the existing ones, uses that orientation.
					this.ultraTabbedMdiManager1.Orientation = Orientation.Horizontal;
					tab.MoveToNewGroup( MdiTabGroupPosition.Last );
					break;
				}

				case "New Vertical Tab Group":
				{
					Infragistics.Win.UltraWinTabbedMdi.MdiTab tab = this.ultraTabbedMdiManager1.ActiveTab;
					this.ultraTabbedMdiManager1.Orientation = Orientation.Vertical;
					tab.MoveToNewGroup( MdiTabGroupPosition.Last );
					break;
				}

				case "Move to Previous Tab Group":
				{
					// UpdateMoveButtonState enables this button only when a group exists before
					// the active tab's group.
					this.ultraTabbedMdiManager1.ActiveTab.MoveToGroup( MdiTabGroupPosition.Previous );
					break;
				}

				case "Move to Next Tab Group":
				{
					this.ultraTabbedMdiManager1.ActiveTab.MoveToGroup( MdiTabGroupPosition.Next );
					break;
				}
				case "Show Hidden Forms":
				{
					this.ShowHiddenForms();
					break;
				}
				case "Options":
					{
						this.ShowOptionsDialog();
						break;
					}
				case "Reset Settings":
				{
					// Resets the tab manager's own settings only; the toolbar and dock layouts are
					// left as they are.
					this.ultraTabbedMdiManager1.Reset();
					break;
				}

				default:
					break;
			}
		}

		#endregion

		#region MainDialog_MdiChildActivate
		private void MainDialog_MdiChildActivate(object sender, System.EventArgs e)
		{
			this.UpdateMoveButtonState();
		}
		#endregion

		#region UpdateMoveButtonState
		/// <summary>
		/// New-group buttons are on only while the manager is enabled, reports CanCreateNewGroup
		/// and has at most one tab group. Move buttons follow the active tab's group index. With
		/// three groups, a tab in group 0 gets only Next, group 2 only Previous, and group 1 both.
		/// With no active tab or group, both are off. Each flag sets both Enabled and Visible.
		/// </summary>
		private void UpdateMoveButtonState()
		{
			bool enabled = this.ultraTabbedMdiManager1.Enabled;
			bool showNewButtons = enabled && this.ultraTabbedMdiManager1.CanCreateNewGroup;
			if (this.ultraTabbedMdiManager1.TabGroups.Count > 1)
				showNewButtons = false;
			
			this.ultraToolbarsManager1.Tools[ "New Horizontal Tab Group" ].SharedProps.Enabled = showNewButtons;
			this.ultraToolbarsManager1.Tools[ "New Vertical Tab Group" ].SharedProps.Enabled = showNewButtons;

			Infragistics.Win.UltraWinTabbedMdi.MdiTab tab	= this.ultraTabbedMdiManager1.ActiveTab;

			bool showMoveNext = enabled, showMovePrevious = enabled;
			if ( tab == null || tab.TabGroup == null )
				showMoveNext = showMovePrevious = false;
			else
			{
				showMoveNext = tab.TabGroup.Index < this.ultraTabbedMdiManager1.TabGroups.Count - 1;
				showMovePrevious = tab.TabGroup.Index > 0;
			}

			this.ultraToolbarsManager1.Tools[ "Move to Previous Tab Group" ].SharedProps.Enabled = showMovePrevious;
			this.ultraToolbarsManager1.Tools[ "Move to Next Tab Group" ].SharedProps.Enabled = showMoveNext;

			this.ultraToolbarsManager1.Tools[ "New Horizontal Tab Group" ].SharedProps.Visible = showNewButtons;
			this.ultraToolbarsManager1.Tools[ "New Vertical Tab Group" ].SharedProps.Visible = showNewButtons;

			this.ultraToolbarsManager1.Tools[ "Move to Previous Tab Group" ].SharedProps.Visible = showMovePrevious;
			this.ultraToolbarsManager1.Tools[ "Move to Next Tab Group" ].SharedProps.Visible = showMoveNext;
		}
		#endregion // UpdateMoveButtonState

		#region ShowHiddenForms
		/// <summary>
		/// Does nothing when no tabs are hidden. The hidden tabs are copied into an array first, so
		/// the loop does not enumerate HiddenTabs while showing forms may change it. BeginUpdate
		/// and EndUpdate bracket all the Show calls.
		/// </summary>
		private void ShowHiddenForms()
		{
			HiddenMdiTabsCollection hiddenTabs = this.ultraTabbedMdiManager1.HiddenTabs;

			if ( hiddenTabs.Count < 1 )
				return;

			this.ultraTabbedMdiManager1.BeginUpdate();

			MdiTab[] tabs = new MdiTab[hiddenTabs.Count];
			hiddenTabs.CopyTo( tabs, 0 );

			foreach( MdiTab tab in tabs )
			{
				tab.Form.Show();
			}

			this.ultraTabbedMdiManager1.EndUpdate();
		}
		#endregion // ShowHiddenForms

		#region ShowOptionsDialog
		private void ShowOptionsDialog()
		{
			// Searches OwnedForms for an existing OptionsDialog, so repeated Options clicks reuse
			// one window instead of opening another.
			OptionsDialog tabbedMdiOptionsDialog = null;
			foreach (Form form in this.OwnedForms )
			{
				if ( form is OptionsDialog )
				{
					tabbedMdiOptionsDialog = form as OptionsDialog;
					break;
				}
			}

			// If no options dialog is open yet, create one that edits
			// the ultraTabbedMdiManager of this form.
			if (tabbedMdiOptionsDialog == null)
			{
				tabbedMdiOptionsDialog = new OptionsDialog();
				tabbedMdiOptionsDialog.propertyGridTabbedMdi.SelectedObject = this.ultraTabbedMdiManager1;

				// Set the owner in order to insure that the options dialog
				// displays above the main form.
				tabbedMdiOptionsDialog.Owner = this;
			}

			tabbedMdiOptionsDialog.Show();
		}
		#endregion //ShowOptionsDialog
		#region MainDialog_Closing

		/// <summary>
		/// Writes the layout file as the form starts closing, capturing the layout just before
		/// shutdown for the next LoadSettings.
		/// </summary>
		private void MainDialog_Closing(object sender, System.ComponentModel.CancelEventArgs e)
		{
			this.SaveSettings( );
		}

		#endregion

		private void ultraTabbedMdiManager1_StoreTab(object sender, StoreTabEventArgs e)
		{
			// In order to save the tab, return the permanent name of the form
			// associated with the tab in the PersistedInfo property.
			// Ignore custom tabs.
			if (e.Tab.IsCustomTab)
				return;

			// The caption saved here is what ultraTabbedMdiManager1_RestoreTab later reads back to
			// recreate a form with the same text.
			e.Tab.PersistedInfo = e.Tab.Form.Text;
		}

		/// <summary>
		/// The recreated form goes through CreateNewMdiChild(string), so documentCount is not
		/// advanced and later New documents are numbered from 1 again.
		/// </summary>
		private void ultraTabbedMdiManager1_RestoreTab(object sender, RestoreTabEventArgs e)
		{
			// If there is a form associated to the tab, then return without creating a new form
			// to restore.  In other words, if form is not equal to null then we know that it has
			// be assigned by the user.
			if (e.Form != null)
				return;

			// Create a new form with the text as the permanent name stored
			// in the tab's PersistedInfo property.
			e.Form = this.CreateNewMdiChild(e.Tab.PersistedInfo as string);

			// Set the restored form's visibility to reflect its 
			// original visibility when it was saved.
			e.Form.Visible = e.WasVisible;
		}

	}
}

/*
 * Replaces the grid's built-in column sizing with a hand-made drag on header right edges, and
 * hosts the option controls around it. Each MouseMove tests whether the cursor lies within a few
 * pixels of a header's right edge and records the result in _bIsInColResizeArea. MouseDown uses
 * that flag, when default sizing is off, to store the column, screen origin and width in one
 * shared ColumnResizeInfo and to set _bResizing. Later moves set the width from the distance
 * travelled, and MouseUp ends the drag. While a drag is active, selection changes are cancelled.
 * Other handlers switch built-in sizing on or off, save and restore the layout around auto-fit,
 * and load embedded style libraries once each before applying them to the grid and its child
 * controls.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using ColumnSizing.Data;
using ColumnSizing.Properties;
using Infragistics.Extension;
using Infragistics.Win;
using Infragistics.Win.AppStyling;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinForm;
using Infragistics.Win.UltraWinGrid;

namespace ColumnSizing
{
	
	public class ColumnSizing : Form
	{
		#region Constants
		/// <summary>
		/// Holds the layout saved when auto-fit is turned on, so it can be read back when auto-fit
		/// is turned off; it is rewound before each save and each load.
		/// </summary>
		private readonly MemoryStream _oldLayoutStream;
		#endregion Constants

		#region Constructor

		public  ColumnSizing()
		{
			InitializeComponent();

			// Handlers are attached after InitializeComponent because the controls exist only from
			// then on; InitializeLayout fires later, when Form1Load sets the DataSource.
			this.ultraGrid1.InitializeLayout += ultraGrid1_InitializeLayout;
			this.ultraGrid1.MouseDown += gridColumnSizing_MouseDown;
			this.ultraGrid1.MouseMove += gridColumnSizing_MouseMove;
			this.ultraGrid1.MouseUp += gridColumnSizing_MouseUp;
			this.ultraGrid1.BeforeSelectChange += gridColumnSizing_BeforeSelectChange;
			this.chkDefaultColumnSizing.CheckedChanged += chkDefaultColumnSizing_CheckedChanged;
			this.chkAutoFitToColumn.CheckedChanged += chkAutoFitToColumn_CheckedChanged;
			this.cmbAppStyleLibrary.ValueChanged += cmbAppStyleLibrary_ValueChanged;

			_oldLayoutStream = new MemoryStream();
		}


		#endregion Constructor

		#region Private Variables

		/// <summary>
		/// True from a MouseDown that found a column until the next MouseUp; it gates width updates
		/// in MouseMove and the selection cancel.
		/// </summary>
		private bool _bResizing;
		/// <summary>
		/// Created on the first drag and reused for every later one.
		/// </summary>
		private ColumnResizeInfo _clsColumnResizingInfo;
		/// <summary>
		/// Rewritten on every MouseMove, so a press starts a drag only if the last move left the
		/// cursor over a header edge.
		/// </summary>
		private bool _bIsInColResizeArea;
		/// <summary>
		/// Keys of style libraries already handed to StyleManager, so each embedded resource stream
		/// is read at most once.
		/// </summary>
		private readonly List<string> _loadedStyleLibraryList = new List<string>();

		#endregion Private Variables

		#region Form Methods

		/// <summary>
		/// InitializeForm runs first: it fills the style combo, and selecting an item there loads a
		/// library. Binding afterwards raises InitializeLayout, which turns off built-in sizing.
		/// </summary>
		private void Form1Load(object sender, EventArgs e)
		{
			//InitializeForm
			this.InitializeForm();

			//Bind UltraGrid DataSource
			this.ultraGrid1.DataSource = DataUtil.CategoriesAndProducts;
		}

		#endregion Form Methods

		#region Event Handlers

		private void ultraGrid1_InitializeLayout(object sender, InitializeLayoutEventArgs e)
		{
			e.Layout.Override.AllowColMoving = AllowColMoving.NotAllowed;
			// With built-in sizing off, only the custom drag can change widths until the
			// default-sizing checkbox switches it back on.
			e.Layout.Override.AllowColSizing = AllowColSizing.None;
		}

		#region Mouse Events

		/// <summary>
		/// Handles MouseDown event
		/// </summary>
		private void gridColumnSizing_MouseDown(object sender, MouseEventArgs e)
		{
			// Only done for custom column sizing
			if (this.chkDefaultColumnSizing.Checked)
				return;
            
			// The flag comes from the last MouseMove, which has already shown the SizeWE cursor
			// over the edge.
			if (!_bIsInColResizeArea)
				return;

			// Cleared before the lookup so that a failed lookup leaves no drag running.
			_bResizing = false;

			UltraGridColumn col = GetColumnAtCursorPos();

			if (null == col)
				return;

			_bResizing = true;

			if (null == _clsColumnResizingInfo)
				_clsColumnResizingInfo = new ColumnResizeInfo();

			_clsColumnResizingInfo.Column = col;
			// Origin and later positions are both read in screen coordinates, so the width change
			// is a plain X subtraction.
			_clsColumnResizingInfo.Origin = Cursor.Position;
			_clsColumnResizingInfo.InitialWidth = col.Width;

			Cursor.Current = Cursors.SizeWE;
		}

		/// <summary>
		/// Handles MouseMove event
		/// </summary>
		private void gridColumnSizing_MouseMove(object sender, MouseEventArgs e)
		{
			// The hit test runs on every move, including during a drag, so the edge flag stays
			// current.
			UltraGridColumn col = this.GetColumnAtCursorPos();

			if (null != col)
			{
				Rectangle r = col.Header.GetUIElement().Rect;
				Point ptScreen = Cursor.Position;
				Point pt = this.ultraGrid1.PointToClient(ptScreen);

				// The edge band lies strictly between Right-3 and Right+3 and strictly inside the
				// header's height: with a right edge at 120, X from 118 to 122 counts.
				if (pt.X > r.Right - 3 && pt.X < r.Right + 3 && pt.Y > r.Top && pt.Y < r.Bottom)
				{
					_bIsInColResizeArea = true;
				}
				else
				{
					_bIsInColResizeArea = false;
				}
			}
			else
			{
				_bIsInColResizeArea = false;
			}

			// The cursor is restyled only while no drag is active; a reset happens only from
			// SizeWE, so other cursors are left alone.
			if (!_bResizing)
			{
				if (_bIsInColResizeArea)
				{
					Cursor.Current = Cursors.SizeWE;
				}
				else if (Cursors.SizeWE == Cursor.Current)
				{
					Cursor.Current = Cursors.Default;
				}
			}
			
			// Custom Column Sizing handled below
			if (!_bResizing)
				return;

			// Get the current cursor position
			Point posCursor = Cursor.Position;

			// Calculate the new width of the column and ensure its at least 1 pixel
			int iDX = posCursor.X - _clsColumnResizingInfo.Origin.X;

			// Dragging left by the starting width or more would give a width of 0 or less, so it is
			// pinned to 1: start 80, moved -90 gives 1, not -10.
			if (Math.Abs(iDX) >= _clsColumnResizingInfo.InitialWidth && iDX < 0)
			{
				// This return also skips the Refresh call below.
				_clsColumnResizingInfo.Column.Width = 1;
				return;
			}
			
			// Width is always the start width plus the total offset from the origin, not a sum of
			// per-move steps: start 80, moved +25 gives 105, moved -30 gives 50.
			_clsColumnResizingInfo.Column.Width = _clsColumnResizingInfo.InitialWidth + iDX;

			// Force a redraw
			this.ultraGrid1.Refresh();
		}

		/// <summary>
		/// Handles MouseUp event
		/// </summary>
		private void gridColumnSizing_MouseUp(object sender, MouseEventArgs e)
		{
			// A release with no drag active changes nothing.
			if (!_bResizing)
				return;

			_bResizing = false;

			// Turn off the resize cursor
			Cursor.Current = Cursors.Default;
		}

		#endregion Mouse Events

		/// <summary>
		/// Handles BeforeSelectChange
		/// </summary>
		private void gridColumnSizing_BeforeSelectChange(object sender, BeforeSelectChangeEventArgs e)
		{
			// Cancel the event if resizing so we don't deselect the current row...
			if (_bResizing)
				e.Cancel = true;
		}

		private void chkDefaultColumnSizing_CheckedChanged(object sender, EventArgs e)
		{
			// MouseDown also returns early while this box is checked, so built-in and custom
			// sizing are never both active.
			this.ultraGrid1.DisplayLayout.Override.AllowColSizing = this.chkDefaultColumnSizing.Checked ? AllowColSizing.Default : AllowColSizing.None;
		}

		private void chkAutoFitToColumn_CheckedChanged(object sender, EventArgs e)
		{
			//Auto-Fit the columns so that they fit to the column header. 
			if (chkAutoFitToColumn.Checked)
			{
				// The layout is saved before auto-fit is switched on, so unchecking restores the
				// widths from before auto-fit.
				_oldLayoutStream.Position = 0;
				ultraGrid1.DisplayLayout.Save(_oldLayoutStream);
				ultraGrid1.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns;
			}
			else
			{
				ultraGrid1.DisplayLayout.AutoFitStyle = AutoFitStyle.None;
				// Auto-fit is switched off first, then the stream is rewound and the saved layout
				// loaded over the current one.
				_oldLayoutStream.Position = 0;
				ultraGrid1.DisplayLayout.Load(_oldLayoutStream);
			}
		}

		private void cmbAppStyleLibrary_ValueChanged(object sender, EventArgs e)
		{
			// When no item is selected, no library is loaded.
			if (null == this.cmbAppStyleLibrary.SelectedItem)
				return;

			// The display text serves as the library key, and the item value is the full manifest
			// resource name used to open the stream.
			this.LoadStyleLibrary(this.cmbAppStyleLibrary.SelectedItem.DisplayText, (cmbAppStyleLibrary.Value).ToString());
		}

		#endregion Event Handlers

		#region Utility Functions

		/// <summary>
		/// Initializes this form.
		/// </summary>
		public void InitializeForm()
		{
			// Set the UltraFormManager's form caption.
			this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

			// Load images for the toggle buttons on the top and right splitter bars
			FormManager.LoadImagesFor( this, this.SplitterTop, this.SplitterRight, null );

			// Add metadata for CodeViewer
			this.sampleInfo.SampleDescription = global::ColumnSizing.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
			this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
			this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
			this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

			//Initialize Controls
			this.InitializeOptions();
		}

		/// <summary>
		/// Lists every embedded .isl resource in the combo. The value is the full resource name;
		/// the label is the last dotted segment with ".isl" removed, so
		/// "A.B.Windows8-DarkGray-Green.isl" shows as "Windows8-DarkGray-Green".
		/// </summary>
		private void InitializeOptions()
		{
			this.chkDefaultColumnSizing.Font = new Font(FontFamily.GenericSansSerif,10);
			this.chkAutoFitToColumn.Font = new Font(FontFamily.GenericSansSerif, 10);
			this.lblStylingOptions.Font = new Font(FontFamily.GenericSansSerif, 10);

			int windows8VistaIndex = -1;

			foreach (string resourceName in GetStyleLibraryResourceNames())
			{
				if(resourceName.Contains("Windows8-DarkGray-Green"))
				{
					// Items.Count before the Add is the index the new item will get; if several
					// names match, the last one wins.
					windows8VistaIndex = cmbAppStyleLibrary.Items.Count;
				}

				string displayText = resourceName.Replace(".isl", "");
				
				// When the name contains no dot, LastIndexOf gives -1, Remove(0, 0) removes
				// nothing, and the whole name is shown.
				this.cmbAppStyleLibrary.Items.Add(resourceName, displayText.Remove(0, displayText.LastIndexOf('.') + 1));
			}

			if (windows8VistaIndex >= 0)
			{
				// Setting the index raises ValueChanged, which loads and applies that library; if
				// no name matched, nothing is selected here.
				this.cmbAppStyleLibrary.SelectedIndex = windows8VistaIndex;
			}
		}

		/// <summary>
		/// Loads a library into StyleManager only the first time its key is seen, but applies it on
		/// every call.
		/// </summary>
		private void LoadStyleLibrary(string styleLibraryKey, string resourcePath)
		{
			if (!_loadedStyleLibraryList.Contains(styleLibraryKey))
			{
				using (Stream stylelibraryStream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resourcePath))
				{
					StyleManager.Load(stylelibraryStream, false, styleLibraryKey);
				}
				_loadedStyleLibraryList.Add(styleLibraryKey);
			}

			// The name is set on the grid and, recursively, on all of its child controls.
			this.SetStyleLibraryName(this.ultraGrid1, styleLibraryKey, true);
		}

		internal static string[] GetStyleLibraryResourceNames()
		{
			List<string> resourceList = new List<string>(Assembly.GetExecutingAssembly().GetManifestResourceNames());
			// Sorting makes the combo list the libraries alphabetically.
			resourceList.Sort();

			return resourceList.FindAll(i => i.EndsWith(".isl")).ToArray();
		}

		private void SetStyleLibraryName(Control control, string styleLibraryName, bool recursive)
		{
			// The walk is depth-first: children are set before the control itself. Non-Ultra
			// controls are passed over but still searched.
			if (recursive)
			{
				foreach (Control childControl in control.Controls)
				{
					this.SetStyleLibraryName(childControl, styleLibraryName, true);
				}
			}

			UltraControlBase ultraControlBase = control as UltraControlBase;

			if (null != ultraControlBase)
			{
				ultraControlBase.StyleLibraryName = styleLibraryName;
			}
		}

		private UltraGridColumn GetColumnAtCursorPos()
		{
			Point ptScreen = Cursor.Position;
			Point pt = ultraGrid1.PointToClient(ptScreen);

			// We're going to pad it a little bit to make it easier to hit the edge of the column
			Point ptAdj = pt;

			HeaderUIElement headerElement  = null;
			// The probe sits 3 pixels left of the cursor, so a cursor just past a header's right
			// edge still resolves to that header's column: with an edge at 120, a cursor at 122
			// probes 119.
			ptAdj.X = pt.X - 3;
            
			// Look for a header 3 pixels to the left of the mouse cursor
			for (int i = 1; i <= 3; i++)
			{
				UIElement header = ultraGrid1.DisplayLayout.UIElement.ElementFromPoint(ptAdj);

				// No element under the probe point means there is no header, so there is no
				// column.
				if (null == header)
					return null;


				// Walks up from whatever element was hit, so a hit on a header's text or other
				// inner element still finds its header.
				headerElement = (HeaderUIElement) header.GetAncestor(typeof (HeaderUIElement));

				if (null != headerElement)
					break;
			}

			if (null == headerElement)
				return null;

			// get the column corresponding to the header
			UltraGridColumn col = null;

			try
			{
				// If the header's SelectableItem is some other kind of item, this cast throws; the
				// catch shows a message and null is returned.
				Infragistics.Win.UltraWinGrid.ColumnHeader columnHeader = (Infragistics.Win.UltraWinGrid.ColumnHeader) headerElement.SelectableItem;

				if ( null != columnHeader )
					col = columnHeader.Column;
			}
			catch
			{
				MessageBox.Show(Properties.Resources.Invalid_ISelectableItem);
			}

			return col;
		}
		#endregion Utility Functions

		#region Windows Form Designer generated code

		private IContainer components;
		private UltraFormManager ultraFormManager1;
		private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
		private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
		private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
		private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
		private UltraPanel MainPanel;
		private UltraSplitter SplitterTop;
		private UltraPanel PanelTop;
		private UltraSplitter SplitterRight;
		private UltraPanel PanelRight;
		private UltraPanel PanelCenter;
		private UltraGrid ultraGrid1;
		private UltraCheckEditor chkAutoFitToColumn;
		private UltraCheckEditor chkDefaultColumnSizing;
		private UltraComboEditor cmbAppStyleLibrary;
		private UltraLabel lblStylingOptions;
		private SampleInfoControl sampleInfo;

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			ComponentResourceManager resources = new ComponentResourceManager(typeof(ColumnSizing));
			this.ultraFormManager1 = new UltraFormManager(this.components);
			this._CardView_UltraFormManager_Dock_Area_Left = new UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Right = new UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Top = new UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Bottom = new UltraFormDockArea();
			this.MainPanel = new UltraPanel();
			this.PanelCenter = new UltraPanel();
			this.ultraGrid1 = new UltraGrid();
			this.SplitterRight = new UltraSplitter();
			this.PanelRight = new UltraPanel();
			this.lblStylingOptions = new UltraLabel();
			this.cmbAppStyleLibrary = new UltraComboEditor();
			this.chkAutoFitToColumn = new UltraCheckEditor();
			this.chkDefaultColumnSizing = new UltraCheckEditor();
			this.SplitterTop = new UltraSplitter();
			this.PanelTop = new UltraPanel();
			this.sampleInfo = new SampleInfoControl();
			((ISupportInitialize)(this.ultraFormManager1)).BeginInit();
			this.MainPanel.ClientArea.SuspendLayout();
			this.MainPanel.SuspendLayout();
			this.PanelCenter.ClientArea.SuspendLayout();
			this.PanelCenter.SuspendLayout();
			((ISupportInitialize)(this.ultraGrid1)).BeginInit();
			this.PanelRight.ClientArea.SuspendLayout();
			this.PanelRight.SuspendLayout();
			((ISupportInitialize)(this.cmbAppStyleLibrary)).BeginInit();
			((ISupportInitialize)(this.chkAutoFitToColumn)).BeginInit();
			((ISupportInitialize)(this.chkDefaultColumnSizing)).BeginInit();
			this.PanelTop.ClientArea.SuspendLayout();
			this.PanelTop.SuspendLayout();
			this.SuspendLayout();
			// 
			// ultraFormManager1
			// 
			this.ultraFormManager1.Form = this;
			this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon;
			this.ultraFormManager1.UseOsThemes = DefaultableBoolean.False;
			// 
			// _CardView_UltraFormManager_Dock_Area_Left
			// 
			this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Left.BackColor = SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = DockedPosition.Left;
			this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left");
			this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
			// 
			// _CardView_UltraFormManager_Dock_Area_Right
			// 
			this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Right.BackColor = SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = DockedPosition.Right;
			this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right");
			this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
			// 
			// _CardView_UltraFormManager_Dock_Area_Top
			// 
			this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Top.BackColor = SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = DockedPosition.Top;
			this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top");
			this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
			// 
			// _CardView_UltraFormManager_Dock_Area_Bottom
			// 
			this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = DockedPosition.Bottom;
			this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom");
			this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
			// 
			// MainPanel
			// 
			this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
			this.MainPanel.ClientArea.Controls.Add(this.SplitterRight);
			this.MainPanel.ClientArea.Controls.Add(this.PanelRight);
			this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
			this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
			resources.ApplyResources(this.MainPanel, "MainPanel");
			this.MainPanel.Name = "MainPanel";
			// 
			// PanelCenter
			// 
			this.PanelCenter.BorderStyle = UIElementBorderStyle.None;
			this.PanelCenter.ClientArea.Controls.Add(this.ultraGrid1);
			resources.ApplyResources(this.PanelCenter, "PanelCenter");
			this.PanelCenter.Name = "PanelCenter";
			// 
			// ultraGrid1
			// 
			resources.ApplyResources(this.ultraGrid1, "ultraGrid1");
			this.ultraGrid1.DisplayLayout.ScrollStyle = ScrollStyle.Immediate;
			this.ultraGrid1.Name = "ultraGrid1";
			// 
			// SplitterRight
			// 
			this.SplitterRight.BackColor = SystemColors.Control;
			resources.ApplyResources(this.SplitterRight, "SplitterRight");
			this.SplitterRight.Name = "SplitterRight";
			this.SplitterRight.RestoreExtent = 250;
			// 
			// PanelRight
			// 
			this.PanelRight.AutoScroll = true;
			this.PanelRight.BorderStyle = UIElementBorderStyle.None;
			this.PanelRight.ClientArea.Controls.Add(this.lblStylingOptions);
			this.PanelRight.ClientArea.Controls.Add(this.cmbAppStyleLibrary);
			this.PanelRight.ClientArea.Controls.Add(this.chkAutoFitToColumn);
			this.PanelRight.ClientArea.Controls.Add(this.chkDefaultColumnSizing);
			resources.ApplyResources(this.PanelRight, "PanelRight");
			this.PanelRight.Name = "PanelRight";
			// 
			// lblStylingOptions
			// 
			resources.ApplyResources(this.lblStylingOptions, "lblStylingOptions");
			this.lblStylingOptions.Name = "lblStylingOptions";
			// 
			// cmbAppStyleLibrary
			// 
			resources.ApplyResources(this.cmbAppStyleLibrary, "cmbAppStyleLibrary");
			this.cmbAppStyleLibrary.DropDownStyle = DropDownStyle.DropDown;
			this.cmbAppStyleLibrary.Name = "cmbAppStyleLibrary";
			// 
			// chkAutoFitToColumn
			// 
			resources.ApplyResources(this.chkAutoFitToColumn, "chkAutoFitToColumn");
			this.chkAutoFitToColumn.Name = "chkAutoFitToColumn";
			// 
			// chkDefaultColumnSizing
			// 
			resources.ApplyResources(this.chkDefaultColumnSizing, "chkDefaultColumnSizing");
			this.chkDefaultColumnSizing.Name = "chkDefaultColumnSizing";
			// 
			// SplitterTop
			// 
			this.SplitterTop.BackColor = SystemColors.Control;
			resources.ApplyResources(this.SplitterTop, "SplitterTop");
			this.SplitterTop.Name = "SplitterTop";
			this.SplitterTop.RestoreExtent = 100;
			// 
			// PanelTop
			// 
			this.PanelTop.BorderStyle = UIElementBorderStyle.None;
			this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
			resources.ApplyResources(this.PanelTop, "PanelTop");
			this.PanelTop.Name = "PanelTop";
			this.PanelTop.Tag = "Top";
			// 
			// sampleInfo
			// 
			this.sampleInfo.BackColor = Color.Transparent;
			resources.ApplyResources(this.sampleInfo, "sampleInfo");
			this.sampleInfo.Name = "sampleInfo";
			this.sampleInfo.SampleCodeCSharp = "";
			this.sampleInfo.SampleCodeVBasic = "";
			this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
			this.sampleInfo.SampleTitle = "Code Sample Viewer";
			// 
			// ColumnSizing
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = AutoScaleMode.Dpi;
			this.Controls.Add(this.MainPanel);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
			this.Name = "ColumnSizing";
			this.Load += new EventHandler(this.Form1Load);
			((ISupportInitialize)(this.ultraFormManager1)).EndInit();
			this.MainPanel.ClientArea.ResumeLayout(false);
			this.MainPanel.ResumeLayout(false);
			this.PanelCenter.ClientArea.ResumeLayout(false);
			this.PanelCenter.ResumeLayout(false);
			((ISupportInitialize)(this.ultraGrid1)).EndInit();
			this.PanelRight.ClientArea.ResumeLayout(false);
			this.PanelRight.ClientArea.PerformLayout();
			this.PanelRight.ResumeLayout(false);
			((ISupportInitialize)(this.cmbAppStyleLibrary)).EndInit();
			((ISupportInitialize)(this.chkAutoFitToColumn)).EndInit();
			((ISupportInitialize)(this.chkDefaultColumnSizing)).EndInit();
			this.PanelTop.ClientArea.ResumeLayout(false);
			this.PanelTop.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		#endregion Windows Form Designer generated code
	}
}

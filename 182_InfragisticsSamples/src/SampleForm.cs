/*
 * Splits one generated series of stock points into six containers by date band and lets a combo
 * box switch which container an area chart of trading volume shows. The constructor wires the
 * events, and the Load handler fills the containers, builds the chart on EnumerableData, then
 * fills the combo. The combo handler parses the chosen name back to a DataTypes value and passes
 * the matching container to UpdateVolumeChart. That method rebinds both the series and the x axis
 * to one shared array. Because the handler reads VolumeChart, the chart must exist before the
 * combo gets rows.
 */
#region Using Directives

using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using System.Drawing;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.Misc;
using Infragistics.Extension;
using Infragistics.Extension.Models;

using Infragistics.Samples.Resources.SamplesBrowser;

#endregion // Using Directives

namespace Infragistics.Samples
{
	public class SampleForm : System.Windows.Forms.Form
	{
		#region Members

		protected UltraDataChart VolumeChart;
		
		/// <summary>
		/// Each container is filled once by InitializeDataTypees, and the selection handler passes
		/// the instance itself to the chart.
		/// </summary>
		protected EnumerableData EnumerableData = new EnumerableData();
		protected CollectionData CollectionData = new CollectionData();
		protected ListData ListData = new ListData();
		protected LinkedListData LinkedListData = new LinkedListData();
		protected QueueData QueueData = new QueueData();
		protected StackData StackData = new StackData();

		#endregion // Members

		#region Infrastructure

		public SampleForm()
		{
			InitializeComponent();
			Load += OnFormLoaded;
			this.cmbDataTypes.ValueChanged += new System.EventHandler(this.cmbDataTypes_ValueChanged);
			this.btnReset.Click += new EventHandler(this.btnReset_Click);
		}

		private void OnFormLoaded(object sender, EventArgs e)
		{
			InitializeForm();
			InitializeDataTypees();
			
			// The chart starts on the EnumerableData band and is docked into the center panel
			// before the combo gets its rows, so VolumeChart is set before any selection reaches
			// UpdateVolumeChart.
			VolumeChart = this.CreateVolumeChart(EnumerableData);

			this.PanelCenter.ClientArea.Controls.Add(VolumeChart);
			
			// The handler turns the combo text back into an enum with Enum.Parse, so each entry
			// here must spell a DataTypes member name exactly.
			var data = EnumEx.ToStrings<DataTypes>();
			this.cmbDataTypes.DataSource = data;
			
			// Guards an empty list, where there is no first row to select.
			if (this.cmbDataTypes.Rows.Count > 0)
				this.cmbDataTypes.SelectedRow = this.cmbDataTypes.Rows[0];
		}

		private void btnReset_Click(object sender, EventArgs e)
		{
			this.VolumeChart.ResetZoom();
		}

		private void cmbDataTypes_ValueChanged(object sender, EventArgs e)
		{
			IEnumerable data = null;
			
			string ds = this.cmbDataTypes.Text;
			
			// Enum.Parse throws ArgumentException when the text is not a member name, for example
			// an empty combo text.
			DataTypes dt = (DataTypes)Enum.Parse(typeof(DataTypes), ds);
			switch (dt)
			{
				case DataTypes.CollectionData:
				{
					data = this.CollectionData;
					break;
				}
				case DataTypes.EnumerableData:
				{
					data = this.EnumerableData;
					break;
				}
				case DataTypes.LinkedListData:
				{
					data = this.LinkedListData;
					break;
				}
				case DataTypes.ListData:
				{
					data = this.ListData;
					break;
				}
				case DataTypes.QueueData:
				{
					data = this.QueueData;
					break;
				}
				case DataTypes.StackData:
				{
					data = this.StackData;
					break;
				}
			}

			// Data stays null only for a value no case covers, and then the chart keeps its
			// current data.
			if (data != null)
			{
				var dataList = data as IList<object> ?? data.Cast<object>().ToList();
				this.UpdateVolumeChart(dataList);
			}
		}

		#endregion //Infrastructure


		#region Methods

		/// <summary>
		/// X labels show only the year of the point's Date; items that are not stock points fall
		/// back to the label info's own string.
		/// </summary>
		private string OnAxisXFormatLabel(AxisLabelInfo info)
		{
			var dataPoint = info.Item as DataStockPoint;
			if (dataPoint == null)
				return info.ToString();

			return dataPoint.Date.ToString("yyyy");
		}
		
		/// <summary>
		/// In each format, every comma just before the decimal point divides by 1000. For example,
		/// 2,500,000 uses "#,0,,.#" and shows "2.5 M". Values below 1000, negatives included, take
		/// the first branch, and values of 10^12 or more print unformatted.
		/// </summary>
		private string OnAxisYFormatLabel(AxisLabelInfo info)
		{
			double value = info.Value;

			if (value < 1000)
				return string.Format("{0:0.#}", value);
			
			if (value < 1000000)
				return string.Format("{0:#,0,.#} K", value);

			if (value < 1000000000)
				return string.Format("{0:#,0,,.#} M", value);

			if (value < 1000000000000)
				return string.Format("{0:#,0,,,.#} B", value);

			return value.ToString();
		}

		public void InitializeForm()
		{
			this.Text = this.GetType().ToString();

			this.Icon = Infragistics.Samples.Properties.Resources.IGLogo;
			this.ultraFormManager1.FormStyleSettings.Caption = Infragistics.Samples.Properties.Resources.SampleTitle;
			FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

			
			sampleInfo.SampleDescription = SamplesBrowser.SampleDescription;
			sampleInfo.CodeViewerFilePathCS = Infragistics.Samples.Properties.Resources.CS_CodeViewerFilePath;
			sampleInfo.CodeViewerFilePathVB = Infragistics.Samples.Properties.Resources.VB_CodeViewerFilePath;			
			sampleInfo.SampleTitle = Infragistics.Samples.Properties.Resources.CodeViewerTitle;


			btnReset.Font = new Font(FontFamily.GenericSansSerif, 10.0f);
		}

		/// <summary>
		/// Every point is tested against each band on its own, so a point can land in two
		/// containers. The linked-list band runs to May 1945 and the queue band starts in January
		/// 1945, so points from those months go into both. Points outside every band, such as those
		/// after September 1990, are dropped. Because rangeEmpty is DateTime.MinValue,
		/// EnumerableData takes every point up to the end of 1919.
		/// </summary>
		public void InitializeDataTypees()
		{
			int sizePerDataSet = 1900;
			DateTime now = DateTime.Now;
			var collection = DataStockSample.Generate(sizePerDataSet, now.Year);

			// various bands
			var rangeEmpty = DateTime.MinValue;
			var rangeEnumerableEnd = new DateTime(1919, 12, 31);
			var rangeCollectionStart = new DateTime(1920, 1, 31);
			var rangeCollectionEnd = new DateTime(1929, 9, 30);
			var rangeListStart = new DateTime(1929, 10, 31);
			var rangeListEnd = new DateTime(1940, 12, 31);
			var rangeLinkedListStart = new DateTime(1941, 1, 31);
			var rangeLinkedListEnd = new DateTime(1945, 05, 31);
			var rangeQueueStart = new DateTime(1945, 1, 31);
			var rangeQueueEnd = new DateTime(1975, 9, 30);
			var rangeStackStart = new DateTime(1976, 1, 31);
			var rangeStackEnd = new DateTime(1990, 09, 30);
			

			foreach (var point in collection)
			{
				if (point.Date >= rangeCollectionStart && point.Date <= rangeCollectionEnd)
				{
					this.CollectionData.Add(point);
				}

				if (point.Date >= rangeEmpty && point.Date <= rangeEnumerableEnd)
				{
					this.EnumerableData.Add(point);
				}

				if (point.Date >= rangeListStart && point.Date <= rangeListEnd)
				{
					this.ListData.Add(point);
				}

				if (point.Date >= rangeLinkedListStart && point.Date <= rangeLinkedListEnd)
				{
					this.LinkedListData.AddLast(point);
				}

				if (point.Date >= rangeQueueStart && point.Date <= rangeQueueEnd)
				{
					this.QueueData.Enqueue(point);
				}

				if (point.Date >= rangeStackStart && point.Date <= rangeStackEnd)
				{
					this.StackData.Push(point);
				}
			}
		}

		/// <summary>
		/// The x axis and the series are bound to the same array, so each category index lines up
		/// with its volume value. UpdateVolumeChart must keep rebinding both together.
		/// </summary>
		public UltraDataChart CreateVolumeChart(IEnumerable data)
		{
			var chart = new UltraDataChart()
			{
				BackColor = Color.White
			};

			chart.PlotAreaBackground = new SolidColorBrush()
			{
				Color = Color.White
			};

			// With DockStyle.Fill, the parent panel sets the size, so the width and height only
			// apply before docking.
			chart.Dock = DockStyle.Fill;
			chart.Width = 400;
			chart.Height = 200;
			chart.Padding = new Padding(0, 0, 20, 0);
			chart.Subtitle = Infragistics.Samples.Properties.Resources.StockVolume;

			chart.VerticalZoomable = true;
			chart.HorizontalZoomable = true;

			// An existing object array is used as is; any other sequence is copied into a new
			// array.
			var dataArray = data as object[] ?? data.Cast<object>().ToArray();

			var xAxis = new CategoryXAxis
			{
				Label = "Date",
				DataSource = dataArray,
				LabelLocation = AxisLabelsLocation.OutsideBottom,
			};
			xAxis.FormatLabel += OnAxisXFormatLabel;

			var yAxis = new NumericYAxis
			{
				LabelExtent = 50,
				LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right,
			};
			yAxis.FormatLabel += OnAxisYFormatLabel;

			var volumeSeries = new AreaSeries
			{
				DataSource = dataArray,
				ValueMemberPath = "Volume",
				XAxis = xAxis,
				YAxis = yAxis,
				IsHighlightingEnabled = true,
				IsTransitionInEnabled = false
			};

			chart.Axes.Add(xAxis);
			chart.Axes.Add(yAxis);

			chart.Series.Add(volumeSeries);

			return chart;
		}

		/// <summary>
		/// The series is found with FirstOrDefault, and the x axis is assumed to be Axes[0] because
		/// CreateVolumeChart adds it first. If that order changes, the cast gives null and the axis
		/// keeps its old categories.
		/// </summary>
		private void UpdateVolumeChart(IEnumerable data)
		{
			var dataArray = data as object[] ?? data.Cast<object>().ToArray();
			var dataSeries = VolumeChart.Series.FirstOrDefault();
			if (dataSeries != null)
			{
				dataSeries.DataSource = dataArray;
				dataSeries.RenderSeries(false);
			}

			var xAxis = VolumeChart.Axes[0] as CategoryXAxis;
			if (xAxis != null)
			{
				xAxis.DataSource = dataArray;
				xAxis.RenderAxis();
			}
		}
		#endregion //Methods

		#region Dispose

		/// <summary>
		/// The components container owns ultraFormManager1, so disposing it here also releases the
		/// form manager.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
			{
				components.Dispose();
			}

			base.Dispose(disposing);
		}

		#endregion

		#region Windows Forms Designer generated code

		/// <summary>
		/// Sizes, positions and texts come from the resource file through ApplyResources. The combo
		/// and button handlers are attached in the constructor, not here.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleForm));
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
			this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
			this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
			this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
			this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
			this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
			this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
			this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
			this.lblDataTypes = new Infragistics.Win.Misc.UltraLabel();
			this.cmbDataTypes = new Infragistics.Win.UltraWinGrid.UltraCombo();
			this.btnReset = new Infragistics.Win.Misc.UltraButton();
			this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
			this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this.PanelTop.ClientArea.SuspendLayout();
			this.PanelTop.SuspendLayout();
			this.MainPanel.ClientArea.SuspendLayout();
			this.MainPanel.SuspendLayout();
			this.PanelCenter.SuspendLayout();
			this.PanelRight.ClientArea.SuspendLayout();
			this.PanelRight.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbDataTypes)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
			this.SuspendLayout();
			// 
			// SplitterTop
			// 
			this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
			resources.ApplyResources(this.SplitterTop, "SplitterTop");
			this.SplitterTop.Name = "SplitterTop";
			this.SplitterTop.RestoreExtent = 100;
			// 
			// PanelTop
			// 
			this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
			resources.ApplyResources(this.PanelTop, "PanelTop");
			this.PanelTop.Name = "PanelTop";
			this.PanelTop.Tag = "Top";
			// 
			// sampleInfo
			// 
			this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.sampleInfo, "sampleInfo");
			this.sampleInfo.Name = "sampleInfo";
			this.sampleInfo.SampleCodeCSharp = "";
			this.sampleInfo.SampleCodeVBasic = "";
			this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
			this.sampleInfo.SampleTitle = "Code Sample Viewer";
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
			this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			resources.ApplyResources(this.PanelCenter, "PanelCenter");
			this.PanelCenter.Name = "PanelCenter";
			// 
			// SplitterRight
			// 
			this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
			resources.ApplyResources(this.SplitterRight, "SplitterRight");
			this.SplitterRight.Name = "SplitterRight";
			this.SplitterRight.RestoreExtent = 250;
			// 
			// PanelRight
			// 
			this.PanelRight.AutoScroll = true;
			this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.PanelRight.ClientArea.Controls.Add(this.lblDataTypes);
			this.PanelRight.ClientArea.Controls.Add(this.cmbDataTypes);
			this.PanelRight.ClientArea.Controls.Add(this.btnReset);
			resources.ApplyResources(this.PanelRight, "PanelRight");
			this.PanelRight.Name = "PanelRight";
			// 
			// lblDataTypes
			// 
			resources.ApplyResources(appearance1, "appearance1");
			this.lblDataTypes.Appearance = appearance1;
			resources.ApplyResources(this.lblDataTypes, "lblDataTypes");
			this.lblDataTypes.Name = "lblDataTypes";
			// 
			// cmbDataTypes
			// 
			resources.ApplyResources(this.cmbDataTypes, "cmbDataTypes");
			appearance2.BackColor = System.Drawing.SystemColors.Window;
			appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption;
			this.cmbDataTypes.DisplayLayout.Appearance = appearance2;
			this.cmbDataTypes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
			this.cmbDataTypes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
			appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder;
			appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark;
			appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			appearance3.BorderColor = System.Drawing.SystemColors.Window;
			this.cmbDataTypes.DisplayLayout.GroupByBox.Appearance = appearance3;
			appearance4.ForeColor = System.Drawing.SystemColors.GrayText;
			this.cmbDataTypes.DisplayLayout.GroupByBox.BandLabelAppearance = appearance4;
			this.cmbDataTypes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
			appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight;
			appearance5.BackColor2 = System.Drawing.SystemColors.Control;
			appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical;
			appearance5.ForeColor = System.Drawing.SystemColors.GrayText;
			this.cmbDataTypes.DisplayLayout.GroupByBox.PromptAppearance = appearance5;
			this.cmbDataTypes.DisplayLayout.MaxColScrollRegions = 1;
			this.cmbDataTypes.DisplayLayout.MaxRowScrollRegions = 1;
			appearance6.BackColor = System.Drawing.SystemColors.Window;
			appearance6.ForeColor = System.Drawing.SystemColors.ControlText;
			this.cmbDataTypes.DisplayLayout.Override.ActiveCellAppearance = appearance6;
			appearance7.BackColor = System.Drawing.SystemColors.Highlight;
			appearance7.ForeColor = System.Drawing.SystemColors.HighlightText;
			this.cmbDataTypes.DisplayLayout.Override.ActiveRowAppearance = appearance7;
			this.cmbDataTypes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
			this.cmbDataTypes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
			appearance8.BackColor = System.Drawing.SystemColors.Window;
			this.cmbDataTypes.DisplayLayout.Override.CardAreaAppearance = appearance8;
			appearance9.BorderColor = System.Drawing.Color.Silver;
			appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
			this.cmbDataTypes.DisplayLayout.Override.CellAppearance = appearance9;
			this.cmbDataTypes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
			this.cmbDataTypes.DisplayLayout.Override.CellPadding = 0;
			appearance10.BackColor = System.Drawing.SystemColors.Control;
			appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark;
			appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
			appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical;
			appearance10.BorderColor = System.Drawing.SystemColors.Window;
			this.cmbDataTypes.DisplayLayout.Override.GroupByRowAppearance = appearance10;
			resources.ApplyResources(appearance11, "appearance11");
			this.cmbDataTypes.DisplayLayout.Override.HeaderAppearance = appearance11;
			this.cmbDataTypes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
			this.cmbDataTypes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
			appearance12.BackColor = System.Drawing.SystemColors.Window;
			appearance12.BorderColor = System.Drawing.Color.Silver;
			this.cmbDataTypes.DisplayLayout.Override.RowAppearance = appearance12;
			this.cmbDataTypes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
			appearance13.BackColor = System.Drawing.SystemColors.ControlLight;
			this.cmbDataTypes.DisplayLayout.Override.TemplateAddRowAppearance = appearance13;
			this.cmbDataTypes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
			this.cmbDataTypes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
			this.cmbDataTypes.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
			this.cmbDataTypes.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList;
			this.cmbDataTypes.Name = "cmbDataTypes";
			// 
			// btnReset
			// 
			resources.ApplyResources(this.btnReset, "btnReset");
			this.btnReset.Name = "btnReset";
			this.btnReset.ShowFocusRect = false;
			// 
			// _CardView_UltraFormManager_Dock_Area_Top
			// 
			this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
			this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top");
			this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
			// 
			// ultraFormManager1
			// 
			this.ultraFormManager1.Form = this;
			this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon;
			this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			// 
			// _CardView_UltraFormManager_Dock_Area_Bottom
			// 
			this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
			this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom");
			this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
			// 
			// _CardView_UltraFormManager_Dock_Area_Left
			// 
			this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
			this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left");
			this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
			// 
			// _CardView_UltraFormManager_Dock_Area_Right
			// 
			this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
			this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
			this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
			this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
			resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right");
			this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
			// 
			// SampleForm
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.MainPanel);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
			this.Name = "BindingDataTypes";
			this.PanelTop.ClientArea.ResumeLayout(false);
			this.PanelTop.ResumeLayout(false);
			this.MainPanel.ClientArea.ResumeLayout(false);
			this.MainPanel.ResumeLayout(false);
			this.PanelCenter.ResumeLayout(false);
			this.PanelRight.ClientArea.ResumeLayout(false);
			this.PanelRight.ClientArea.PerformLayout();
			this.PanelRight.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.cmbDataTypes)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
			this.ResumeLayout(false);
		}

		private System.ComponentModel.IContainer components;
		private Infragistics.Win.Misc.UltraSplitter SplitterTop;
		private Infragistics.Win.Misc.UltraPanel PanelTop;
		private Infragistics.Win.Misc.UltraPanel MainPanel;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
		private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
		private Infragistics.Win.Misc.UltraSplitter SplitterRight;
		private Infragistics.Win.Misc.UltraPanel PanelRight;
		private Infragistics.Win.Misc.UltraButton btnReset;
		private Infragistics.Win.Misc.UltraPanel PanelCenter;
		private Infragistics.Win.Misc.UltraLabel lblDataTypes;
		private Infragistics.Win.UltraWinGrid.UltraCombo cmbDataTypes;
		private Infragistics.Extension.SampleInfoControl sampleInfo;

		#endregion
	}
}

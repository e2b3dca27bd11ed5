// Stand-in for the vendor control library (not its code): the chart control (keeps its settings, series and data; draws only its background, border and a text naming the chart type, the data it holds and its series, layers, lines and annotations).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.UltraChart.Core;
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Events;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.Win.UltraWinChart
{
	public class UltraChart : Control, ISupportInitialize, IChartComponent
	{
		private readonly DataAppearance data;
		private readonly CompositeChartAppearance compositeChart;
		private readonly ChartCore chartCore = new ChartCore();
		private AnnotationsAppearance annotations = new AnnotationsAppearance();
		private AxisAppearances axis = new AxisAppearances();
		private BorderAppearance border = new BorderAppearance();
		private ColorAppearance colorModel = new ColorAppearance();
		private EffectsAppearance effects = new EffectsAppearance();

		/// <summary>The settings of a tree map chart.</summary>
		public TreeMapChartAppearance TreeMapChart { get; set; } = new TreeMapChartAppearance();
		private LegendAppearance legend = new LegendAppearance();
		private TitleAppearance titleTop = new TitleAppearance();
		private TitleAppearance titleBottom = new TitleAppearance();
		private TitleAppearance titleLeft = new TitleAppearance();
		private TitleAppearance titleRight = new TitleAppearance();
		private TooltipsAppearance tooltips = new TooltipsAppearance();
		private View3DAppearance transform3D = new View3DAppearance();
		private AreaChartAppearance areaChart = new AreaChartAppearance();
		private LineChartAppearance lineChart = new LineChartAppearance();
		private RadarChartAppearance radarChart = new RadarChartAppearance();
		private ScatterLineAppearance scatterLineChart = new ScatterLineAppearance();
		private SplineChart3DAppearance splineChart3D = new SplineChart3DAppearance();
		private ChartType chartType;

		public event ChartDataEventHandler ChartDataClicked;

		public UltraChart()
		{
			this.data = new DataAppearance(this);
			this.compositeChart = new CompositeChartAppearance(this);
			this.SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
		}

		public ChartType ChartType
		{
			get { return this.chartType; }
			set
			{
				this.chartType = value;
				this.Invalidate();
			}
		}

		public DataAppearance Data
		{
			get { return this.data; }
		}

		/// <summary>The chart's data source (the one of Data).</summary>
		public object DataSource
		{
			get { return this.data.DataSource; }
			set { this.data.DataSource = value; }
		}

		/// <summary>Redraws the chart with the current data source.</summary>
		public void DataBind()
		{
			this.data.DataBind();
		}

		public ColumnChartAppearance ColumnChart { get; set; } = new ColumnChartAppearance();

		/// <summary>The preset file last loaded.</summary>
		public string LoadedPreset { get; private set; }

		/// <summary>
		/// Loads a preset file (an XML document; a missing or malformed file throws). The stand-in applies none of
		/// its settings.
		/// </summary>
		public void LoadPreset(string fileName, bool clearChart)
		{
			// clearChart is never read, so the chart is not reset before the file is read, unlike
			// the vendor control, where true clears the chart's current settings first.
			System.Xml.XmlDocument preset = new System.Xml.XmlDocument();
			preset.Load(fileName);
			this.LoadedPreset = fileName;
			this.Invalidate();
		}

		public CompositeChartAppearance CompositeChart
		{
			get { return this.compositeChart; }
		}

		/// <summary>The chart's series (the composite chart's series).</summary>
		public SeriesCollection Series
		{
			get { return this.compositeChart.Series; }
		}

		public ChartCore ChartCore
		{
			get { return this.chartCore; }
		}

		public AnnotationsAppearance Annotations
		{
			get { return this.annotations; }
			set { this.annotations = value; }
		}

		public AxisAppearances Axis
		{
			get { return this.axis; }
			set { this.axis = value; }
		}

		public BorderAppearance Border
		{
			get { return this.border; }
			set { this.border = value; }
		}

		public ColorAppearance ColorModel
		{
			get { return this.colorModel; }
			set { this.colorModel = value; }
		}

		public EffectsAppearance Effects
		{
			get { return this.effects; }
			set { this.effects = value; }
		}

		public LegendAppearance Legend
		{
			get { return this.legend; }
			set { this.legend = value; }
		}

		public TitleAppearance TitleTop
		{
			get { return this.titleTop; }
			set { this.titleTop = value; }
		}

		public TitleAppearance TitleBottom
		{
			get { return this.titleBottom; }
			set { this.titleBottom = value; }
		}

		public TitleAppearance TitleLeft
		{
			get { return this.titleLeft; }
			set { this.titleLeft = value; }
		}

		public TitleAppearance TitleRight
		{
			get { return this.titleRight; }
			set { this.titleRight = value; }
		}

		public TooltipsAppearance Tooltips
		{
			get { return this.tooltips; }
			set { this.tooltips = value; }
		}

		public View3DAppearance Transform3D
		{
			get { return this.transform3D; }
			set { this.transform3D = value; }
		}

		public AreaChartAppearance AreaChart
		{
			get { return this.areaChart; }
			set { this.areaChart = value; }
		}

		public LineChartAppearance LineChart
		{
			get { return this.lineChart; }
			set { this.lineChart = value; }
		}

		public RadarChartAppearance RadarChart
		{
			get { return this.radarChart; }
			set { this.radarChart = value; }
		}

		public ScatterLineAppearance ScatterLineChart
		{
			get { return this.scatterLineChart; }
			set { this.scatterLineChart = value; }
		}

		public SplineChart3DAppearance SplineChart3D
		{
			get { return this.splineChart3D; }
			set { this.splineChart3D = value; }
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		/// <summary>Redraws the chart's layers (here: the whole control).</summary>
		public void InvalidateLayers()
		{
			this.Invalidate();
		}

		/// <summary>
		/// The level is ignored here: every call repaints the whole control, whereas the vendor
		/// chart uses it to choose which of its cached drawing layers to rebuild.
		/// </summary>
		public void Invalidate(CacheLevel level)
		{
			this.Invalidate();
		}

		public object GetChartAppearance(ChartAppearanceTypes type)
		{
			return type == ChartAppearanceTypes.Data ? this.data : null;
		}

		protected virtual void OnChartDataClicked(ChartDataEventArgs e)
		{
			if (this.ChartDataClicked != null)
				this.ChartDataClicked(this, e);
		}

		/// <summary>A line naming the chart type and what data the chart holds.</summary>
		internal string GetSummary()
		{
			string summary = this.chartType.ToString();
			object source = this.data.DataSource;
			DataView view = source is DataTable ? ((DataTable)source).DefaultView : source as DataView;
			if (view != null)
				summary += string.Format(": {0} rows, {1} columns", view.Count, view.Table.Columns.Count);
			else if (source is ICollection)
				summary += string.Format(": {0} items", ((ICollection)source).Count);
			else if (this.compositeChart.Series.Count > 0)
			{
				int shownSeries = 0;
				foreach (ISeries series in this.compositeChart.Series)
					if (!(series is SeriesBase) || ((SeriesBase)series).Visible)
						shownSeries++;
				summary += string.Format(": {0} series, {1} shown", this.compositeChart.Series.Count, shownSeries);
			}
			foreach (ChartLayerAppearance layer in this.compositeChart.ChartLayers)
				summary += string.Format("{0}{1} layer in {2}", Environment.NewLine, layer.ChartType, layer.ChartArea != null ? layer.ChartArea.Key : layer.ChartAreaKey);
			foreach (CompositeLegend legend in this.compositeChart.Legends)
			{
				List<string> keys = new List<string>();
				foreach (ChartLayerAppearance layer in legend.ChartLayers)
					keys.Add(layer.Key);
				summary += string.Format("{0}Legend of {1} at {2}", Environment.NewLine, string.Join(", ", keys), legend.Bounds);
			}
			foreach (LineAppearance line in this.lineChart.LineAppearances)
				summary += string.Format("{0}{1}: {2} line, {3} to {4}, thickness {5}, symbol {6}", Environment.NewLine, line.Key, line.LineStyle.DrawStyle, line.LineStyle.StartStyle, line.LineStyle.EndStyle, line.Thickness, line.IconAppearance.Icon);
			if (this.annotations.Annotations.Count > 0)
			{
				int shown = 0;
				foreach (Annotation annotation in this.annotations.Annotations)
					if (annotation.Visible)
						shown++;
				summary += string.Format("; {0} of {1} annotations shown", shown, this.annotations.Annotations.Count);
			}
			return summary;
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			Rectangle bounds = new Rectangle(0, 0, this.ClientSize.Width - 1, this.ClientSize.Height - 1);
			e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds);
			string text = this.titleTop.Visible && !string.IsNullOrEmpty(this.titleTop.Text) ? this.titleTop.Text + Environment.NewLine : string.Empty;
			TextRenderer.DrawText(e.Graphics, text + this.GetSummary(), this.Font, new Rectangle(4, 4, Math.Max(0, bounds.Width - 8), Math.Max(0, bounds.Height - 8)), this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.Top | TextFormatFlags.WordBreak);
		}
	}
}

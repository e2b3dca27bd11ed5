using System;
using System.Drawing.Design;
using Infragistics.UltraChart.Resources;
using Infragistics.Win.UltraWinChart;
using System.ComponentModel;

namespace Infragistics.UltraChart.Data.Series
{	
	//  ===========================================================================
	/// <summary>
	/// A GanttSeriesDataAppearance is an extension of <see cref="SeriesDataAppearance"/> for 
	/// Gantt type series.
	/// </summary>
	/// <remarks>
	/// <para class="body">A GanttSeriesDataAppearance uses the data source to lookup the necessary values for StartTime, EndTime, and
	/// TimeEntryID.</para>
	/// </remarks>
	//  ===========================================================================
	public class GanttSeriesDataAppearance : SeriesDataAppearance
	{
		//  -----------------------------------------------------------------------
		/// <summary>
		/// Initializes a new instance of the <see cref="GanttSeriesDataAppearance"/> class.
		/// </summary>
		//  -----------------------------------------------------------------------
		public GanttSeriesDataAppearance()
			: this(null)
		{	}

		//  -----------------------------------------------------------------------
		/// <summary>
		/// Initializes a new instance of the <see cref="GanttSeriesDataAppearance"/> class.
		/// </summary>
		/// <param name="chartComponent">The <see cref="GanttSeriesDataAppearance"/> object must belong to a primitive being reported on. In this case the primitive is a <see cref="Infragistics.Win.UltraWinChart.UltraChart"/> object.</param>
		//  -----------------------------------------------------------------------
		public GanttSeriesDataAppearance( IChartComponent chartComponent ) : base( chartComponent )
		{	}

		#region Data Source Columns
		
		/// <summary>
		/// Unlike the four-dimensional appearance, these column names start as null and carry no
		/// DefaultValue or ShouldSerialize members, so readers must treat null as "no column".
		/// </summary>
		private string _StartTimeColumn;
		private string _EndTimeColumn;
		/// <summary>
		/// The ID column pairs with LinkToIDColumn: a row's link value is matched against other
		/// rows' ID values.
		/// </summary>
		private string _TimeEntryIDColumn;
		private string _LinkToIDColumn;
		/// <summary>
		/// Values outside 0.0 to 100.0 show no percentage, as the property remarks say.
		/// </summary>
		private string _PercentCompleteColumn;
		private string _OwnerColumn;



		/// <summary>
		/// Gets or sets the column of the data source from which to retrieve the start time values.
		/// </summary>
		/// <remarks>
		/// <para class="body">Use this property to indicate the start time for each bar in the Gantt chart.  The bars' lengths are determined by calculating the time interval between the start and end time values.  Depending on whether or not there are valid time values or numeric values for the end values, the pertinent bars will be drawn vertically or horizontically on the chart.</para>
		/// <para class="body">If there is not a column that contains valid time values, then the column will be indexized by default starting at 0.0 to have the first bar always begin at 0.0.  Notice that for numeric axes, the chart does not have an beginning origin value for the axis' range, so the first bar will always start at 0.0.  If the start column contains time values, then <see cref="RecurrenceAppearance.TimeValue"/> property takes effect and the space between tick marks can be defined in minutes, hours, days, months, and years.  So if the first bar should start at, for example, 7:00 AM, then the chart's axis can use the <b>StartAtAbsoluteZero</b> property to indicate to the chart to treat 7:00 AM as 0.0.</para>
		/// </remarks>
		/// <seealso cref="EndTimeColumn"/>
		/// <seealso cref="OwnerColumn"/>
		/// <seealso cref="PercentCompleteColumn"/>
		/// <seealso cref="TimeEntryIDColumn"/>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesDateTimeDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string StartTimeColumn
		{
			get
			{
				return _StartTimeColumn;
			}
			set
			{
				// No check is made that the column exists or holds times; any string is stored as
				// given.
				_StartTimeColumn = value;
			}
		}

		/// <summary>
		/// Gets or sets the column of the data source from which to retrieve the end time values.
		/// </summary>
		/// <remarks>
		/// <para class="body">Use this property to indicate the end time for each bar in the Gantt chart.  The bars' lengths are determined by calculating the time interval between the start and end time values.  Depending on whether or not there are valid time values or numeric values for the end values, the pertinent bars will be drawn vertically or horizontically on the chart.</para>
		/// <para class="body">If there is not a column that contains valid time values, then the column will be indexized by default starting at 0.0 to have the first bar always begin at 0.0.  Notice that for numeric axes, the chart does not have an beginning origin value for the axis' range, so the first bar will always start at 0.0.  If the start column contains time values, then <see cref="RecurrenceAppearance.TimeValue"/> property takes effect and the space between tick marks can be defined in minutes, hours, days, months, and years.  So if the first bar should start at, for example, 7:00 AM, then the chart's axis can use the <b>StartAtAbsoluteZero</b> property to indicate to the chart to treat 7:00 AM as 0.0.</para>
		/// </remarks>
		/// <seealso cref="StartTimeColumn"/>
		/// <seealso cref="OwnerColumn"/>
		/// <seealso cref="PercentCompleteColumn"/>
		/// <seealso cref="TimeEntryIDColumn"/>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesDateTimeDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string EndTimeColumn
		{
			get
			{
				return _EndTimeColumn;
			}
			set
			{
				_EndTimeColumn = value;
			}
		}

		/// <summary>
		/// Gets or sets the column of the data source that contains ids for each Gantt bar in the chart.
		/// </summary>
		/// <remarks>
		/// <para class="body">This property is used for refering to a parent bar using the values contained in the <see cref="LinkToIDColumn"/> property.  The value of the LinkToIDColumn for a bar determines the next data source
		/// row, with its ID value equal to the value of LinkToIDColumn, where that data is also drawn on the chart as a new bar.</para>
		/// </remarks>
		/// <seealso cref="StartTimeColumn"/>
		/// <seealso cref="EndTimeColumn"/>
		/// <seealso cref="OwnerColumn"/>
		/// <seealso cref="PercentCompleteColumn"/>
		/// <seealso cref="LinkToIDColumn"/>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesInt32DataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string TimeEntryIDColumn
		{
			get
			{
				return _TimeEntryIDColumn;
			}
			set
			{
				_TimeEntryIDColumn = value;
			}
		}

		/// <summary>
		/// Gets or sets the column that indicates the link to values.
		/// </summary>
		/// <remarks>
		/// <para class="body">This column contains values that indicate the link to value.  It is used in conjuction with the
		/// <see cref="TimeEntryIDColumn"/>.  The value of the LinkToIDColumn for a bar determines the next data source
		/// row, with its ID value equal to the value of LinkToIDColumn, where that data is also drawn on the chart as a new bar.</para>
		/// </remarks>
		/// <seealso cref="StartTimeColumn"/>
		/// <seealso cref="EndTimeColumn"/>
		/// <seealso cref="OwnerColumn"/>
		/// <seealso cref="PercentCompleteColumn"/>
		/// <seealso cref="TimeEntryIDColumn"/>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesInt32DataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string LinkToIDColumn
		{
			get
			{
				return _LinkToIDColumn;
			}
			set
			{
				_LinkToIDColumn = value;
			}
		}

		/// <summary>
		/// Gets or sets the column with numeric values that indicate the percentage of completion for each bar in the chart.
		/// </summary>
		/// <remarks>
		/// <para class="body">This property allows bars to have their own independent percentages of completion.  The percentage value for each bar is displayed inside the bar.
		/// If this column has values less than 0.0 or greater than 100.0, then the bar will not display any percentage, but instead it will just look like a bar with a normal axis range.</para>
		/// </remarks>
		/// <seealso cref="StartTimeColumn"/>
		/// <seealso cref="EndTimeColumn"/>
		/// <seealso cref="OwnerColumn"/>
		/// <seealso cref="TimeEntryIDColumn"/>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string PercentCompleteColumn
		{
			get
			{
				return _PercentCompleteColumn;
			}
			set
			{
				_PercentCompleteColumn = value;
			}
		}

		/// <summary>
		/// Gets or sets the column with string values that indicates the owner of each bar in the chart.
		/// </summary>
		/// <remarks>
		/// <para class="body">The string values from this column are displayed inside the bar if there is room.</para>
		/// </remarks>
		/// <seealso cref="StartTimeColumn"/>
		/// <seealso cref="EndTimeColumn"/>
		/// <seealso cref="PercentCompleteColumn"/>
		/// <seealso cref="TimeEntryIDColumn"/>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesStringDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string OwnerColumn
		{
			get
			{
				return _OwnerColumn;
			}
			set
			{
				_OwnerColumn = value;
			}
		}
		#endregion Data Source Columns
	}
}

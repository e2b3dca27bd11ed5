using System;
using System.Drawing.Design;
using Infragistics.UltraChart.Resources;
using Infragistics.Win.UltraWinChart;
using System.Diagnostics.CodeAnalysis;
using System.ComponentModel;

namespace Infragistics.UltraChart.Data.Series
{	
	//  ===========================================================================
	/// <summary>
	/// A NumericTimeSeriesDataAppearance is an extension of <see cref="SeriesDataAppearance"/>.
	/// </summary>
	/// <remarks>
	/// <p class="body">A NumericTimeSeriesDataAppearance uses the data source to lookup the necessary values for Value and TimeValue.</p>
	/// </remarks>
	//  ===========================================================================
	public class NumericTimeSeriesDataAppearance : SeriesDataAppearance
	{
		/// <summary>
		/// Both column names start as null and have no default attributes, so null means unset.
		/// </summary>
		private string _ValueColumn;
		private string _TimeValueColumn;

		//  -----------------------------------------------------------------------
		/// <summary>
		/// Initializes a new instance of the <see cref="NumericTimeSeriesDataAppearance"/> class.
		/// </summary>
		//  -----------------------------------------------------------------------
		public NumericTimeSeriesDataAppearance()
			: this(null)
		{	}

		//  -----------------------------------------------------------------------
		/// <summary>
		/// Initializes a new instance of the <see cref="NumericTimeSeriesDataAppearance"/> class.
		/// </summary>
		/// <param name="chartComponent">The chart component this object belongs to.</param>
		//  -----------------------------------------------------------------------
		public NumericTimeSeriesDataAppearance( IChartComponent chartComponent ) : base( chartComponent )
		{	}

		/// <summary>
		/// Gets or sets the column of the data source that contains the data to be used to retrieve values from.
		/// </summary>
		/// <remarks>
		/// <para class="body">
		/// Use this property to select which data column will be associated with the Y-Axis values for this series.</para>
		/// </remarks>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string ValueColumn
		{
			get
			{
				return _ValueColumn;
			}
			set
			{
				_ValueColumn = value;
			}
		}

		/// <summary>
		/// Gets or sets the column of the data source that contains the data to be used to retrieve values from.
		/// </summary>
		/// <remarks>
		/// <para class="body">
		/// Use this property to select which data column will be associated with the X-Axis values for this series.</para>
		/// </remarks>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesDateTimeDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string TimeValueColumn
		{
			get
			{
				return _TimeValueColumn;
			}
			set
			{
				// No check is made that the column holds date/time values; the editor attribute
				// only guides design-time choice.
				_TimeValueColumn = value;
			}
		}
	}
}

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
	/// A NumericSeriesDataAppearance is an extension of <see cref="SeriesDataAppearance"/>.
	/// </summary>
	/// <remarks>
	/// <p class="body">A NumericSeriesDataAppearance uses the data source to lookup the necessary values for Value.</p>
	/// </remarks>
	//  ===========================================================================
	public class NumericSeriesDataAppearance : SeriesDataAppearance
	{
		//  -----------------------------------------------------------------------
		/// <summary>
		/// Initializes a new instance of the <see cref="NumericSeriesDataAppearance"/> class.
		/// </summary>
		//  -----------------------------------------------------------------------
		public NumericSeriesDataAppearance()
			: this(null)
		{	}

		//  -----------------------------------------------------------------------
		/// <summary>
		/// Initializes a new instance of the <see cref="NumericSeriesDataAppearance"/> class.
		/// </summary>
		/// <param name="chartComponent">The chart component this object belongs to.</param>
		//  -----------------------------------------------------------------------
		public NumericSeriesDataAppearance( IChartComponent chartComponent ) : base( chartComponent )
		{	}

		#region Data Source Columns
		/// <summary>
		/// Starts as null, which matches the DefaultValue(null) on ValueColumn.
		/// </summary>
		private string _ValueColumn;

		/// <summary>
		/// Gets or sets the column of the data source that contains the data to be used to retrieve values from.
		/// </summary>
		/// <remarks>
		/// <para class="body">
		/// Use this property to select which data column will be associated with the Y-Axis values for this series.</para>
		/// </remarks>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		[ DesignerSerializationVisibility( DesignerSerializationVisibility.Visible ), PersistenceMode( PersistenceMode.Attribute ) ]
		[ NotifyParentProperty( true ), DefaultValue( null ) ]
		public string ValueColumn
		{
			get
			{
				return _ValueColumn;
			}
			set
			{
				// Stored as given; the column name is not checked against the data source here.
				_ValueColumn = value;
			}
		}
		#endregion Data Source Columns
	}
}

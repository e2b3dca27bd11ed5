using System;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Resources;
using System.ComponentModel;
using Infragistics.UltraChart.Resources.Editor;
using System.Drawing.Design;

namespace Infragistics.UltraChart.Data.Series
{
    /// <summary>
    /// Adds the X and Y column mappings that XY series use on top of the shared data source and
    /// label column settings.
    /// </summary>
    public class XYSeriesDataAppearance : SeriesDataAppearance
    {
        #region Private Members
		
		/// <summary>
		/// Both column names are null until they are assigned. They are not checked against the
		/// data source here.
		/// </summary>
		private string _ValueXColumn;
		private string _ValueYColumn;

		#endregion // Private Members

		#region Constructor
		/// <summary>
		/// Initializes a new <seealso cref="XYSeriesDataAppearance"/> instance.
		/// </summary>
		public XYSeriesDataAppearance() : this(null)
		{
		}

		/// <summary>
		/// Initializes a new <seealso cref="XYSeriesDataAppearance"/> instance.
		/// </summary>
		public XYSeriesDataAppearance( IChartComponent chartComponent ) : base( chartComponent )
		{
		}

		#endregion // Constructor

		#region ValueXColumn
		/// <summary>
		/// Gets or sets the ValueXColumn, The ValueXColumn is the column in the DataSoruce table to use as data for the X values of the series.
		/// </summary>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string ValueXColumn
		{
			get
			{
				return this._ValueXColumn;
			}
			set 
			{
				// Only stores the column name. Setting it does not rebind the series.
				_ValueXColumn = value;
			}
		}
		#endregion // ValueXColumn
		
		#region ValueYColumn
		/// <summary>
		/// Gets or sets the ValueYColumn. The ValueYColumn is the column in the DataSoruce table to use as data for the Y values of the series.
		/// </summary>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string ValueYColumn
		{
			get
			{
				return this._ValueYColumn;
			}
			set 
			{
				_ValueYColumn = value;
			}
		}
		#endregion // ValueYColumn
	}

}

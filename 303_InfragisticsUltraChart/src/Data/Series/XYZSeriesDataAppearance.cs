namespace Infragistics.UltraChart.Data.Series
{
	using System.ComponentModel;
	using System.Drawing.Design;
	using Infragistics.UltraChart.Data;
	using Infragistics.UltraChart.Resources;


	/// <summary>
	/// Summary description for XYZSeriesDataAppearance.
	/// </summary>
	public class XYZSeriesDataAppearance : SeriesDataAppearance
	{
		/// <summary>
		/// Passes a null chart component to the base, so an appearance made this way starts with no
		/// owning chart.
		/// </summary>
		public XYZSeriesDataAppearance() : this(null)
		{
		}

		public XYZSeriesDataAppearance(IChartComponent chartComponent) : base(chartComponent)
		{
		}

		#region ValueXColumn
		/// <summary>
		/// Gets/sets the name of the column in the datasource that is associated with the x-value of this series.
		/// </summary>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		public string ValueXColumn
		{
			get
			{
				// Null until set; no default column is chosen, so the series has no x source until
				// one is assigned.
				return _ValueXColumn;
			}

			set
			{
				// Stored as given, with no check that the column exists or is numeric; the
				// design-time picker is the only filter.
				_ValueXColumn = value;
			}
		}
		#endregion //ValueXColumn
		#region ValueYColumn
		/// <summary>
		/// Gets/sets the name of the column in the datasource that is associated with the y-value of this series.
		/// </summary>
		[
			Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))
		]
		public string ValueYColumn
		{
			get
			{
				return _ValueYColumn;
			}

			set
			{
				_ValueYColumn = value;
			}
		}
		#endregion //ValueYColumn
		#region ValueZColumn
		/// <summary>
		/// Gets/sets the name of the column in the datasource that is associated with the z-value of this series.
		/// </summary>
		[
			Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))
		]		
		public string ValueZColumn
		{
			get
			{
				return _ValueZColumn;
			}

			set
			{
				_ValueZColumn = value;
			}
		}
		#endregion //ValueZColumn

		#region Member Variables
		/// <summary>
		/// The three column names are independent; nothing keeps them distinct, so one column may
		/// feed several axes.
		/// </summary>
		private string _ValueXColumn;
		private string _ValueYColumn;
		private string _ValueZColumn;
		#endregion //Member Variables
	}
}

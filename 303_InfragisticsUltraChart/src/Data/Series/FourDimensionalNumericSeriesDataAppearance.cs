using System;
using System.Drawing.Design;
using Infragistics.UltraChart.Resources;
using Infragistics.Win.UltraWinChart;
using System.ComponentModel;
namespace Infragistics.UltraChart.Data.Series
{
	//  ===========================================================================
	/// <summary>
	/// A FourDimensionalNumericSeriesDataAppearance is an extension of
	/// <see cref="SeriesDataAppearance"/>. 
	/// </summary>
	/// <remarks>
	/// <para class="body">A FourDimensionalNumericSeriesDataAppearance uses the data source to lookup the necessary values for ValueX, ValueY, ValueZ, and ValueW.</para>
	/// <para class="note"><b>Note:</b> ValueX and ValueY are required to be connected to number columns in the data source.</para>
	/// <para class="note"><b>Note:</b> You need to be very careful when mapping ValueX to a date/time column. Not all data sources support date/time variables. 
	/// One such datasource is Excel - any date time columns coming from Excel must either be brought in as string columns, or they need to be 
	/// converted to some other numeric axis type such as TimeSpan or integral values.</para>
	/// </remarks>
	//  ===========================================================================
	public class FourDimensionalNumericSeriesDataAppearance : SeriesDataAppearance
	{
		//  -----------------------------------------------------------------------
		/// <summary>
		/// Initializes a new instance of the <see cref="FourDimensionalNumericSeriesDataAppearance"/> class.
		/// </summary>
		//  -----------------------------------------------------------------------
		public FourDimensionalNumericSeriesDataAppearance()
			: this(null)
		{	}

		/// <summary>
		/// The four column names start as empty strings, which is also the reset value, so a fresh
		/// instance matches the DefaultValue("") attributes.
		/// </summary>
		private string _ValueWColumn = "";

		private string _ValueXColumn = "";

		private string _ValueYColumn = "";

		private string _ValueZColumn = "";

		/// <summary>
		/// Gets or sets the column of the data source that contains the data to be used to for the ValueW for this NumericSeriesDataAppearance.
		/// </summary>
		/// <remarks>
		/// <para class="body">
		/// Use this property to select which data column will be associated with the W-Axis values for this series.</para>
		/// </remarks>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		[DefaultValue("")]
		public string ValueWColumn
		{
			get
			{
				return this._ValueWColumn;
			}

			set
			{
				this._ValueWColumn = value;
			}
		}

		[EditorBrowsable( EditorBrowsableState.Never )]
		protected virtual bool ShouldSerializeValueWColumn( )
		{
			// Only a non-empty column name is written out; null and "" both count as the default
			// and are skipped.
			return null != this.ValueWColumn && this.ValueWColumn.Length > 0;
		}

		[EditorBrowsable( EditorBrowsableState.Never )]
		public virtual void ResetValueWColumn( )
		{
			// Resets to "" rather than null so the ShouldSerialize check and the DefaultValue
			// attribute agree.
			this.ValueWColumn = "";
		}

		/// <summary>
		/// Gets or sets the column of the data source that contains the data to be used to for the ValueX for this NumericSeriesDataAppearance.
		/// </summary>
		/// <remarks>
		/// <para class="body">
		/// Use this property to select which data column will be associated with the X-Axis values for this series.</para>
		/// </remarks>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		[DefaultValue("")]
		public string ValueXColumn
		{
			get
			{
				return this._ValueXColumn;
			}

			set
			{
				this._ValueXColumn = value;
			}
		}

		[EditorBrowsable( EditorBrowsableState.Never )]
		protected virtual bool ShouldSerializeValueXColumn( )
		{
			// Same rule as for ValueWColumn: null or empty means nothing to persist.
			return null != this.ValueXColumn && this.ValueXColumn.Length > 0;
		}

		[EditorBrowsable( EditorBrowsableState.Never )]
		public virtual void ResetValueXColumn( )
		{
			// Resetting to "" leaves the property equal to its declared default.
			this.ValueXColumn = "";
		}

		/// <summary>
		/// Gets or sets the column of the data source that contains the data to be used to for the ValueY for this NumericSeriesDataAppearance.
		/// </summary>
		/// <remarks>
		/// <para class="body">
		/// Use this property to select which data column will be associated with the Y-Axis values for this series.</para>
		/// </remarks>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		[DefaultValue("")]
		public string ValueYColumn
		{
			get
			{
				return this._ValueYColumn;
			}

			set
			{
				this._ValueYColumn = value;
			}
		}

		[EditorBrowsable( EditorBrowsableState.Never )]
		protected virtual bool ShouldSerializeValueYColumn( )
		{
			// Null or empty ValueYColumn is treated as unset and not serialized.
			return null != this.ValueYColumn && this.ValueYColumn.Length > 0;
		}

		[EditorBrowsable( EditorBrowsableState.Never )]
		public virtual void ResetValueYColumn( )
		{
			this.ValueYColumn = "";
		}

		/// <summary>
		/// Gets or sets the column of the data source that contains the data to be used to for the ValueZ for this NumericSeriesDataAppearance.
		/// </summary>
		/// <remarks>
		/// <para class="body">
		/// Use this property to select which data column will be associated with the Z-Axis values for this series.</para>
		/// </remarks>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		[DefaultValue("")]
		public string ValueZColumn
		{
			get
			{
				return this._ValueZColumn;
			}

			set
			{
				this._ValueZColumn = value;
			}
		}

		[EditorBrowsable( EditorBrowsableState.Never )]
		protected virtual bool ShouldSerializeValueZColumn( )
		{
			// Null or empty ValueZColumn is treated as unset and not serialized.
			return null != this.ValueZColumn && this.ValueZColumn.Length > 0;
		}

		[EditorBrowsable( EditorBrowsableState.Never )]
		public virtual void ResetValueZColumn( )
		{
			// Resetting to "" leaves the property equal to its declared default.
			this.ValueZColumn = "";
		}

		//  -----------------------------------------------------------------------
		/// <summary>
		/// Initializes a new instance of the <see cref="FourDimensionalNumericSeriesDataAppearance"/> class.
		/// </summary>
		/// <param name="chartComponent">The <see cref="FourDimensionalNumericSeriesDataAppearance"/> object must belong to a primitive being reported on, such as a <see cref="Infragistics.Win.UltraWinChart.UltraChart"/> object.</param>
		//  -----------------------------------------------------------------------
		public FourDimensionalNumericSeriesDataAppearance( IChartComponent chartComponent )
			: base( chartComponent )
		{
		}
	}

}

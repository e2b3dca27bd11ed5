using System;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Resources;
using System.ComponentModel;
using Infragistics.UltraChart.Resources.Editor;
using System.Drawing.Design;

namespace Infragistics.UltraChart.Data.Series
{
    /// <summary>
    /// Adds the value column mapping that treemap series use on top of the shared data source and
    /// label column settings.
    /// </summary>
    public class TreeMapSeriesDataAppearance : SeriesDataAppearance
    {
        #region Member Variables
        /// <summary>
        /// Null by default, which means no value column is mapped.
        /// </summary>
        private string _ValueColumn;

        #endregion // MemberVariables

        #region Constructor
        /// <summary>
        /// Initializes a new <seealso cref="TreeMapSeriesDataAppearance"/> instance.
        /// </summary>
        public TreeMapSeriesDataAppearance() : this(null)
		{
		}

		/// <summary>
        /// Initializes a new <seealso cref="TreeMapSeriesDataAppearance"/> instance.
        /// </summary>
		public TreeMapSeriesDataAppearance( IChartComponent chartComponent ) : base( chartComponent )
		{
		}

		#endregion // Constructor

		#region ValueColumn
		/// <summary>
		/// Gets or sets the ValueColumn. The ValueColumn is the column in the DataSource table to use as data for the values.
		/// </summary>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesNumericDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Visible )]
		#region PersistenceMode Attribute
		[Infragistics.Win.UltraWinChart.PersistenceMode( Infragistics.Win.UltraWinChart.PersistenceMode.Attribute )]
		#endregion //PersistenceMode Attribute
		[NotifyParentProperty( true )]
		[DefaultValue( (string)null )]
        public string ValueColumn
		{
			get
			{
				return this._ValueColumn;
			}
			set 
			{
				// Only stores the column name. Binding to the column happens elsewhere.
				_ValueColumn = value;
			}
		}
		#endregion // ValueColumn
	}

}

using System;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Resources;
using System.ComponentModel;
using Infragistics.UltraChart.Resources.Editor;
using System.Drawing.Design;

namespace Infragistics.UltraChart.Data.Series
{
	/// <summary>
	/// Base class for Data Appearance settings that are not controlled by the <see cref="DataAppearance"/> class
	/// but instead by the series directly.
	/// </summary>
	[TypeConverter( typeof( ExpandableObjectConverter ) )]
	public abstract class SeriesDataAppearance : ChartAppearance
	{
		#region Member Variables
		/// <summary>
		/// Held untyped and not validated when set. The summary lists the kinds of sources that are
		/// expected.
		/// </summary>
		private object _DataSource;
		/// <summary>
		/// Null by default, which means no label column is mapped.
		/// </summary>
		private string _LabelColumn;

		#endregion // MemberVariables

		#region Constructor
		/// <summary>
		/// Initializes a new <seealso cref="SeriesDataAppearance"/> instance.
		/// </summary>
		public SeriesDataAppearance( ) : this( null )
		{
		}

		/// <summary>
		/// Initializes a new <seealso cref="SeriesDataAppearance"/> instance.
		/// </summary>
		public SeriesDataAppearance( IChartComponent chartComponent ) : base( chartComponent )
		{
		}

		#endregion // Constructor

		#region DataSource
		/// <summary>
		/// Gets or sets the data source.  The data source can be a DataTable, DataRow array,
		/// or a DataSet containing at least one DataTable.  Once a data source is associated with the series
		/// the properties of that series that convert to data column will be bound to the data source and will
		/// automatically be updated when the data source changes.  The use of the DataSource is similar
		/// to the DataValueCollection but provides automatic updates when the source changes and a property
		/// per column.
		/// <br/><br/>Initially the DataValue properties do not have assigned data columns, a data column can
		/// be assigned using the PropertyGrid in design mode or via code.
		/// <br/><br/>For example, given a DataTable named the MyTable containing a column named Date and another
		/// column named "Bonds", the data columns can be mapped to a line series using the folling code:
		/// <br/>lineSeries.DataSource = MyTable;
		/// <br/>lineSeries.DataColumnX = "Date";
		/// <br/>lineSeries.DataColumnY = "Bonds";
		/// <br/>The second way to populate the DataSource is to use the DataSource property in design mode.
		/// To do this select the series in the property grid, then press the ellipsis button next to
		/// the DataSource property.  This will bring up the data source selection dialog.  Select
		/// the data source, table and DataColumns using the drop-downs.  Press OK to commit the changes.
		/// </summary>
		[TypeConverter( typeof( Infragistics.UltraChart.Resources.Editor.SeriesDataSourceConverter ) )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		#region PersistenceMode Attribute
		[Infragistics.Win.UltraWinChart.PersistenceMode( Infragistics.Win.UltraWinChart.PersistenceMode.Attribute )]
		#endregion //PersistenceMode Attribute
		[NotifyParentProperty( true )]
		public object DataSource
		{
			get
			{
				return this._DataSource;
			}
			set
			{
				// Only stores the reference. No binding or refresh is started from this setter.
				_DataSource = value;
			}
		}
		#endregion // DataSource

		#region LabelColumn
		/// <summary>
		/// Gets or sets the LabelColumn. The LabelColumn is the column in the DataSource table to use as data for the labels of the axis.
		/// </summary>
		/// <remarks>The property is enabled when more than one column is in the DataSource.</remarks>
		[Editor("Infragistics.UltraChart.Resources.Editor.SeriesStringDataColumnEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Visible )]
#region PersistenceMode Attribute
		[Infragistics.Win.UltraWinChart.PersistenceMode( Infragistics.Win.UltraWinChart.PersistenceMode.Attribute )]
#endregion //PersistenceMode Attribute
		[NotifyParentProperty( true )]
		[DefaultValue( (string)null )]
		public string LabelColumn
		{
			get
			{
				return this._LabelColumn;
			}
			set 
			{
				// Only stores the column name. The name is not checked against the data source
				// here.
				_LabelColumn = value;
			}
		}
		#endregion // LabelColumn
	}

}

using System;
using System.Collections;
using System.Windows.Forms;
using Infragistics.UltraChart.Resources.Appearance;
using System.Drawing.Design;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Data.Series
{
	/// <summary>
	/// Represents a collection of <see cref="ISeries"/> objects.
	/// </summary>
	public class SeriesCollection : ChartAppearance, IChartCollection, IProvideChartComponent, IList, ICloneable, IChartData, IProvideGroupedLabels
	{
        /// <summary>
        /// Only items that derive from SeriesBase have their list-change handlers cleared. Other
        /// ISeries implementations are skipped without error.
        /// </summary>
        internal void RemoveDataViewEventHandlers()
        {

            foreach (object o in this)
            {
                SeriesBase series = o as SeriesBase;
                if (series != null)
                {
                    // remove the CellChanged and ListChanged event handlers
                    // from any previously bound series
                    // we do this here to avoid repeating this code in each
                    // lower-level SeriesBase-derived class
                    series.ClearListChangedEventHandlers();

                }
            }
        }


        #region Private Members

		/// <summary>
		/// Backing store for every IList and ICollection member below. Items are held as object, so
		/// the typed indexer casts on each read.
		/// </summary>
		private ArrayList _List = new ArrayList( );

		#endregion //Private Members
		
		#region Constructor
		
		/// <summary>
		/// Initializes a new instance of <see cref="SeriesCollection"/>.
		/// </summary>
		public SeriesCollection( ) : this( null )
		{
		}

		/// <summary>
		/// Initializes a new instance of <see cref="SeriesCollection"/>.
		/// </summary>
		public SeriesCollection( Infragistics.UltraChart.Resources.IChartComponent chartComponent ) : base( chartComponent )
		{
		}
		#endregion //Constructor
		
		#region ICloneable Members
		object ICloneable.Clone( )
		{
			return this.Clone( );
		}

		/// <summary>
		/// Returns a clone of this instance.
		/// </summary>
		/// <returns></returns>
		public SeriesCollection Clone( )
		{
			// Updates are suspended while the copies are added so that each Add does not trigger a
			// redraw. They are turned back on once the clone is complete.
			SeriesCollection clone = new SeriesCollection( );
			clone.SetNoUpdate( true );
			// The clone shares the chart component with this collection, but every series in it is
			// a separate copy made by its own Clone.
			clone.component = this.component;
			for ( int i = 0; i < this.Count; i++ )
			{
				clone.Add( this[i].Clone( ) as ISeries );
			}
			clone.SetNoUpdate( false );
			return clone;
		}
		#endregion //ICloneable Members
				
		#region ToString
		
		/// <summary>
		/// Returns a string representation of the object.
		/// </summary>
		/// <returns></returns>
		public override string ToString( )
		{
			return "{Count = " + this.Count.ToString( ) + "}";
		}
		#endregion //ToString

		#region SetComponent
		/// <summary>
		/// Sets the component after the chart component has been created.
		/// </summary>
		public override void SetComponent( IChartComponent component )
		{
			base.SetComponent( component );
			foreach ( object o in this )
			{
				SeriesBase series = o as SeriesBase;
				if ( series != null )
					series.ChartComponent = component;
			}
		}
		#endregion //SetComponent

		#region Add

		/// <summary>
		/// Adds an ISeries to the collection.  NOTE:  DataBind must be called after using Add.  DO NOT USE
		/// THIS METHOD IN DESIGN TIME.
		/// </summary>
		/// <returns></returns>
		public int Add( ISeries series )
		{
			if ( series == null )
				throw new ArgumentNullException( "series" );

			// A component is assigned only when the series has none, so a series that is already
			// attached keeps its own component.
			IProvideChartComponent provide = (IProvideChartComponent)series;
			if ( provide != null )
				if ( provide.ChartComponent == null )
					provide.ChartComponent = component;

			// When a key is empty, a unique one is generated. The search starts at Count + 1 and
			// moves up until an unused key is found. For example, with 2 items where "series3" is
			// already taken, the new key is "series4".
			if ( series.Key == null || series.Key.Length == 0 )
			{
				int i = this.Count;
				string s;
				do
				{
					i++;
					s = "series" + i.ToString( );
				}
				while ( this.FromKey( s ) != null );
				series.Key = s;
			}

			int result = this.List.Add( series );
			// Runs after the item is in the list, so the update sees the new count.
			this.UpdateAll( false, true );
			return result;
		}

		/// <summary>
		/// Adds multiple ISeries objects to the collection.  NOTE:  DataBind must be called once the values
		/// have been set and before the collection is displayed.  DO NOT USE THIS METHOD IN DESIGN TIME.
		/// </summary>
		/// <returns></returns>
		public void AddRange( ISeries[] items )
		{
			// If an element is null, Add throws partway through, and every element before it
			// remains in the collection.
			for ( int i = 0; i < items.Length; i++ )
				this.Add( items[i] );
		}
		#endregion //Add

		#region FromKey
		/// <summary>
		/// Returns the <see cref="ISeries"/> whose Key matches the specified key.
		/// </summary>
		public ISeries FromKey( string key )
		{
			// Returns the first match by ordinal string equality. A null key matches a series
			// whose Key is null.
			foreach ( ISeries series in this )
			{
				if ( series.Key == key )
					return series;
			}
			return null;
		}
		#endregion //FromKey

		#region DataBind
		/// <summary>
		/// Forces rebinding of all data bound properties of contained objects.  This must be called after data
		/// is has changed.
		/// </summary>
		public void DataBind( )
		{
			for ( int i = 0; i < this.Count; i++ )
			{
				// DataBind is only called on items that derive from SeriesBase.
				SeriesBase series = this[i] as SeriesBase;
				if ( series != null )
					series.DataBind( );
			}
		}
		#endregion //DataBind

		#region Sub-classed methods
		
		#region Protected Properties

		/// <summary>
		/// Cast access to inner collection.
		/// </summary>
		protected ArrayList List
		{
			get { return this._List; }
			set { this._List = value ; }

		}
		#endregion //Protected Properties

		#region Public Properties
		#region CopyTo
		/// <summary>
		/// Copies items to array.
		/// </summary>
		public void CopyTo( Array array, int index )
		{
			this.List.CopyTo( array, index );
	}
		#endregion //CopyTo

		#region Count
		/// <summary>
		/// Gets the number of items in the collection.
		/// </summary>
		public int Count
		{
			get { return this.List.Count; }
		}
		#endregion //Count

		#region IsSynchronized
		/// <summary>
		/// Returns true only if the collection is synchronized.
		/// </summary>
		bool ICollection.IsSynchronized
		{
			get { return this.List.IsSynchronized; }
	}
		#endregion //IsSynchronized

		#region SyncRoot
		/// <summary>
		/// Gets the object that can be used to synchronize access to collection.
		/// </summary>
		object ICollection.SyncRoot
		{
			get { return this.List.SyncRoot; }
	}
		#endregion //SyncRoot
		#endregion //Public Properties

		#region Public Methods

        #region ToArray
        /// <summary>
        /// Returns an array of all the items in the collection.
        /// </summary>
        public ISeries[] ToArray()
        {
            return (ISeries[])this.List.ToArray(typeof(ISeries));
        }
        #endregion //ToArray

        #region IndexOf
        /// <summary>
        /// Returns the index of the specified item.
        /// </summary>
        public int IndexOf( object obj )
        {
            return this.List.IndexOf( obj );
        }
        #endregion //IndexOf

        #region GetEnumerator
        /// <summary>
        /// Returns an enumerator that can iterate through all the items in the collection.
        /// </summary>
        public IEnumerator GetEnumerator( )
        {
            return this.List.GetEnumerator( );
        }
        #endregion //GetEnumerator

        #region IList.Add
        /// <summary>
        /// Adds an object to the collection.  NOTE:  DataBind must be called after using Add.
        /// </summary>
        int IList.Add( object obj )
        {
            return this.Add( obj as ISeries );
        }
        #endregion //IList.Add

        #region Clear
        /// <summary>
        /// Removes all items from the collection.
        /// </summary>
        public void Clear( )
        {
            this.List.Clear( );
        }
        #endregion //Clear

        #region IList.Insert
        /// <summary>
        /// Inserts an object into the collection at the specified index location.  NOTE:  DataBind must be called after using Insert.
        /// </summary>
        void IList.Insert( int index, object obj )
        {
            this.List.Insert( index, obj );
        }
        #endregion //IList.Insert

        #region IList.IsFixedSize
        /// <summary>
        /// Returns true only if the collection is fixed size.
        /// </summary>
        bool IList.IsFixedSize
        {
            get { return this.List.IsFixedSize; }
        }					
        #endregion //IList.IsFixedSize

        #region IList.IsReadOnly
        /// <summary>
        /// Returns true only if the collection is read-only.
        /// </summary>
        bool IList.IsReadOnly
        {
            get { return this.List.IsReadOnly; }
        }					
        #endregion //IList.IsReadOnly			

        #region Contains
        /// <summary>
        /// Determines if the specified item is in the collection.
        /// </summary>
        public bool Contains( object obj )
        {
            return this.List.Contains( obj );
        }
        #endregion //Contains

        #region Remove
        /// <summary>
        /// Removes the specified object from the collection.   NOTE:  DataBind must be called after using Remove.
        /// </summary>
        public void Remove( object obj )
        {
            this.List.Remove( obj );
            this.UpdateAll( false, true );
        }
        #endregion //Remove

        #region RemoveAt
        /// <summary>
        /// Removes the object at the specified index location from the collection.   NOTE:  DataBind must be called after using RemoveAt.
        /// </summary>
        public void RemoveAt(int index)
        {
            this.List.RemoveAt(index);
            this.UpdateAll(false, true);
        }
		#endregion //RemoveAt
		#endregion //Public Methods
		#endregion //Sub-classed methods

		#region Indexer
		/// <summary>
		/// Indexer that returns and object by index.
		/// </summary>
		public ISeries this[int index]
        {
			get
			{
				// An index at or past Count returns null instead of throwing. A negative index
				// still throws from the inner ArrayList.
				if ( this.Count <= index )
					return null;
				return this.List[index] as ISeries;
			}
			set

			{
				this.List[index] = value ;
			}
		}

		/// <summary>
		/// Indexer that returns and object by index.
		/// </summary>
		object IList.this[int index]
		{
			get
			{
				// Unlike the typed indexer, this one throws on any index that is out of range.
				return this.List[index];
			}
			set

			{
				this.List[index] = value ;
			}
		}
		
		#endregion //Indexer

		#region IChartData Members

		int IChartData.GetRowCount( )
		{
			return this.Count;
		}

		/// <summary>
		/// The column count is the smallest point count across all series, so every column index is
		/// valid in every row. For example, series with 5, 3 and 4 points give 3 columns.
		/// </summary>
		int IChartData.GetColumnCount( )
		{
			if ( this.Count == 0 )
				return 0;
			int cols = this[0].GetPoints( ).Count;
			for ( int i = 1; i < this.Count; i++ )
				cols = Math.Min( cols, this[i].GetPoints( ).Count );
			return cols;
		}

		double IChartData.GetDataMax( )
		{
			return (double)this.GetDataMaximum( Shared.Styles.AxisDataType.Numeric );
		}

		double IChartData.GetDataMin( )
		{
			return (double)this.GetDataMinimum( Shared.Styles.AxisDataType.Numeric );
		}

		/// <summary>
		/// Any point that is not numeric or numeric-time is reported as 0. Out-of-range row or
		/// column values are not guarded here.
		/// </summary>
		double IChartData.GetValue( int row, int column )
        {
			IDataPoint point = this[row].GetPoints( )[column];
			if ( point is NumericDataPoint )
				return ((NumericDataPoint)point).Value;
			if ( point is NumericTimeDataPoint )
				return ((NumericTimeDataPoint)point).NumericValue;
			return 0;
		}

		/// <summary>
		/// Returns null when the row or column is out of range.
		/// </summary>
		string IChartData.GetStringValue( int row, int column )
        {
			if ( this.Count > row )
			{
				IProvideDataPoints points = this[row].GetPoints( );
				if ( points != null )
					if ( points.Count > column )
						return this[row].GetPoints( )[column].Label;
			}
			return null;
		}

		object IChartData.GetObjectValue( int row, int column )
        {
			if ( this.Count > row )
			{
				IProvideDataPoints points = this[row].GetPoints( );
				if ( points != null )
					if ( points.Count > column )
						return this[row].GetPoints( )[column];
			}
			return null;
		}

		/// <summary>
		/// Returns an empty string, not null, when the row does not exist.
		/// </summary>
		object IChartData.GetRowLabel( int row )
        {
			if ( this.Count > row )
				return this[row].Label;
			return "";
		}

		/// <summary>
		/// Column labels are always taken from the first series, whatever the labels in the other
		/// series are.
		/// </summary>
		object IChartData.GetColumnLabel( int column )
        {
			if ( this.Count > 0 )
			{
				IProvideDataPoints points = this[0].GetPoints( );
				if ( points != null )
					if ( points.Count > column )
						return this[0].GetPoints( )[column].Label;
			}
			return "";
		}

		void IChartData.SetRowLabelsColumn( int column )
		{
			throw new NotSupportedException( "Attempted to SetRowLabelsColumn on a SeriesCollection." );
		}

		int IChartData.GetRowLabelsColumn( )
		{
			throw new NotSupportedException( "Attempted to GetRowLabelsColumn on a SeriesCollection." );
		}

		void IChartData.SetUseRowLabels( bool use )
		{
			throw new NotSupportedException( "Attempted to SetUseRowLabels on a SeriesCollection." );
		}

		bool IChartData.GetUseRowLabels( )
		{
			throw new NotSupportedException( "Attempted to GetUseRowLabels on a SeriesCollection." );
		}

		/// <summary>
		/// Returns double.MinValue when no series has a numeric or XYZ point in this column. Every
		/// series must have at least column + 1 points.
		/// </summary>
		double IChartData.GetDataMaxColumn( int column )
		{
			double max = double.MinValue;
			for ( int i = 0; i < this.Count; i++ )
			{
				IProvideDataPoints ipdp = this[i].GetPoints( );
				if ( ipdp[column] is NumericDataPoint )
					max = Math.Max( max, ( (NumericDataPoint)ipdp[column] ).Value );
				else if ( ipdp[column] is XYZDataPoint )
				{
					XYZDataPoint point = (XYZDataPoint)ipdp[column];
					// An XYZ point counts toward the maximum through the largest of its three
					// values.
					max = Math.Max( Math.Max( Math.Max( point.ValueX, point.ValueY ), point.ValueZ ), max );
				}
			}
			return max;
		}

		double IChartData.GetDataMinColumn( int column )
		{
			// Returns double.MaxValue when no series has a numeric or XYZ point in this column.
			double min = double.MaxValue;
			for ( int i = 0; i < this.Count; i++ )
			{
				IProvideDataPoints ipdp = this[i].GetPoints( );
				if ( ipdp[column] is NumericDataPoint )
					min = Math.Min( min, ( (NumericDataPoint)ipdp[column] ).Value );
				else if ( ipdp[column] is XYZDataPoint )
				{
					XYZDataPoint point = (XYZDataPoint)ipdp[column];
					min = Math.Min( Math.Min( Math.Min( point.ValueX, point.ValueY ), point.ValueZ ), min );
				}

			}
			return min;
		}

		/// <summary>
		/// Only NumericDataPoint values are considered. A row with none of them returns
		/// double.MinValue.
		/// </summary>
		double IChartData.GetDataMaxRow( int row )
		{
			double max = double.MinValue;
			IProvideDataPoints ipdp = this[row].GetPoints( );
			for ( int i = 0; i < ipdp.Count; i++ )
				if ( ipdp[i] is NumericDataPoint )
					max = Math.Max( max, ( (NumericDataPoint)ipdp[i] ).Value );
			return max;
		}

		/// <summary>
		/// Only NumericDataPoint values are considered. A row with none of them returns
		/// double.MaxValue.
		/// </summary>
		double IChartData.GetDataMinRow( int row )
		{
			double min = double.MaxValue;
			IProvideDataPoints ipdp = this[row].GetPoints( );
			for ( int i = 0; i < ipdp.Count; i++ )
				if ( ipdp[i] is NumericDataPoint )
					min = Math.Min( min, ( (NumericDataPoint)ipdp[i] ).Value );
			return min;
		}

		/// <summary>
		/// Always returns true, whatever the column index.
		/// </summary>
		bool IChartData.IsColumnNumeric( int column )
		{
			return true;
		}

		bool IChartData.IsColumnDateTime( int column )
		{
			return true;
		}

		bool IChartData.IsColumnString( int column )
		{
			return true;
		}

		bool IChartData.IsColumnNumeric( int row, int column )
		{
			return true;
		}
		
		#endregion

		#region SetNoUpdate
		/// <summary>
		/// Overrides SetNoUpdate to propagate the new value to all the contained objects.
		/// </summary>
		public override void SetNoUpdate( bool noUpdate )
		{
			// The new flag is pushed down to every contained SeriesBase, so they all suspend or
			// resume updates together with the collection.
			base.SetNoUpdate( noUpdate );
			for ( int i = 0; i < this.Count; i++ )
			{
				SeriesBase series = this[i] as SeriesBase;
				if ( series != null )
					series.SetNoUpdate( noUpdate );
			}
		}
		#endregion //SetNoUpdate

		#region IProvideGroupedLabels

		/// <summary>
		/// Sums the point counts of every series. Each call walks all the series again.
		/// </summary>
		int IProvideGroupedLabels.ItemCountTotal
		{
			get 
			{
				int result = 0;
				foreach ( ISeries series in this )
					result += series.GetPoints( ).Count;
				return result;
			}
		}

		int IProvideGroupedLabels.SeriesCountTotal
		{
			get
			{
				return this.Count;
			}
		}

		int IProvideGroupedLabels.GetItemCountSeries( int index )
		{
			return this[index].GetPoints( ).Count;
		}

		string IProvideGroupedLabels.GetItemLabel( int series, int item )
		{
			return this[series].GetPoints( )[item].Label;
		}

		string IProvideGroupedLabels.GetSeriesLabel( int index )
		{
			return this[index].Label;
		}

		#endregion

		#region Spatial
		/// <summary>
		/// Returns the maximum value of the specified data type
		/// </summary>
		/// <param name="dataType">The type of data (Time or Numeric) being evaluated</param>
		/// <returns></returns>
		public object GetDataMaximum( Shared.Styles.AxisDataType dataType )
		{
			switch ( dataType )
			{
				case Shared.Styles.AxisDataType.Time:
					// Starts from DateTime.MinValue, which is also the result when there are no
					// Gantt or numeric-time points.
					DateTime time = DateTime.MinValue;
					foreach ( ISeries series in this )
					{
						IProvideDataPoints points = series.GetPoints( );
						for ( int i = 0; i < points.Count; i++ )
						{
							if ( points[i] is GanttItem )
							{
								// For a Gantt item, only the End of each time entry is a candidate
								// for the maximum.
								foreach ( GanttTimeEntry entry in ( (GanttItem)points[i] ).Times )
									if ( time.CompareTo( entry.End ) <= 0 )
										time = entry.End;
							}
                            else if (points[i] is NumericTimeDataPoint)
                            {
                                DateTime t = ((NumericTimeDataPoint)points[i]).TimeValue;
                                if (time.CompareTo(t) <= 0)
                                    time = t;
                            }
						}
					}
					return time;

				default:
					// Values of every supported point type are folded into a single maximum. If no
					// supported point is found, 0 is returned in place of double.MinValue.
					double result = double.MinValue;
					foreach ( ISeries series in this )
					{
						IProvideDataPoints points = series.GetPoints( );
						for ( int i = 0; i < points.Count; i++ )
						{
							if ( points[i] is NumericDataPoint )
								result = Math.Max( ( (NumericDataPoint)points[i] ).Value, result );
							else if ( points[i] is XYDataPoint )
							{
								XYDataPoint point = (XYDataPoint)points[i];
								result = Math.Max( Math.Max( point.ValueX, point.ValueY ), result );
							}
							else if ( points[i] is XYZDataPoint )
							{
								XYZDataPoint point = (XYZDataPoint)points[i];
								result = Math.Max( Math.Max( Math.Max( point.ValueX, point.ValueY ), point.ValueZ ), result );
							}
							else if ( points[i] is NumericTimeDataPoint )
								result = Math.Max( ( (NumericTimeDataPoint)points[i] ).NumericValue, result );
							else if ( points[i] is BoxSet )
							{
								BoxSet boxset = (BoxSet)points[i];
								// A box set counts through the largest of its five statistics.
								result = Math.Max( result, Math.Max( boxset.Max, Math.Max( boxset.Min, Math.Max( boxset.Q1, Math.Max( boxset.Q2, boxset.Q3 ) ) ) ) );
							}
						}
					}
					if ( result == double.MinValue )
						return 0d;
					return result;
			}
		}

		/// <summary>
		/// Returns the minimum value of the specified data type
		/// </summary>
		/// <param name="dataType">The type of data (Time or Numeric) being evaluated</param>
		/// <returns></returns>
		public object GetDataMinimum( Shared.Styles.AxisDataType dataType )
		{
            return this.GetDataMinimumHelper(dataType);
		}

        /// <summary>
        /// When a logarithmic axis type is passed, numeric-time values of zero or less are ignored,
        /// because they cannot be plotted on that axis. Other point types are not filtered this
        /// way.
        /// </summary>
        internal object GetDataMinimumHelper(Shared.Styles.AxisDataType dataType, Shared.Styles.NumericAxisType? axisType = null)
        {
			switch ( dataType )
			{
				case Shared.Styles.AxisDataType.Time:
					// Returns DateTime.MaxValue when no time points are found.
					DateTime time = DateTime.MaxValue;
					foreach ( ISeries series in this )
					{
						IProvideDataPoints points = series.GetPoints( );
						for ( int i = 0; i < points.Count; i++ )
						{
							if ( points[i] is GanttItem )
							{
								foreach ( GanttTimeEntry entry in ( (GanttItem)points[i] ).Times )
									if ( time.CompareTo( entry.Start ) >= 0 )
										time = entry.Start;
							}
                            else if (points[i] is NumericTimeDataPoint)
                            {
                                DateTime t = ((NumericTimeDataPoint)points[i]).TimeValue;
                                // Values equal to DateTime.MinValue are treated as unset and never
                                // become the minimum.
                                if (time.CompareTo(t) > 0 && t.CompareTo(DateTime.MinValue) > 0)
                                    time = t;
                            }
                        }
					}
					return time;

				default:
					// With zero alignment, the search starts from 0, so the minimum can never be
					// above 0. For example, values 5 and 8 give 0 when zero-aligned and 5
					// otherwise.
					double result = this.GetMinimumAccortingToZeroAligned();
					foreach ( ISeries series in this )
					{
						IProvideDataPoints points = series.GetPoints( );
						for ( int i = 0; i < points.Count; i++ )
						{
							if ( points[i] is NumericDataPoint )
								result = Math.Min( ( (NumericDataPoint)points[i] ).Value, result );
							else if ( points[i] is XYDataPoint )
							{
								XYDataPoint point = (XYDataPoint)points[i];
								result = Math.Min( Math.Min( point.ValueX, point.ValueY ), result );
							}
							else if ( points[i] is XYZDataPoint )
							{
								XYZDataPoint point = (XYZDataPoint)points[i];
								result = Math.Min( Math.Min( Math.Min( point.ValueX, point.ValueY ), point.ValueZ ), result );
							}
							else if ( points[i] is NumericTimeDataPoint )
                            {
                                double minValue = ((NumericTimeDataPoint)points[i]).NumericValue;
                                if (axisType == null || axisType != Shared.Styles.NumericAxisType.Logarithmic || minValue > 0)
                                    result = Math.Min(minValue, result);
                            }
							else if ( points[i] is BoxSet )
							{
								BoxSet boxset = (BoxSet)points[i];
								result = Math.Min( result, Math.Min( boxset.Max, Math.Min( boxset.Min, Math.Min( boxset.Q1, Math.Min( boxset.Q2, boxset.Q3 ) ) ) ) );
							}
						}
					}
					// This is only reached when the search was seeded with MaxValue and no
					// supported point was found.
					if ( result == double.MaxValue )
						return 0d;
					return result;
			}
		}

        /// <summary>
        /// Retrieves the minimum minimum.
        /// </summary>
        /// <returns></returns>
        private double GetMinimumAccortingToZeroAligned()
        {
            // With an empty collection, 0 is used as the seed.
            if (this.List.Count == 0) return 0d;

            // Initialize the minimum value to double.MaxValue if the 
            // data appearance first series isn't zero aligned
            double minimumValue = 0d;
            // Only the first series' chart component decides zero alignment for the whole
            // collection.
            IProvideChartComponent firstSeries = this.List[0] as IProvideChartComponent;
            bool isZeroAligned = false;

            if (firstSeries.ChartComponent != null)
            {
                DataAppearance dataAppearance = firstSeries.ChartComponent.GetChartAppearance(ChartAppearanceTypes.Data) as DataAppearance;
                if (dataAppearance != null)
                    isZeroAligned = dataAppearance.ZeroAligned;
            }

            if (isZeroAligned == false)
                minimumValue = double.MaxValue;

            return minimumValue;
        }

        /// <summary>
		/// Returns the minimum value of the specified DataDimension (X,Y, or Z)
		/// </summary>
		/// <param name="dimension">The enum DataDimension (X, Y, or Z)</param>
		/// <returns></returns>
		public object GetMinimum( DataDimension dimension )
		{
			// Returns a boxed double. The result is double.MaxValue when no series has that
			// dimension, and null for an unknown dimension.
			switch ( dimension )
			{
				case DataDimension.XValues: // X
					double minX = double.MaxValue;
					foreach ( ISeries iseries in this )
					{
						if ( iseries is XYSeries )
						{
							foreach ( XYDataPoint point in ( (XYSeries)iseries ).Points )
								minX = Math.Min( minX, point.ValueX );
						}
						else if ( iseries is XYZSeries )
						{
							foreach ( XYZDataPoint point in ( (XYZSeries)iseries ).Points )
								minX = Math.Min( minX, point.ValueX );
						}
					}
					return minX;

				case DataDimension.YValues: // Y
					double minY = double.MaxValue;
					foreach ( ISeries iseries in this )
					{
						if ( iseries is XYSeries )
						{
							foreach ( XYDataPoint point in ( (XYSeries)iseries ).Points )
								minY = Math.Min( minY, point.ValueY );
						}
						else if ( iseries is XYZSeries )
						{
							foreach ( XYZDataPoint point in ( (XYZSeries)iseries ).Points )
								minY = Math.Min( minY, point.ValueY );
						}
					}
					return minY;

				case DataDimension.ZValues: // Z
					double minZ = double.MaxValue;
					foreach ( ISeries iseries in this )
					{
						// Only XYZ series have a Z value. XY series are ignored for this
						// dimension.
						if ( iseries is XYZSeries )
						{
							foreach ( XYZDataPoint point in ( (XYZSeries)iseries ).Points )
								minZ = Math.Min( minZ, point.ValueZ );
						}
					}
					return minZ;

				default:
					return null;

			}
		}
		
		
		
		/// <summary>
		/// Returns the maximum value of the specified DataDimension (X,Y, or Z)
		/// </summary>
		/// <param name="dimension">The enum DataDimension (X, Y, or Z)</param>
		/// <returns></returns>
		public object GetMaximum( DataDimension dimension )
		{
			// Returns a boxed double. The result is double.MinValue when no series has that
			// dimension, and null for an unknown dimension.
			switch ( dimension )
			{
				case DataDimension.XValues: // X
					double maxX = double.MinValue;
					foreach ( ISeries iseries in this )
					{
						if ( iseries is XYZSeries )
						{
							foreach ( XYZDataPoint point in ( (XYZSeries)iseries ).Points )
								maxX = Math.Max( maxX, point.ValueX );
						}
						else if ( iseries is XYSeries )
						{
							foreach ( XYDataPoint point in ( (XYSeries)iseries ).Points )
								maxX = Math.Max( maxX, point.ValueX );
						}
					}
					return maxX;

				case DataDimension.YValues: // Y
					double maxY = double.MinValue;
					foreach ( ISeries iseries in this )
					{
						if ( iseries is XYZSeries )
						{
							foreach ( XYZDataPoint point in ( (XYZSeries)iseries ).Points )
								maxY = Math.Max( maxY, point.ValueY );
						}
						else if ( iseries is XYSeries )
						{
							foreach ( XYDataPoint point in ( (XYSeries)iseries ).Points )
								maxY = Math.Max( maxY, point.ValueY );
						}
					}
					return maxY;

				case DataDimension.ZValues: // Z
					double maxZ = double.MinValue;
					foreach ( ISeries iseries in this )
					{
						if ( iseries is XYZSeries )
						{
							foreach ( XYZDataPoint point in ( (XYZSeries)iseries ).Points )
								maxZ = Math.Max( maxZ, point.ValueZ );
						}
					}
					return maxZ;

				default:
					return null;			
			}
		}
		#endregion // Spatial

        /// <summary>
        /// Creates a new <see cref="SeriesCollection"/> that only contains series with <see cref="SeriesBase.Visible"/> set to true.
        /// </summary>
        /// <returns>Returns a <see cref="SeriesCollection"/> containing only series with <see cref="SeriesBase.Visible"/> set to true.</returns>
        public virtual SeriesCollection GetVisibleSeries()
        {
            // The result holds the same series instances, not copies, and has no chart component.
            // Items that are not SeriesBase are always included.
            SeriesCollection result = new SeriesCollection();
            foreach (object check in this)
            {
                SeriesBase series = check as SeriesBase;
                if (series == null || (series.Visible))
                {
                    // Add runs its usual steps, so a series with an empty key gets a generated key
                    // here.
                    result.Add(check as ISeries);
                }
            }
            return result;
        }
    }
}

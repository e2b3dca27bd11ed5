using System;
using System.Diagnostics.CodeAnalysis;
using System.Drawing.Design;
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Editor;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;
using System.Data;
using Infragistics.Win.UltraWinChart;
using System.ComponentModel;
using System.Collections;

namespace Infragistics.UltraChart.Data.Series
{
	#region SeriesBase

	//  ===========================================================================
	/// <summary>
	/// The SeriesBase is the abstract base class for all series classes.
	/// </summary>
	/// <remarks>
	/// <p class="body">The SeriesBase cannot be instantiated directly. To create an instance of a SeriesBase
	/// one must inherit from SeriesBase and instantiate the extended class instead.</p>
	/// </remarks>
	//  ===========================================================================
	[SuppressMessage( "Microsoft.Design", "CA1063:ImplementIDisposableCorrectly", Justification = "OK" ), SuppressMessage( "Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes", Justification = "OK" ), Editor( "Infragistics.UltraChart.Resources.Editor.DataPointCollectionEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof( UITypeEditor ) ), TypeConverter( typeof( ChartCollectionObjectConverter ) ) ]
	public abstract class SeriesBase : ISeries, ICloneable, IProvideChartComponent
	{
		#region Declarations

		private string _Key = "";
		private string _Label = "";

		/// <summary>
		/// Holds every handler attached to the source view so ClearListChangedEventHandlers can
		/// detach them all later.
		/// </summary>
		private ArrayList ListChangedDelegates = new ArrayList();

		/// <summary>
		/// The view the handlers in ListChangedDelegates were attached to.
		/// </summary>
		private DataView ListChangedView;

		private PaintElementCollection _Palette;

		#endregion Declarations

		protected abstract ISeries OnClone();

		//  -----------------------------------------------------------------------
		/// <summary>
		/// Initializes a new instance of the <see cref="SeriesBase"/> class.
		/// </summary>
		//  -----------------------------------------------------------------------
		protected SeriesBase()
			: this(null)
		{
		}

		//  -----------------------------------------------------------------------
		/// <summary>
		/// Initializes a new instance of the <see cref="SeriesBase"/> class.
		/// </summary>
		/// <param name="chartComponent">The <see cref="SeriesBase"/> object must belong to a primitive being reported on, such as a <see cref=" UltraChart"/> object.</param>
		//  -----------------------------------------------------------------------
		protected SeriesBase( IChartComponent chartComponent )
		{
			this._ChartComponent = chartComponent;
			// The palette gets the same component as the series; it may still be null when the
			// parameterless constructor is used.
			_Palette = new PaintElementCollection( chartComponent );
		}

		#region Friend Methods

		protected void SetPEs( PaintElementCollection pes )
		{
			_Palette = pes;
			// The replacement palette is pointed at this series' component so it matches the
			// series.
			_Palette.Component = ChartComponent;
		}
		#endregion Friend Methods

		#region ChartComponent
		private IChartComponent _ChartComponent;

		/// <summary>
		/// Returns or sets the primitive on which the object is reproduced during rendering.
		/// </summary>
		/// <value>
		/// Returns or sets the primitive for the SeriesBase.
		/// </value>
		/// <remarks>
		/// <p class="body">
		/// The default value is the primitive for the SeriesBase.  This property is read/write.
		/// </p>
		/// </remarks>
		[Browsable(false),DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public IChartComponent ChartComponent
		{
			get
			{
				return _ChartComponent;
			}
			set
			{
				_ChartComponent = value;
				// The palette's component is only filled in when it has none, so one already set
				// elsewhere is kept.
				if ( PEs.Component == null )
				{
					PEs.Component = value;
				}
				// The points provider is updated too when it can take a component, keeping points
				// and series on the same chart.
				if ( ProvidePoints() is IProvideChartComponent )
				{
					( ( IProvideChartComponent )ProvidePoints() ).ChartComponent = ChartComponent;
				}

			}
		}
		#endregion // ChartComponent

		#region Palettes

		/// <summary>
		/// Returns or sets a collection of <see cref="Infragistics.UltraChart.Resources.Appearance.PaintElement"/> objects that 
		/// affects how the surface of a particular item is rendered.
		/// </summary>
		/// <remarks>
		/// <p class="body">This property affects how the series appears on the chart.  If for example you would like multi-colored 
		/// bars for items of a series, you might add multiple PaintElements to this property so that bars cycle through your 
		/// PaintElements as they are rendered onto the chart.</p>
		/// </remarks>
		/// <seealso cref="Infragistics.UltraChart.Resources.Appearance.PaintElementCollection"/>
		/// <seealso cref="Infragistics.UltraChart.Resources.Appearance.PaintElement"/>
		[Editor("Infragistics.UltraChart.Resources.Editor.PaintElementCollectionEditor, Fensarix.Win.UltraChart.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor)), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), LocalizedDescription("SR_20053_32")]
		public virtual PaintElementCollection PEs
		{
			get
			{
				return _Palette;
			}
		}
		#endregion Palettes

		//  ------------------------------------------------------------------------
		/// <summary>
		/// Returns the current value of the Key for this series.
		/// </summary>
		/// <returns>A string reflecting the Key of this Series</returns>
		/// <seealso cref="Key"/>
		//  ------------------------------------------------------------------------
		public override string ToString( )
		{
			// May return null or "" when no key was given.
			return this.Key;
		}

		#region ICloneable Members

		object System.ICloneable.Clone()
		{
			// Each subclass decides how to copy itself.
			return OnClone();
		}
		#endregion

		#region Key and Label

		/// <summary>
		/// Gets or sets the label to display in the <see cref="Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance">text appearance</see> if the current <see cref="LabelStyle">label style</see> calls for it.
		/// </summary>
		[LocalizedDescription("SR_20053_33"), DefaultValue(""), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), PersistenceMode(PersistenceMode.Attribute), Localizable(true)]
		public virtual string Label
		{
			get
			{
				return _Label;
			}
			set
			{
				_Label = value;
			}
		}
		//  ------------------------------------------------------------------------
		/// <summary>
		/// Gets or sets the key to use for referencing a Series within the Chart's Series collection.
		/// </summary>
		/// <remarks>
		/// <p class="body">This Key property can be used with when having your data source set to a DataTable.  The DataTable features a column for specifying a KeyColumn in order enable mutli-series charts to work with one table of data source.</p>
		/// </remarks>
		//  ------------------------------------------------------------------------
		[DefaultValue("")]
		[LocalizedDescription("SR_20053_31"), NotifyParentProperty(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), PersistenceMode(PersistenceMode.Attribute)]
		public virtual string Key
		{
			get
			{
				return _Key;
			}
			set
			{
				_Key = value;
			}
		}
		#endregion Key and Label

		#region ISeries Members

		IProvideDataPoints ISeries.GetPoints()
		{
			return ProvidePoints();
		}

		public abstract IProvideDataPoints ProvidePoints();

		protected virtual void InitializeData()
		{
			IProvideDataPoints points = ProvidePoints();

			DataPointCollection dpCollection = points as DataPointCollection;

			// Remove the data bound points; the index steps back after each removal.
			if ( null != dpCollection )
				for ( int i = 0; i < points.Count; i++ )
				{
					DataPointBase dp = points[i] as DataPointBase;
					if ( null != dp && dp.DataBound )
					{
						dpCollection.Remove( dp );
						i--;
					}
				}
		}

		public virtual void DataBind()
		{
			// Old bound points are removed first so rebinding does not duplicate them.
			InitializeData();

			// Handlers are detached before adding a new one so repeated DataBind calls leave
			// exactly one handler on the view.
			ClearListChangedEventHandlers( );

			this.ListChanged += new ListChangedEventHandler( this.BindingListChanged );
		}

		private DataView GetSourceDataView( )
		{
			SeriesDataAppearance dataAppearance = this.GetDataAppearance( );
			object dataSource = dataAppearance.DataSource;

			// A DataTable data source is watched through its default view.
			if ( dataSource is DataTable )
				return ((DataTable)dataSource).DefaultView;

			return null;
		}

		/// <summary>
		/// This event is fired when the underlying data of the bound property is changed.
		/// </summary>
		private event ListChangedEventHandler ListChanged
		{
			add
			{
				// The view is looked up on every add and remove, so if the data source changes in
				// between, a remove can target a different view than the add did.
				DataView view = GetSourceDataView();

				if ( null != view )
				{
					view.ListChanged += value;
					// Recorded only when it was actually attached, so the list mirrors what the
					// view holds.
					ListChangedDelegates.Add( value );
					ListChangedView = view;
				}
			}
			remove
			{
				DataView view = GetSourceDataView();

				if ( null != view )
				{
					view.ListChanged -= value;
					ListChangedDelegates.Remove( value );
				}
			}
		}

		internal void ClearListChangedEventHandlers( )
		{
			// Handlers are detached from the view they were attached to, even if the source has
			// changed since.
			DataView view = ListChangedView;

			if ( null != view )
			{
				foreach ( ListChangedEventHandler handler in ListChangedDelegates )
				{
					view.ListChanged -= handler;
				}
			}

			ListChangedDelegates.Clear( );
			ListChangedView = null;
		}

		private void BindingListChanged( object sender, ListChangedEventArgs e )
		{
			// Invalidate Layer chart element cache.
			if ( null != this.ChartComponent )
				this.ChartComponent.Invalidate( CacheLevel.LayerLevelCache );
		}

		protected abstract SeriesDataAppearance GetDataAppearance( );

		/// <summary>
		/// Specifies whether adding and removing data points should result in any invalidation of the chart display area.
		/// </summary>
		/// <param name="noUpdate">Specify true to indicate that adding and removing data points should not result in any invalidation of the chart display area.</param>
		public virtual void SetNoUpdate( bool noUpdate )
		{
			DataPointCollection dataPointCollection = this.ProvidePoints( ) as DataPointCollection;
			// Only a DataPointCollection supports suppressing updates; other providers ignore the
			// call.
			if ( dataPointCollection != null )
				dataPointCollection.SetNoUpdate( noUpdate );
		}


		/// <summary>
		/// Gets or sets a value indicating whether or not this SeriesBase is currently visible.
		/// </summary>
		[DefaultValue(true), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), PersistenceMode(PersistenceMode.Attribute), LocalizedDescription("SR_20063_01")]
		public virtual bool Visible
		{
			get
			{
				return _Visible;
			}
			set
			{
				_Visible = value;
				// Every assignment redraws, even when the value does not change.
				Invalidate();
			}
		}
		protected virtual void Invalidate()
		{
			if (ChartComponent != null)
				ChartComponent.Invalidate(CacheLevel.LayerLevelCache);
		}
		private bool _Visible = true;
		#endregion
	}
	#endregion // SeriesBase
}

// Stand-in for the vendor control library (not its code): an in-memory data source of bands, columns and rows that asks its owner for cell values and row setup through events.
using System.Collections;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinDataSource
{
	public class UltraDataSource : Component, IListSource, ISupportInitialize
	{
		public bool AllowAdd { get; set; } = true;
		public bool AllowDelete { get; set; } = true;
		public bool ReadOnly { get; set; }
		private readonly UltraDataBand band;

		public UltraDataSource()
		{
			// The top band's key until one is set (designers name the band and members after it).
			this.band = new UltraDataBand(this, null, "Band 0");
		}

		public UltraDataSource(IContainer container)
			: this()
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>Raised when a cell value that was never set is read; the handler supplies it in Data.</summary>
		public event CellDataRequestedEventHandler CellDataRequested;

		/// <summary>Raised once for each row a SetCount creates, after all of that collection's rows exist.</summary>
		public event InitializeDataRowEventHandler InitializeDataRow;
		public event System.EventHandler<RowAddingEventArgs> RowAdding;

		internal RowAddingEventArgs OnRowAdding(int index)
		{
			RowAddingEventArgs e = new RowAddingEventArgs { Index = index };
			if (this.RowAdding != null)
				this.RowAdding(this, e);
			return e;
		}
		public event System.EventHandler<RowDeletingEventArgs> RowDeleting;

		internal RowDeletingEventArgs OnRowDeleting(UltraDataRow row)
		{
			RowDeletingEventArgs e = new RowDeletingEventArgs { Row = row };
			if (this.RowDeleting != null)
				this.RowDeleting(this, e);
			return e;
		}
		public event System.EventHandler<CellDataUpdatingEventArgs> CellDataUpdating;

		/// <summary>Raises CellDataUpdating for a value a bound control writes to a cell.</summary>
		internal CellDataUpdatingEventArgs OnCellDataUpdating(UltraDataRow row, UltraDataColumn column, object newValue)
		{
			CellDataUpdatingEventArgs e = new CellDataUpdatingEventArgs { Row = row, Column = column, NewValue = newValue };
			if (this.CellDataUpdating != null)
				this.CellDataUpdating(this, e);
			return e;
		}

		/// <summary>The top band.</summary>
		public UltraDataBand Band
		{
			get { return this.band; }
		}

		/// <summary>The rows of the top band.</summary>
		public UltraDataRowsCollection Rows
		{
			get { return this.band.RootRows; }
		}

		/// <summary>Finds a band anywhere in the hierarchy by its key, or null.</summary>
		public UltraDataBand GetBandByKey(string key)
		{
			return this.band.FindBand(key);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		internal object OnCellDataRequested(UltraDataRow row, UltraDataColumn column)
		{
			CellDataRequestedEventArgs e = new CellDataRequestedEventArgs(row, column);
			if (this.CellDataRequested != null)
				this.CellDataRequested(this, e);
			return e.Data;
		}

		internal void OnInitializeDataRow(UltraDataRow row)
		{
			if (this.InitializeDataRow != null)
				this.InitializeDataRow(this, new InitializeDataRowEventArgs(row));
		}

		bool IListSource.ContainsListCollection
		{
			get { return false; }
		}

		IList IListSource.GetList()
		{
			return this.Rows;
		}
	}
}

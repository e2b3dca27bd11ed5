// Stand-in for the vendor control library (not its code): one band (level) of an in-memory data source: its columns and child bands.
namespace Infragistics.Win.UltraWinDataSource
{
	public class UltraDataBand
	{
		private readonly UltraDataColumnsCollection columns;
		private readonly UltraDataBandsCollection childBands;
		private UltraDataRowsCollection rootRows;

		internal UltraDataBand(UltraDataSource dataSource, UltraDataBand parentBand, string key)
		{
			this.DataSource = dataSource;
			this.ParentBand = parentBand;
			this.Key = key;
			this.columns = new UltraDataColumnsCollection(this);
			this.childBands = new UltraDataBandsCollection(this);
		}

		/// <summary>A band the designer writes; it joins a data source through its parent's ChildBands.AddRange.</summary>
		public UltraDataBand(string key)
			: this(null, null, key)
		{
		}

		/// <summary>Joins the band (and its child bands) to the data source under the parent band.</summary>
		internal void Attach(UltraDataSource dataSource, UltraDataBand parentBand)
		{
			this.DataSource = dataSource;
			this.ParentBand = parentBand;
			foreach (UltraDataBand child in this.childBands)
				child.Attach(dataSource, this);
		}

		public string Key { get; set; }

		public UltraDataColumnsCollection Columns
		{
			get { return this.columns; }
		}

		public UltraDataBandsCollection ChildBands
		{
			get { return this.childBands; }
		}

		internal UltraDataSource DataSource { get; private set; }

		internal UltraDataBand ParentBand { get; private set; }

		/// <summary>The rows of a top band (child bands' rows belong to their parent rows).</summary>
		internal UltraDataRowsCollection RootRows
		{
			get { return this.rootRows ?? (this.rootRows = new UltraDataRowsCollection(this, null)); }
		}

		internal UltraDataBand FindBand(string key)
		{
			if (this.Key == key)
				return this;
			foreach (UltraDataBand child in this.childBands)
			{
				UltraDataBand found = child.FindBand(key);
				if (found != null)
					return found;
			}
			return null;
		}
	}
}

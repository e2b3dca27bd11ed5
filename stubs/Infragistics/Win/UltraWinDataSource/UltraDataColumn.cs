// Stand-in for the vendor control library (not its code): a column of a data source band.
using System;

namespace Infragistics.Win.UltraWinDataSource
{
	public class UltraDataColumn
	{
		public DefaultableBoolean ReadOnly { get; set; }
		internal UltraDataColumn(UltraDataBand band, string key, Type dataType)
		{
			this.Band = band;
			this.Key = key;
			this.DataType = dataType;
		}

		/// <summary>A column the designer makes; it joins a band when added to the band's columns.</summary>
		public UltraDataColumn(string key)
			: this(null, key, typeof(string))
		{
		}

		public UltraDataBand Band { get; internal set; }

		public string Key { get; set; }

		public Type DataType { get; set; }

		/// <summary>The column's position in its band.</summary>
		public int Index
		{
			get { return this.Band.Columns.IndexOf(this); }
		}
	}
}

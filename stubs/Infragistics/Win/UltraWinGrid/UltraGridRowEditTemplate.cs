// Stand-in for the vendor control library (not its code): a panel laid out by the user that a grid shows to edit one row.
using System;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridRowEditTemplate : System.Windows.Forms.Panel
	{
		public int BandHierarchyLevel { get; set; }
		public string BandKey { get; set; }
		public List<ColumnDescriptorData> ColumnData { get; } = new List<ColumnDescriptorData>();
		public RowEditTemplateDialogSettings DialogSettings { get; } = new RowEditTemplateDialogSettings();
		public UltraGridRow Row { get; set; }

		public class ColumnDescriptorData
		{
			public ColumnDescriptorData(string key, Type dataType, string bandKey, int bandHierarchyLevel)
			{
				this.Key = key;
				this.DataType = dataType;
				this.BandKey = bandKey;
				this.BandHierarchyLevel = bandHierarchyLevel;
			}

			public string Key { get; private set; }
			public Type DataType { get; private set; }
			public string BandKey { get; private set; }
			public int BandHierarchyLevel { get; private set; }
		}
	}
}

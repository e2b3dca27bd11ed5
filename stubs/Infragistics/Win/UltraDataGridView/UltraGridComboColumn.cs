// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a combo whose list is a grid of its data source.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells show the DisplayMember text of the data source's row whose ValueMember holds their value; the text of a row typed into a cell is written back as that row's value.</summary>
	public class UltraGridComboColumn : UltraColumnBase
	{
		public UltraGridComboColumn()
			: base(new ItemTextCell())
		{
		}

		public object DataSource { get; set; }
		public string ValueMember { get; set; }
		public string DisplayMember { get; set; }

		/// <summary>The data source's rows as items, read afresh each time (rows added to the source show too).</summary>
		internal override IValueList ItemList
		{
			get
			{
				System.Collections.IList rows = this.DataSource == null ? null : ListBindingHelper.GetList(this.DataSource) as System.Collections.IList;
				if (rows == null)
					return null;
				PropertyDescriptorCollection fields = ListBindingHelper.GetListItemProperties(rows);
				PropertyDescriptor value = string.IsNullOrEmpty(this.ValueMember) ? null : fields.Find(this.ValueMember, true);
				PropertyDescriptor text = string.IsNullOrEmpty(this.DisplayMember) ? value : fields.Find(this.DisplayMember, true);
				ValueList list = new ValueList();
				foreach (object row in rows)
					list.ValueListItems.Add(value == null ? row : value.GetValue(row), System.Convert.ToString(text == null ? row : text.GetValue(row)));
				return list;
			}
		}
	}
}

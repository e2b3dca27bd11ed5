// Stand-in for the vendor control library (not its code): a tab strip whose tabs all show the same shared controls below the tab row.
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabs;

namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTabStripControl : UltraTabControlBase
	{
		private object dataSource;
		private string dataMember = string.Empty;

		/// <summary>The list the tabs are made from: one tab for each item, captioned with the item's first field.</summary>
		public object DataSource
		{
			get { return this.dataSource; }
			set
			{
				this.dataSource = value;
				this.BindTabs();
			}
		}

		/// <summary>The list of DataSource to bind (empty or a name that is no list of it: DataSource itself).</summary>
		public string DataMember
		{
			get { return this.dataMember; }
			set
			{
				this.dataMember = value ?? string.Empty;
				this.BindTabs();
			}
		}

		private void BindTabs()
		{
			this.Tabs.Clear();
			if (this.dataSource == null)
				return;
			object list = System.Windows.Forms.ListBindingHelper.GetList(this.dataSource);
			if (this.dataMember.Length > 0 && System.Windows.Forms.ListBindingHelper.GetListItemProperties(this.dataSource).Find(this.dataMember, false) != null)
				list = System.Windows.Forms.ListBindingHelper.GetList(this.dataSource, this.dataMember);
			System.Collections.IEnumerable items = list as System.Collections.IEnumerable;
			if (items == null)
				return;
			System.ComponentModel.PropertyDescriptorCollection fields = System.Windows.Forms.ListBindingHelper.GetListItemProperties(list);
			foreach (object item in items)
			{
				object text = fields.Count > 0 ? fields[0].GetValue(item) : item;
				this.Tabs.Add(null, text == null ? string.Empty : text.ToString());
			}
		}

		/// <summary>The shared controls page fills the area below the tab row.</summary>
		protected override void OnLayout(LayoutEventArgs e)
		{
			base.OnLayout(e);
			if (this.SharedControlsPage != null)
				this.SharedControlsPage.Bounds = this.PageBounds;
		}
	}
}

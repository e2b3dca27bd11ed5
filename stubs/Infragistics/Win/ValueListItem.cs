// Stand-in for the vendor control library (not its code): one data value of a value list with its display text.
namespace Infragistics.Win
{
	public class ValueListItem
	{
		public object Tag { get; set; }
		private Appearance appearance;

		public ValueListItem()
		{
		}

		public ValueListItem(object dataValue)
			: this(dataValue, dataValue == null ? null : dataValue.ToString())
		{
		}

		public ValueListItem(object dataValue, string displayText)
		{
			this.DataValue = dataValue;
			this.DisplayText = displayText;
		}

		public object DataValue { get; set; }
		public string DisplayText { get; set; }

		/// <summary>The display text, else the data value as text.</summary>
		internal string TextResolved
		{
			get { return this.DisplayText ?? (this.DataValue == null ? string.Empty : this.DataValue.ToString()); }
		}
		public string ForceApplyResources { get; set; }

		/// <summary>The item's display text.</summary>
		public override string ToString()
		{
			return this.DisplayText;
		}
		private System.Windows.Forms.CheckState checkState;

		/// <summary>The collection the item was added to last.</summary>
		internal ValueListItemsCollection Collection { get; set; }

		/// <summary>Whether the item is the checked one of an option set, or checked in a checked list (a change is reported to its collection).</summary>
		public System.Windows.Forms.CheckState CheckState
		{
			get { return this.checkState; }
			set
			{
				if (this.checkState == value)
					return;
				this.checkState = value;
				if (this.Collection != null && this.Collection.ItemCheckStateChanged != null)
					this.Collection.ItemCheckStateChanged(this);
			}
		}

		/// <summary>The item's appearance, made on first use.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}

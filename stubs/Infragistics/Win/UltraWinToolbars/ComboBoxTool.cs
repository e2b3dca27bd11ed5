// Stand-in for the vendor control library (not its code): a tool with a drop-down list of values; choosing one raises the manager's ToolValueChanged.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ComboBoxTool : TextBoxTool
	{
		private int selectedIndex = -1;

		public ComboBoxTool(string key) : base(key)
		{
		}

		public DropDownStyle DropDownStyle { get; set; }

		private ValueList valueList;

		/// <summary>The tool's list of values, made on first use.</summary>
		public ValueList ValueList
		{
			get { return this.valueList ?? (this.valueList = new ValueList()); }
			set { this.valueList = value; }
		}

		/// <summary>The index of the chosen item (-1 for none); a change raises the manager's ToolValueChanged.</summary>
		public int SelectedIndex
		{
			get { return this.selectedIndex; }
			set
			{
				if (value == this.selectedIndex)
					return;
				this.selectedIndex = value;
				if (this.ToolbarsManager != null)
					this.ToolbarsManager.RaiseToolValueChanged(this);
			}
		}

		private string text;

		/// <summary>The text in the tool's edit portion (the chosen item's text until other text is set); a change raises the manager's ToolValueChanged.</summary>
		public override string Text
		{
			get
			{
				if (this.text != null)
					return this.text;
				return this.ValueList != null && this.selectedIndex >= 0 && this.selectedIndex < this.ValueList.ValueListItems.Count
					? this.ValueList.ValueListItems[this.selectedIndex].DisplayText : string.Empty;
			}
			set
			{
				if (value == this.text)
					return;
				this.text = value;
				if (this.ToolbarsManager != null)
					this.ToolbarsManager.RaiseToolValueChanged(this);
			}
		}

		/// <summary>The data value of the chosen item, null for none.</summary>
		public object Value
		{
			get
			{
				return this.ValueList != null && this.selectedIndex >= 0 && this.selectedIndex < this.ValueList.ValueListItems.Count
					? this.ValueList.ValueListItems[this.selectedIndex].DataValue : null;
			}
		}
	}
}

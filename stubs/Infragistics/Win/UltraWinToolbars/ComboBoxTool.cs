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
				// The edit portion shows the chosen item's text from now on.
				this.text = null;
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
				ComboBoxTool root = this.RootTool as ComboBoxTool;
				if (root != null)
					return root.Text;
				if (this.text != null)
					return this.text;
				return this.ValueList != null && this.selectedIndex >= 0 && this.selectedIndex < this.ValueList.ValueListItems.Count
					? this.ValueList.ValueListItems[this.selectedIndex].TextResolved : string.Empty;
			}
			set
			{
				ComboBoxTool root = this.RootTool as ComboBoxTool;
				if (root != null)
					root.Text = value;
				if (root != null || value == this.text)
					return;
				this.text = value;
				// The chosen item is the one of that text (none where no item has it); the shown combo shows the text.
				this.selectedIndex = -1;
				for (int i = 0; i < this.ValueList.ValueListItems.Count && this.selectedIndex < 0; i++)
					if (this.ValueList.ValueListItems[i].TextResolved == value)
						this.selectedIndex = i;
				System.Windows.Forms.ToolStripComboBox shown = this.ShownItem as System.Windows.Forms.ToolStripComboBox;
				if (shown != null && shown.SelectedIndex != this.selectedIndex && this.selectedIndex < shown.Items.Count)
					shown.SelectedIndex = this.selectedIndex;
				if (shown != null && shown.DropDownStyle == System.Windows.Forms.ComboBoxStyle.DropDown)
					shown.Text = value;
				if (this.ToolbarsManager != null)
					this.ToolbarsManager.RaiseToolValueChanged(this);
			}
		}

		/// <summary>An item's display text, else its data value as text.</summary>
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

// Stand-in for the vendor control library (not its code): a tool with a drop-down list of font names.
namespace Infragistics.Win.UltraWinToolbars
{
	public class FontListTool : TextBoxTool
	{
		public Infragistics.Win.DropDownStyle DropDownStyle { get; set; }
		public FontListTool(string key) : base(key)
		{
		}

		private object value;

		/// <summary>The chosen font name; a change raises the manager's ToolValueChanged.</summary>
		public object Value
		{
			get { return this.RootTool is FontListTool ? ((FontListTool)this.RootTool).Value : this.value; }
			set
			{
				if (this.RootTool is FontListTool)
					((FontListTool)this.RootTool).Value = value;
				if (Equals(value, this.value) || this.RootTool is FontListTool)
					return;
				this.value = value;
				if (this.ToolbarsManager != null)
					this.ToolbarsManager.RaiseToolValueChanged(this);
			}
		}

		/// <summary>The chosen font name as text.</summary>
		public override string Text
		{
			get { return this.value == null ? string.Empty : this.value.ToString(); }
			set { this.Value = value; }
		}
	}
}

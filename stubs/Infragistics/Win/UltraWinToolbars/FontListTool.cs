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
			get { FontListTool root = this.RootTool as FontListTool; return root != null ? root.Value : this.value; }
			set
			{
				FontListTool root = this.RootTool as FontListTool;
				if (root != null)
					root.Value = value;
				if (root != null || Equals(value, this.value))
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

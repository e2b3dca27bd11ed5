// Stand-in for the vendor control library (not its code): a button tool that stays down (checked) until clicked again or, in an option set, until another tool of the set is checked.
namespace Infragistics.Win.UltraWinToolbars
{
	public class StateButtonTool : ButtonTool
	{
		public StateButtonMenuDisplayStyle MenuDisplayStyle { get; set; }
		public StateButtonTool(string key) : base(key)
		{
		}

		public StateButtonTool(string key, string optionSetKey) : base(key)
		{
			this.OptionSetKey = optionSetKey;
		}

		private bool isChecked;

		/// <summary>Whether the button is down; checking a tool of an option set unchecks the set's other tools; a change shows where the manager shows the tool.</summary>
		public bool Checked
		{
			get { return this.isChecked; }
			set
			{
				this.isChecked = value;
				if (value && this.ToolbarsManager != null && this.OptionSetKey != null && this.ToolbarsManager.OptionSets.Exists(this.OptionSetKey))
					foreach (ToolBase other in this.ToolbarsManager.Tools)
					{
						StateButtonTool otherButton = other as StateButtonTool;
						if (otherButton != null && otherButton.Key != this.Key && otherButton.OptionSetKey == this.OptionSetKey)
							otherButton.Checked = false;
					}
				if (this.ToolbarsManager != null)
					this.ToolbarsManager.RequestRefresh();
			}
		}
		public string OptionSetKey { get; set; }
	}
}

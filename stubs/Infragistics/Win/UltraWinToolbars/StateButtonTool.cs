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

		/// <summary>Whether the button is down; a change shows where the manager shows the tool.</summary>
		public bool Checked
		{
			get { return this.isChecked; }
			set
			{
				this.isChecked = value;
				if (this.ToolbarsManager != null)
					this.ToolbarsManager.RequestRefresh();
			}
		}
		public string OptionSetKey { get; set; }
	}
}

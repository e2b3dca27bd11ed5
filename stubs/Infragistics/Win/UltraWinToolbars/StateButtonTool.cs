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

		public bool Checked { get; set; }
		public string OptionSetKey { get; set; }
	}
}

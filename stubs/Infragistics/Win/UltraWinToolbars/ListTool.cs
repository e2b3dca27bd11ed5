// Stand-in for the vendor control library (not its code): a tool that shows a list of items in a menu; clicking an item selects it and raises the manager's ToolClick.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ListTool : ToolBase
	{
		private readonly ListToolItemsCollection listToolItems = new ListToolItemsCollection();

		public ListTool(string key) : base(key)
		{
		}

		public ListToolItemsCollection ListToolItems
		{
			get { return this.listToolItems; }
		}

		/// <summary>The item clicked last.</summary>
		public ListToolItem SelectedItem { get; set; }

		public bool DisplayCheckmark { get; set; } = true;
	}
}

// Stand-in for the vendor control library (not its code): a group of a list bar, keyed by Key, holding items.
namespace Infragistics.Win.UltraWinListBar
{
	public class Group
	{
		public Group(string key, string text)
		{
			this.Key = key;
			this.Text = text;
			this.Items = new ItemsCollection(this);
		}

		public string Key { get; set; }
		public string Text { get; set; }
		public ItemsCollection Items { get; private set; }

		/// <summary>The list bar whose groups hold this group.</summary>
		public UltraListBar Control { get; internal set; }

		internal void Invalidate()
		{
			if (this.Control != null)
				this.Control.Invalidate();
		}
	}
}

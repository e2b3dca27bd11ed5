// Stand-in for the vendor control library (not its code): a group of state button tools of which one at most is checked.
namespace Infragistics.Win.UltraWinToolbars
{
	public class OptionSet
	{
		public OptionSet(string key)
		{
			this.Key = key;
			this.AllowAllUp = true;
		}

		public string Key { get; private set; }

		/// <summary>False keeps one tool of the set checked: clicking the checked tool leaves it checked.</summary>
		public bool AllowAllUp { get; set; }
	}
}

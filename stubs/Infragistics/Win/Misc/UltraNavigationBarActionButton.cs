// Stand-in for the vendor control library (not its code): a button at the right of a navigation bar.
namespace Infragistics.Win.Misc
{
	public class UltraNavigationBarActionButton
	{
		public UltraNavigationBarActionButton(string key)
		{
			this.Key = key;
		}

		public string Key { get; private set; }
		public UltraNavigationBarLocationSettings Settings { get; } = new UltraNavigationBarLocationSettings();
	}
}

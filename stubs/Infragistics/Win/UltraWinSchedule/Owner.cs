// Stand-in for the vendor control library (not its code): a person or resource whose appointments a calendar shows.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Owner
	{
		public Owner(string key, string name)
		{
			this.Key = key;
			this.Name = name;
		}

		public string Key { get; private set; }
		public string Name { get; set; }
		public bool Visible { get; set; } = true;

		public override string ToString()
		{
			return this.Name;
		}
	}
}

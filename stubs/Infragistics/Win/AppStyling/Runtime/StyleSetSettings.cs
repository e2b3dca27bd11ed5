// Stand-in for the vendor control library (not its code): a style set: the styles of its roles.
namespace Infragistics.Win.AppStyling.Runtime
{
	public class StyleSetSettings
	{
		public StyleSetSettings(string key)
		{
			this.Key = key;
		}

		public string Key { get; private set; }
		public RoleStyleSettingsCollection RoleStyles { get; } = new RoleStyleSettingsCollection();
	}
}

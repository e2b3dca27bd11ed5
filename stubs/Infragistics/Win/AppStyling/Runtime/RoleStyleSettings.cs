// Stand-in for the vendor control library (not its code): the style of one role: settings for its states.
namespace Infragistics.Win.AppStyling.Runtime
{
	public class RoleStyleSettings
	{
		public RoleStyleSettings(string roleName)
		{
			this.RoleName = roleName;
		}

		public string RoleName { get; private set; }
		public StateSettingsCollection States { get; } = new StateSettingsCollection();
	}
}

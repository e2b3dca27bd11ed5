// Stand-in for the vendor control library (not its code): the role styles of a style set, looked up by role name.
using System.Collections.Generic;

namespace Infragistics.Win.AppStyling.Runtime
{
	public class RoleStyleSettingsCollection
	{
		private readonly Dictionary<string, RoleStyleSettings> styles = new Dictionary<string, RoleStyleSettings>();

		/// <summary>The style of the role; made when asked to and missing, else null when missing.</summary>
		public RoleStyleSettings GetStyle(string roleName, bool createIfNotExists)
		{
			RoleStyleSettings style;
			if (!this.styles.TryGetValue(roleName, out style) && createIfNotExists)
				this.styles.Add(roleName, style = new RoleStyleSettings(roleName));
			return style;
		}
	}
}

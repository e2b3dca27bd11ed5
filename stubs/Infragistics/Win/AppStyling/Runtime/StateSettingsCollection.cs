// Stand-in for the vendor control library (not its code): the settings of a role style's states.
using System.Collections.Generic;

namespace Infragistics.Win.AppStyling.Runtime
{
	public class StateSettingsCollection
	{
		private readonly Dictionary<RoleState, AppearanceSettings> states = new Dictionary<RoleState, AppearanceSettings>();

		/// <summary>The settings of the state; made when asked to and missing, else null when missing.</summary>
		public AppearanceSettings GetState(RoleState state, bool createIfNotExists)
		{
			AppearanceSettings settings;
			if (!this.states.TryGetValue(state, out settings) && createIfNotExists)
				this.states.Add(state, settings = new AppearanceSettings());
			return settings;
		}
	}
}

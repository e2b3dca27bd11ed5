// Stand-in for the vendor control library (not its code): the application styling role of a component.
using System.ComponentModel;

namespace Infragistics.Win.AppStyling
{
	public abstract class ComponentRole
	{
		private readonly Component component;
		private readonly string roleName;

		protected ComponentRole(Component component, string roleName)
		{
			this.component = component;
			this.roleName = roleName;
		}

		public Component Component
		{
			get { return this.component; }
		}

		public string RoleName
		{
			get { return this.roleName; }
		}

		// How many resolved property values the role caches.
		protected int PropertiesCacheCount { get; set; }

		protected virtual string[] GetRoleNames()
		{
			return new string[0];
		}

		// Called when the application style changes.
		protected virtual void OnStyleChanged()
		{
		}

		// The object that style change notifications are marshalled to, if any.
		protected virtual ISynchronizeInvoke SynchronizingObject
		{
			get { return null; }
		}
	}
}

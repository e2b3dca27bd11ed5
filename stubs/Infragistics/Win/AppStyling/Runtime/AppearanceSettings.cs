// Stand-in for the vendor control library (not its code): the appearance a role style gives one state.
namespace Infragistics.Win.AppStyling.Runtime
{
	public class AppearanceSettings
	{
		private Appearance appearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}

// Stand-in for the vendor control library (not its code): the settings of a ribbon group.
namespace Infragistics.Win.UltraWinToolbars
{
	public class RibbonGroupSettings
	{
		private Appearance collapsedAppearance;

		public DefaultableBoolean CanCollapse { get; set; }

		/// <summary>The appearance of the group when collapsed, made on first use.</summary>
		public Appearance CollapsedAppearance
		{
			get { return this.collapsedAppearance ?? (this.collapsedAppearance = new Appearance()); }
			set { this.collapsedAppearance = value; }
		}
	}
}

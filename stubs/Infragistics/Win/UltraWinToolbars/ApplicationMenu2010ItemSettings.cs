// Stand-in for the vendor control library (not its code): the settings of a part of the ribbon's full-window application menu.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ApplicationMenu2010ItemSettings
	{
		private Appearance appearance;

		/// <summary>The part's appearance, made on first use.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}

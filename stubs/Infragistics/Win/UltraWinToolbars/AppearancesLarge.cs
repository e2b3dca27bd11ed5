// Stand-in for the vendor control library (not its code): the large-image appearance of a tool.
namespace Infragistics.Win.UltraWinToolbars
{
	public class AppearancesLarge
	{
		private Appearance appearance;

		/// <summary>The appearance, made on first use.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}

// Stand-in for the vendor control library (not its code): the grid's box of add-row buttons, one for each band.
namespace Infragistics.Win.UltraWinGrid
{
	public class AddNewBox
	{
		/// <summary>The box is hidden until a caller shows it.</summary>
		public bool Hidden { get; set; } = true;
		public string Prompt { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
	}
}

// Stand-in for the vendor control library (not its code): the colors of the Office 2010 look, shared by all controls.
namespace Infragistics.Win
{
	public static class Office2010ColorTable
	{
		/// <summary>The scheme all controls drawn in the Office 2010 look use (the ribbon of the Office 2010 style is tinted by it).</summary>
		public static Office2010ColorScheme ColorScheme { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): the colors of the Office 2013 look, shared by all controls.
namespace Infragistics.Win
{
	public static class Office2013ColorTable
	{
		/// <summary>The scheme all controls drawn in the Office 2013 look use (kept as set; the stand-in draws nothing with it).</summary>
		public static Office2013ColorScheme ColorScheme { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): common report fonts.
namespace Infragistics.Documents.Reports.Graphics
{
	public static class Fonts
	{
		public static Font Arial
		{
			get { return new Font("Arial", 10); }
		}
	}
}

// Stand-in for the vendor control library (not its code): the font settings of an appearance.
namespace Infragistics.Win
{
	public class FontData
	{
		public string Name { get; set; }
		public float SizeInPoints { get; set; }
		public string BoldAsString { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): cached drawing objects.
namespace Infragistics.Win
{
	public class DrawCache
	{
		public enum PenType
		{
			Default,
		}
	}
}

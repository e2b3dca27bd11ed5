// Stand-in for the vendor control library (not its code): a primitive that changes the drawing state (clip) for the primitives after it.
namespace Infragistics.UltraChart.Core.Primitives
{
	public class GraphicsContext : Primitive
	{
		public bool ClipReset { get; private set; }

		public void ResetClip()
		{
			this.ClipReset = true;
		}
	}
}

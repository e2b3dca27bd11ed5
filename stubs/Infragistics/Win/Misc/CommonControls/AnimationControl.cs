// Stand-in for the vendor control library (not its code): plays an AVI animation (the stand-in keeps its settings and plays none).
using System.Windows.Forms;

namespace Infragistics.Win.Misc.CommonControls
{
	public class AnimationControl : Control
	{
		public AnimationType AnimationSource { get; set; }
	}
}

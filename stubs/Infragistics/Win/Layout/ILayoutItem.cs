// Stand-in for the vendor control library (not its code): an item a layout manager places.
using System.Drawing;

namespace Infragistics.Win.Layout
{
	public interface ILayoutItem
	{
		bool IsVisible { get; }
		Size MinimumSize { get; }
		Size PreferredSize { get; }
	}
}

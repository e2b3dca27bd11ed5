// Stand-in for the vendor control library (not its code): the primitives a chart draws, in drawing order.
using System.Collections.ObjectModel;
using Infragistics.UltraChart.Core.Primitives;

namespace Infragistics.UltraChart.Core
{
	public class SceneGraph : Collection<Primitive>
	{
	}
}

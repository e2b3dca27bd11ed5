// Stand-in for the vendor control library (not its code): an annotation that draws itself into a chart's scene.
using System.Drawing;
using Infragistics.UltraChart.Core;
using Infragistics.UltraChart.Core.Primitives;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public interface IAnnotation
	{
		Location Location { get; set; }

		void RenderAnnotation(SceneGraph scene, Point renderPoint);

		void RenderAnnotation(SceneGraph scene, Primitive parent);
	}
}

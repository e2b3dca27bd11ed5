// Stand-in for the vendor control library (not its code): an object that supplies the tooltip of an element.
using System;

namespace Infragistics.Win
{
	public interface IToolTipItem
	{
		ToolTipInfo GetToolTipInfo(System.Drawing.Point mousePosition, UIElement element, UIElement previousToolTipElement, ToolTipInfo toolTipInfoDefault);
	}
}

// Stand-in for the vendor control library (not its code): a tool that drops down a color picker (the standard color dialog here) and keeps the color picked.
using System.Drawing;

namespace Infragistics.Win.UltraWinToolbars
{
	public class PopupColorPickerTool : ToolBase
	{
		public PopupColorPickerTool(string key) : base(key)
		{
		}

		public Color SelectedColor { get; set; }
		public DropDownArrowStyle DropDownArrowStyle { get; set; }
		public Color ReplaceableColor { get; set; }
	}
}

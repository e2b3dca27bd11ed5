// Stand-in for the vendor control library (not its code): the widths of an element's border on each side.
namespace Infragistics.Win
{
	public struct UIElementBorderWidths
	{
		public UIElementBorderWidths(int left, int top, int right, int bottom)
		{
			this.Left = left;
			this.Top = top;
			this.Right = right;
			this.Bottom = bottom;
		}

		public int Left;
		public int Top;
		public int Right;
		public int Bottom;
	}
}

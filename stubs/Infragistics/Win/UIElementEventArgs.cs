// Stand-in for the vendor control library (not its code): data of an event about one element of a control.
using System;

namespace Infragistics.Win
{
	public class UIElementEventArgs : EventArgs
	{
		public UIElementEventArgs(UIElement element)
		{
			this.Element = element;
		}

		public UIElement Element { get; private set; }
	}
}

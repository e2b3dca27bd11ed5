// Stand-in for the vendor control library (not its code): data for a click on an embeddable editor's element.
using System;

namespace Infragistics.Win
{
	public class EmbeddableClickEventArgs : EventArgs
	{
		public enum EmbeddableElementType
		{
			Main,
			Text,
			Button,
		}

		public EmbeddableClickEventArgs(EmbeddableElementType elementType)
		{
			this.ElementType = elementType;
		}

		public EmbeddableElementType ElementType { get; private set; }
		public bool EatMessage { get; set; }
		public bool NotifyParentElement { get; set; }
	}
}

// Stand-in for the vendor control library (not its code): data for a mouse press on an embeddable editor's element.
using System.Windows.Forms;

namespace Infragistics.Win
{
	public class EmbeddableMouseDownEventArgs : EmbeddableClickEventArgs
	{
		public EmbeddableMouseDownEventArgs(EmbeddableElementType elementType, MouseEventArgs mouseArgs) : base(elementType)
		{
			this.MouseArgs = mouseArgs;
		}

		public MouseEventArgs MouseArgs { get; private set; }
	}
}

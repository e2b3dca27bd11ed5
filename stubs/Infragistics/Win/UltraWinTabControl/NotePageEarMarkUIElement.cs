// Stand-in for the vendor control library (not its code): the folded-corner image of a note-page tab control.
using System.Drawing;

namespace Infragistics.Win.UltraWinTabControl
{
	public class NotePageEarMarkUIElement : UIElement
	{
		public NotePageEarMarkUIElement(UIElement parent, UltraTabControlBase tabControl, bool isLeft) : base(parent)
		{
			this.IsLeft = isLeft;
		}

		public bool IsLeft { get; private set; }
		public Image Image { get; set; }
	}
}

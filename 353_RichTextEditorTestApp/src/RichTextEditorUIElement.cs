using System;
using System.Drawing;

namespace Infragistics.Win.EmbeddableEditors
{
	/// <summary>
	/// The element a RichTextEditor shows a value in: it draws the owner's value as rich text inside its borders.
	/// </summary>
	public class RichTextEditorUIElement : EmbeddableUIElementBase
	{
		public RichTextEditorUIElement(UIElement parentElement, EmbeddableEditorOwnerBase owner, EmbeddableEditorBase editor, object ownerContext)
			: base(parentElement, owner, editor, ownerContext, true, true, true, false)
		{
		}

		protected override void DrawForeground(ref UIElementDrawParams drawParams)
		{
			((RichTextEditor)this.Editor).DrawValue(drawParams.Graphics, this.RectInsideBorders, this.Owner.GetValue(this.OwnerContext));
		}
	}
}

// Stand-in for the vendor control library (not its code): the base of the buttons an editor shows beside its text.
using System;

namespace Infragistics.Win.UltraWinEditors
{
	public class EditorButtonBase : Infragistics.Shared.KeyedSubObjectBase
	{
		/// <summary>The control the button belongs to (set when it is added to the control's ButtonsLeft or ButtonsRight).</summary>
		internal IEditorButtonOwner Owner { get; set; }

		/// <summary>The editor of the control the button belongs to (null before it belongs to one).</summary>
		public EmbeddableEditorBase Editor
		{
			get { return this.Owner != null ? this.Owner.ButtonEditor : null; }
		}
	}
}

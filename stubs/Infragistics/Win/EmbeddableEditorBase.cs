// Stand-in for the vendor control library (not its code): the base of the editors embedded in grid cells and headers.
using System;

namespace Infragistics.Win
{
	public abstract class EmbeddableEditorBase
	{
		/// <summary>The stand-in editors take every type.</summary>
		public virtual bool CanEditType(Type type)
		{
			return true;
		}

		public bool IsInEditMode
		{
			get { return this.ElementBeingEdited != null; }
		}

		public EmbeddableUIElementBase ElementBeingEdited { get; protected set; }
	}
}

// Stand-in for the vendor control library (not its code): the element an embeddable editor shows a value in.
namespace Infragistics.Win
{
	public abstract class EmbeddableUIElementBase : UIElement
	{
		protected EmbeddableUIElementBase(UIElement parent, object ownerContext) : base(parent)
		{
			this.OwnerContext = ownerContext;
		}

		/// <summary>The flags are kept as given; the stand-in draws no edit parts of its own.</summary>
		protected EmbeddableUIElementBase(UIElement parent, EmbeddableEditorOwnerBase owner, EmbeddableEditorBase editor, object ownerContext, bool includeEditElements, bool reserveSpaceForEditElements, bool drawOuterBorders, bool isToolTip) : base(parent)
		{
			this.Owner = owner;
			this.Editor = editor;
			this.OwnerContext = ownerContext;
		}

		public object OwnerContext { get; private set; }
		public EmbeddableEditorOwnerBase Owner { get; private set; }
		public EmbeddableEditorBase Editor { get; private set; }

		/// <summary>Whether the element draws hot-tracked: the mouse pointer is over it.</summary>
		public bool IsHotTracking
		{
			get { return this.IsMouseOverElement; }
		}
	}
}

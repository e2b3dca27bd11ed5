// Stand-in for the vendor control library (not its code): the element an embeddable editor shows a value in.
namespace Infragistics.Win
{
	public abstract class EmbeddableUIElementBase : UIElement
	{
		protected EmbeddableUIElementBase(UIElement parent, object ownerContext) : base(parent)
		{
			this.OwnerContext = ownerContext;
		}

		public object OwnerContext { get; private set; }
	}
}

// Stand-in for the vendor control library (not its code): what an editor is asked to size (its owner and the owner's context).
namespace Infragistics.Win
{
	public struct EditorSizeInfo
	{
		public EditorSizeInfo(EmbeddableEditorOwnerBase owner, object ownerContext)
		{
			this.Owner = owner;
			this.OwnerContext = ownerContext;
		}

		public EmbeddableEditorOwnerBase Owner { get; private set; }
		public object OwnerContext { get; private set; }
	}
}

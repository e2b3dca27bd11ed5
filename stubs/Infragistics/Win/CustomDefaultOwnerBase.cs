// Stand-in for the vendor control library (not its code): a base for owners that supply an editor's default settings (mask, prompt and pad characters).
namespace Infragistics.Win
{
	public abstract class CustomDefaultOwnerBase : EmbeddableEditorOwnerBase
	{
	}
}

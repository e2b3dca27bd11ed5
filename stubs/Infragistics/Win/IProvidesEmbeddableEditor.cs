// Stand-in for the vendor control library (not its code): a component that supplies an embeddable editor.
namespace Infragistics.Win
{
	public interface IProvidesEmbeddableEditor
	{
		EmbeddableEditorBase Editor { get; }
	}
}

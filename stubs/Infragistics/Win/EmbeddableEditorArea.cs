// Stand-in for the vendor control library (not its code): the part of an embeddable editor an appearance is asked for.
namespace Infragistics.Win
{
	public enum EmbeddableEditorArea
	{
		Default,
		Text,
		Editor,
		Value,
	}
}

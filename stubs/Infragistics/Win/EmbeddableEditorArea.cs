// Stand-in for the vendor control library (not its code): the part of an embeddable editor an appearance is asked for.
namespace Infragistics.Win
{
	public enum EmbeddableEditorArea
	{
		Default,
		Text,
		// 392's header element asks for area 8, which its editor owner answers as Editor with the "header" custom area.
		Editor = 8,
		Value,
	}
}

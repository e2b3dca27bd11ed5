// Stand-in for the vendor control library (not its code): the look of an embeddable editor's element.
namespace Infragistics.Win
{
	public enum EmbeddableElementDisplayStyle
	{
		Default,
		VisualStudio2005,
		Standard,
		Office2000,
		OfficeXP,
		Office2010,
		Office2003,
	}
}

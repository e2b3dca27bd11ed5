// Stand-in for the vendor control library (not its code): the look of an embeddable editor's element.
namespace Infragistics.Win
{
	public enum EmbeddableElementDisplayStyle
	{
		Default,
		// 116 fills its Display style list with 1, 2, 3 and 5 where 115 lists these four by name.
		Standard = 1,
		Office2000 = 2,
		OfficeXP = 3,
		VisualStudio2005 = 5,
		Office2010,
		Office2003,
	}
}

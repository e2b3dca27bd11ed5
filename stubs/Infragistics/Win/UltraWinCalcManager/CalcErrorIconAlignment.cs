// Stand-in for the vendor control library (not its code): where a control's formula error icon goes.
namespace Infragistics.Win.UltraWinCalcManager
{
	public enum CalcErrorIconAlignment
	{
		Default,
		BottomLeft,
		BottomRight,
		MiddleLeft,
		MiddleRight,
		TopLeft,
		TopRight
	}
}

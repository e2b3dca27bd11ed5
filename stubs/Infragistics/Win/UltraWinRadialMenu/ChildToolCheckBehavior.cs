// Stand-in for the vendor control library (not its code): how checking a child tool affects its siblings.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public enum ChildToolCheckBehavior
	{
		Default,
		None,
		Triggerable,
		SpecifiedTool,
		AlwaysOn,
		RadioButton,
		SingleChildToolCheck,
		RadioCheck,
	}
}

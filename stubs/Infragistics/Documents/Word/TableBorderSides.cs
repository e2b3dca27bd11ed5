// Stand-in for the vendor control library (not its code): which sides of a Word table or cell have borders.
namespace Infragistics.Documents.Word
{
	[System.Flags]
	public enum TableBorderSides
	{
		None = 0,
		Top = 1,
		Left = 2,
		Bottom = 4,
		Right = 8,
		All = Top | Left | Bottom | Right
	}
}

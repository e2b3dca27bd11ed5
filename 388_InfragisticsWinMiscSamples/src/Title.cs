namespace Infragistics.Win.Misc.Samples
{
	/// <summary>The title shown before a person's name (the program's enum, as in the VB twin 121's Enums.vb).</summary>
	public enum Title
	{
		Mr,
		Mrs,
		Ms,
		Miss,
		Dr
	}
}

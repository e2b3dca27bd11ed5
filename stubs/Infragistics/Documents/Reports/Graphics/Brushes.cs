// Stand-in for the vendor control library (not its code): the predefined brushes of named colours.
namespace Infragistics.Documents.Reports.Graphics
{
	public static class Brushes
	{
		/// <summary>A solid brush of the named colour; null for a name that is no known colour.</summary>
		public static SolidColorBrush GetBrush(string name)
		{
			System.Drawing.Color color = System.Drawing.Color.FromName(name);
			return color.IsKnownColor ? new SolidColorBrush(new Color(color)) : null;
		}
	}
}

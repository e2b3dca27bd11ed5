// Stand-in for the vendor control library (not its code): the predefined brushes of named colours.
namespace Infragistics.Documents.Reports.Graphics
{
	public static class Brushes
	{
		/// <summary>A solid brush of the named colour; null for a name that is no known colour.</summary>
		public static SolidColorBrush Black { get { return new SolidColorBrush(new Color(System.Drawing.Color.Black)); } }
		public static SolidColorBrush BlueViolet { get { return new SolidColorBrush(new Color(System.Drawing.Color.BlueViolet)); } }
		public static SolidColorBrush BurlyWood { get { return new SolidColorBrush(new Color(System.Drawing.Color.BurlyWood)); } }
		public static SolidColorBrush DarkBlue { get { return new SolidColorBrush(new Color(System.Drawing.Color.DarkBlue)); } }
		public static SolidColorBrush DarkGreen { get { return new SolidColorBrush(new Color(System.Drawing.Color.DarkGreen)); } }
		public static SolidColorBrush DarkTurquoise { get { return new SolidColorBrush(new Color(System.Drawing.Color.DarkTurquoise)); } }
		public static SolidColorBrush Gold { get { return new SolidColorBrush(new Color(System.Drawing.Color.Gold)); } }
		public static SolidColorBrush Ivory { get { return new SolidColorBrush(new Color(System.Drawing.Color.Ivory)); } }
		public static SolidColorBrush Lavender { get { return new SolidColorBrush(new Color(System.Drawing.Color.Lavender)); } }
		public static SolidColorBrush LightSeaGreen { get { return new SolidColorBrush(new Color(System.Drawing.Color.LightSeaGreen)); } }
		public static SolidColorBrush LightSkyBlue { get { return new SolidColorBrush(new Color(System.Drawing.Color.LightSkyBlue)); } }
		public static SolidColorBrush LightYellow { get { return new SolidColorBrush(new Color(System.Drawing.Color.LightYellow)); } }
		public static SolidColorBrush Red { get { return new SolidColorBrush(new Color(System.Drawing.Color.Red)); } }
		public static SolidColorBrush Wheat { get { return new SolidColorBrush(new Color(System.Drawing.Color.Wheat)); } }
		public static SolidColorBrush White { get { return new SolidColorBrush(new Color(System.Drawing.Color.White)); } }

		public static SolidColorBrush GetBrush(string name)
		{
			System.Drawing.Color color = System.Drawing.Color.FromName(name);
			return color.IsKnownColor ? new SolidColorBrush(new Color(color)) : null;
		}
	}
}

// Stand-in for the vendor control library (not its code): named report colours.
namespace Infragistics.Documents.Reports.Graphics
{
	public static class Colors
	{
		public static Color Black { get { return new Color(System.Drawing.Color.Black); } }
		public static Color White { get { return new Color(System.Drawing.Color.White); } }
		public static Color Red { get { return new Color(System.Drawing.Color.Red); } }
		public static Color Green { get { return new Color(System.Drawing.Color.Green); } }
		public static Color Blue { get { return new Color(System.Drawing.Color.Blue); } }
		public static Color DarkBlue { get { return new Color(System.Drawing.Color.DarkBlue); } }
		public static Color Yellow { get { return new Color(System.Drawing.Color.Yellow); } }
		public static Color Lavender { get { return new Color(System.Drawing.Color.Lavender); } }
		public static Color Orange { get { return new Color(System.Drawing.Color.Orange); } }
		public static Color Goldenrod { get { return new Color(System.Drawing.Color.Goldenrod); } }
		public static Color DarkOrchid { get { return new Color(System.Drawing.Color.DarkOrchid); } }
		public static Color Gray { get { return new Color(System.Drawing.Color.Gray); } }
		public static Color LightGray { get { return new Color(System.Drawing.Color.LightGray); } }
		public static Color DarkGreen { get { return new Color(System.Drawing.Color.DarkGreen); } }
		public static Color Snow { get { return new Color(System.Drawing.Color.Snow); } }
		public static Color Wheat { get { return new Color(System.Drawing.Color.Wheat); } }
		public static Color Navy { get { return new Color(System.Drawing.Color.Navy); } }
	}
}

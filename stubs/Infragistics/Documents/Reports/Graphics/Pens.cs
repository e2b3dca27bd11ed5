// Stand-in for the vendor control library (not its code): named report pens.
namespace Infragistics.Documents.Reports.Graphics
{
	public static class Pens
	{
		public static Pen Black { get { return new Pen(Colors.Black); } }
		public static Pen Blue { get { return new Pen(Colors.Blue); } }
		public static Pen DarkBlue { get { return new Pen(Colors.DarkBlue); } }
		public static Pen Red { get { return new Pen(Colors.Red); } }
		public static Pen Green { get { return new Pen(Colors.Green); } }
		public static Pen Gray { get { return new Pen(Colors.Gray); } }
	}
}

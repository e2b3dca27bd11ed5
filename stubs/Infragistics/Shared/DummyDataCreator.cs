// Stand-in for the vendor control library (not its code): makes random values for sample data.
using System;
using System.Drawing;

namespace Infragistics.Shared
{
	public static class DummyDataCreator
	{
		private static readonly Random random = new Random();

		public static Color RandomColor()
		{
			return Color.FromArgb(random.Next(256), random.Next(256), random.Next(256));
		}
	}
}

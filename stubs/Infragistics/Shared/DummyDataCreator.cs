// Stand-in for the vendor control library (not its code): makes random values for sample data.
using System;
using System.Drawing;

namespace Infragistics.Shared
{
	public static class DummyDataCreator
	{
		private static readonly Random random = new Random();

		/// <summary>A table of rowCount rows with one column a type (Column 1, Column 2, ...), each cell a random value of its type.</summary>
		public static System.Data.DataTable GetData(int rowCount, Type[] columnTypes)
		{
			System.Data.DataTable table = new System.Data.DataTable();
			for (int i = 0; i < columnTypes.Length; i++)
				table.Columns.Add("Column " + (i + 1), columnTypes[i]);
			for (int row = 0; row < rowCount; row++)
			{
				object[] values = new object[columnTypes.Length];
				for (int i = 0; i < columnTypes.Length; i++)
					values[i] = RandomValue(columnTypes[i]);
				table.Rows.Add(values);
			}
			return table;
		}

		private static object RandomValue(Type type)
		{
			if (type == typeof(int))
				return random.Next(100);
			if (type == typeof(double) || type == typeof(decimal))
				return Convert.ChangeType(Math.Round(random.NextDouble() * 100, 2), type);
			if (type == typeof(bool))
				return random.Next(2) == 1;
			if (type == typeof(DateTime))
				return DateTime.Today.AddDays(random.Next(365));
			return "Item " + random.Next(100);
		}

		public static bool RandomBool()
		{
			return random.Next(2) == 1;
		}

		/// <summary>A whole number from min to max, both included.</summary>
		public static int RandomInt(int min, int max)
		{
			return random.Next(min, max + 1);
		}

		public static decimal RandomDecimal()
		{
			return (decimal)Math.Round(random.NextDouble() * 100, 2);
		}

		/// <summary>A day within a year of today.</summary>
		public static DateTime RandomDate()
		{
			return DateTime.Today.AddDays(random.Next(-365, 366));
		}

		/// <summary>A small bitmap with the text drawn on it.</summary>
		public static Bitmap GetTextBitmap(string text)
		{
			Bitmap bitmap = new Bitmap(24, 16);
			using (Graphics graphics = Graphics.FromImage(bitmap))
			{
				graphics.Clear(Color.White);
				graphics.DrawString(text, SystemFonts.DefaultFont, Brushes.Black, 2, 1);
			}
			return bitmap;
		}

		public static Color RandomColor()
		{
			return Color.FromArgb(random.Next(256), random.Next(256), random.Next(256));
		}
	}
}

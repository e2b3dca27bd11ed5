// Stand-in for the vendor control library (not its code): the width rules that its tab strips share for their sizing styles (justified, size to fit).
using System;

namespace Infragistics.Win.UltraWinTabs
{
	internal static class TabWidths
	{
		/// <summary>Grows the count widths from start by the same amount, or reduces them in proportion to their widths (none below min), so that
		/// together they take up room.</summary>
		public static void Fill(int[] widths, int start, int count, int room, int min)
		{
			int sum = 0;
			for (int i = start; i < start + count; i++)
				sum += widths[i];
			bool grow = room >= sum;
			// Grown, change is what each gains; reduced, it is the total the widths are scaled to.
			Func<int, int, int> sized = (width, change) => grow ? width + change : Math.Max(min, (int)((long)width * change / Math.Max(1, sum)));
			Func<int, int> total = change =>
			{
				int all = 0;
				for (int i = start; i < start + count; i++)
					all += sized(widths[i], change);
				return all;
			};
			// The largest change whose total still fits, then the pixels left over one each from the first tab on.
			int low = 0, high = total(0) > room ? 0 : Math.Max(room, sum);
			while (low < high)
			{
				int middle = low + (high - low + 1) / 2;
				if (total(middle) <= room)
					low = middle;
				else
					high = middle - 1;
			}
			int left = room - total(low);
			for (int i = start; i < start + count; i++)
				widths[i] = sized(widths[i], low) + (left-- > 0 ? 1 : 0);
		}

		/// <summary>Reduces the widths in proportion, only where together they are wider than room, so that all are in view.</summary>
		public static void Justify(int[] widths, int room, int min)
		{
			int sum = 0;
			foreach (int width in widths)
				sum += width;
			if (sum > room)
				Fill(widths, 0, widths.Length, room, min);
		}
	}
}

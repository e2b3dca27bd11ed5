// Stand-in for the vendor control library (not its code): the width rules that its tab strips share for their sizing styles (justified, size to fit).
using System;

namespace Infragistics.Win.UltraWinTabs
{
	internal static class TabWidths
	{
		/// <summary>Grows or reduces the count widths from start by the same amount (none below min) so that together they take up room.</summary>
		public static void Fill(int[] widths, int start, int count, int room, int min)
		{
			int largest = 0;
			for (int i = start; i < start + count; i++)
				largest = Math.Max(largest, widths[i]);
			Func<int, int> total = change =>
			{
				int sum = 0;
				for (int i = start; i < start + count; i++)
					sum += Math.Max(min, widths[i] + change);
				return sum;
			};
			// The largest change whose total still fits, then the pixels left over one each from the first tab on.
			int low = -largest, high = Math.Max(room, 0);
			if (total(low) > room)
				high = low;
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
				widths[i] = Math.Max(min, widths[i] + low) + (left-- > 0 ? 1 : 0);
		}

		/// <summary>Reduces the widths evenly, only where together they are wider than room, so that all are in view.</summary>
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

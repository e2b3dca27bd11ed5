// Stand-in for the vendor control library (not its code): reads a date mask ("{LOC}mm/dd/yyyy hh:mm:ss tt") as a .NET date format.
using System.Globalization;
using System.Text;

namespace Infragistics.Win
{
	internal static class DateMask
	{
		/// <summary>
		/// The .NET custom date format that shows dates as the mask lays them out: mm (month, minutes after an hour), dd, yyyy, hh
		/// (12-hour with tt, else 24-hour), ss and tt; '/' and ':' are the culture's separators. A {LOC} mask puts the day, month and
		/// year in the culture's order. Null where the mask holds no date or time part.
		/// </summary>
		public static string ToFormat(string mask)
		{
			if (string.IsNullOrEmpty(mask))
				return null;
			bool local = mask.StartsWith("{LOC}", System.StringComparison.OrdinalIgnoreCase);
			if (local)
				mask = mask.Substring(5);
			bool twelveHour = mask.IndexOf('t') >= 0;
			StringBuilder format = new StringBuilder();
			bool any = false, afterHour = false;
			for (int i = 0; i < mask.Length;)
			{
				char c = mask[i];
				// A backslash makes the next character a literal.
				if (c == '\\' && i + 1 < mask.Length)
				{
					format.Append("\\" + mask[i + 1]);
					i += 2;
					continue;
				}
				int run = 1;
				while (i + run < mask.Length && mask[i + run] == c)
					run++;
				string token = mask.Substring(i, run);
				i += run;
				switch (c)
				{
					case 'm':
						format.Append(afterHour ? token : token.ToUpperInvariant());
						any = true;
						break;
					case 'd':
					case 'y':
					case 's':
					case 't':
						format.Append(token);
						any = true;
						break;
					case 'h':
						format.Append(twelveHour ? token : token.ToUpperInvariant());
						afterHour = true;
						any = true;
						break;
					case '/':
					case ':':
						format.Append(token);
						break;
					default:
						foreach (char literal in token)
							format.Append(char.IsWhiteSpace(literal) ? literal.ToString() : "\\" + literal);
						break;
				}
			}
			if (!any)
				return null;
			string result = format.ToString();
			return local ? InCultureOrder(result) : result;
		}

		/// <summary>The format with its first day/month/year group (as "MM/dd/yyyy") in the order of the culture's short date pattern.</summary>
		private static string InCultureOrder(string format)
		{
			System.Text.RegularExpressions.Match group = System.Text.RegularExpressions.Regex.Match(format, @"([Mdy]+)/([Mdy]+)/([Mdy]+)");
			if (!group.Success)
				return format;
			string order = System.Text.RegularExpressions.Regex.Replace(CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern, "[^Mdy]", string.Empty);
			string[] parts = { group.Groups[1].Value, group.Groups[2].Value, group.Groups[3].Value };
			System.Collections.Generic.List<string> ordered = new System.Collections.Generic.List<string>();
			foreach (char letter in order)
				foreach (string part in parts)
					if (part[0] == letter && !ordered.Contains(part))
						ordered.Add(part);
			if (ordered.Count != 3)
				return format;
			return format.Substring(0, group.Index) + string.Join("/", ordered) + format.Substring(group.Index + group.Length);
		}
	}
}

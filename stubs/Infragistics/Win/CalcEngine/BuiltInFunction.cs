// Stand-in for the vendor control library (not its code): a function of the calculation engine's own library, by its name and category (what the formula builder lists); formulas calling it are evaluated by the engine (ClosedXML's Excel formula engine), not by this class.
using System.Collections.Generic;

namespace Infragistics.Win.CalcEngine
{
	internal class BuiltInFunction : UltraCalcFunction
	{
		private readonly string name;
		private readonly string category;

		private BuiltInFunction(string name, string category)
		{
			this.name = name;
			this.category = category;
		}

		public override string Name
		{
			get { return this.name; }
		}

		public override string Category
		{
			get { return this.category; }
		}

		/// <summary>The library's functions, by category.</summary>
		internal static IEnumerable<BuiltInFunction> All
		{
			get
			{
				string[][] library =
				{
					new[] { "DateAndTime", "DATE", "DAY", "HOUR", "MINUTE", "MONTH", "NOW", "SECOND", "TIME", "TODAY", "WEEKDAY", "YEAR" },
					new[] { "Financial", "FV", "NPER", "PMT", "PV", "RATE" },
					new[] { "Information", "ISBLANK", "ISERROR", "ISEVEN", "ISNUMBER", "ISODD", "ISTEXT" },
					new[] { "Logical", "AND", "FALSE", "IF", "NOT", "OR", "TRUE" },
					new[] { "Math", "ABS", "CEILING", "COS", "EXP", "FLOOR", "INT", "LN", "LOG", "LOG10", "MOD", "PI", "POWER", "PRODUCT", "RAND", "ROUND", "ROUNDDOWN", "ROUNDUP", "SIGN", "SIN", "SQRT", "SUM", "TAN", "TRUNC" },
					new[] { "Statistical", "AVERAGE", "COUNT", "COUNTA", "MAX", "MEDIAN", "MIN", "STDEV", "VAR" },
					new[] { "TextAndData", "CHAR", "CODE", "CONCATENATE", "FIND", "LEFT", "LEN", "LOWER", "MID", "PROPER", "REPLACE", "RIGHT", "TRIM", "UPPER", "VALUE" },
				};
				foreach (string[] functions in library)
					for (int i = 1; i < functions.Length; i++)
						yield return new BuiltInFunction(functions[i], functions[0]);
			}
		}
	}
}

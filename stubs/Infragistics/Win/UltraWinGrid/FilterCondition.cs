// Stand-in for the vendor control library (not its code): one condition of a column filter (its column, operator and operand).
using System;
namespace Infragistics.Win.UltraWinGrid
{
	public class FilterCondition
	{
		public FilterCondition(UltraGridColumn column, object compareValue)
		{
			this.Column = column;
			this.CompareValue = compareValue;
		}

		public FilterCondition(UltraGridColumn column, FilterComparisionOperator comparisionOperator, object compareValue)
		{
			this.Column = column;
			this.ComparisionOperator = comparisionOperator;
			this.CompareValue = compareValue;
		}

		protected FilterCondition()
		{
		}

		public FilterCondition(FilterComparisionOperator comparisionOperator, object compareValue)
		{
			this.ComparisionOperator = comparisionOperator;
			this.CompareValue = compareValue;
		}

		public FilterComparisionOperator ComparisionOperator { get; set; }

		/// <summary>Whether the row's value in the column passes this condition: equality and order compare numbers, dates and text (text without case); Like takes * and ? wildcards, Match a regular expression, the Not/DoesNot operators pass what theirs refuse; Custom leaves the decision to derived conditions.</summary>
		public virtual bool MeetsCriteria(UltraGridRow row)
		{
			UltraGridColumn column = this.Column ?? this.OwnerColumn;
			if (row == null || column == null || this.ComparisionOperator == FilterComparisionOperator.Custom)
				return true;
			return Matches(row.Cells[column].Value, this.ComparisionOperator, this.CompareValue);
		}

		/// <summary>The column of the filter whose conditions hold this one (for a condition made without a column).</summary>
		internal UltraGridColumn OwnerColumn { get; set; }

		internal static bool Matches(object value, FilterComparisionOperator op, object compareValue)
		{
			bool valueEmpty = value == null || value is DBNull;
			if (compareValue == null || compareValue is DBNull)
				return op == FilterComparisionOperator.NotEquals ? !valueEmpty : op != FilterComparisionOperator.Equals || valueEmpty;
			string text = valueEmpty ? string.Empty : value.ToString();
			string compareText = compareValue.ToString();
			switch (op)
			{
				case FilterComparisionOperator.NotLike:
					return !Matches(value, FilterComparisionOperator.Like, compareValue);
				case FilterComparisionOperator.DoesNotMatch:
					return !Matches(value, FilterComparisionOperator.Match, compareValue);
				case FilterComparisionOperator.DoesNotStartWith:
					return !Matches(value, FilterComparisionOperator.StartsWith, compareValue);
				case FilterComparisionOperator.DoesNotEndWith:
					return !Matches(value, FilterComparisionOperator.EndsWith, compareValue);
				case FilterComparisionOperator.DoesNotContain:
					return !Matches(value, FilterComparisionOperator.Contains, compareValue);
				case FilterComparisionOperator.Contains:
					return text.IndexOf(compareText, StringComparison.OrdinalIgnoreCase) >= 0;
				case FilterComparisionOperator.StartsWith:
					return text.StartsWith(compareText, StringComparison.OrdinalIgnoreCase);
				case FilterComparisionOperator.EndsWith:
					return text.EndsWith(compareText, StringComparison.OrdinalIgnoreCase);
				case FilterComparisionOperator.Like:
					return System.Text.RegularExpressions.Regex.IsMatch(text, "^" + System.Text.RegularExpressions.Regex.Escape(compareText).Replace("\\*", ".*").Replace("\\?", ".") + "$", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
				case FilterComparisionOperator.Match:
					return System.Text.RegularExpressions.Regex.IsMatch(text, compareText);
			}
			int order = valueEmpty ? -1 : Compare(value, compareValue);
			switch (op)
			{
				case FilterComparisionOperator.Equals: return !valueEmpty && order == 0;
				case FilterComparisionOperator.NotEquals: return valueEmpty || order != 0;
				case FilterComparisionOperator.LessThan: return !valueEmpty && order < 0;
				case FilterComparisionOperator.LessThanOrEqualTo: return !valueEmpty && order <= 0;
				case FilterComparisionOperator.GreaterThan: return !valueEmpty && order > 0;
				case FilterComparisionOperator.GreaterThanOrEqualTo: return !valueEmpty && order >= 0;
			}
			return true;
		}

		/// <summary>Compares a cell value with an operand: as dates or numbers when the value is one and the operand converts, else as text without case.</summary>
		internal static int Compare(object value, object operand)
		{
			try
			{
				if (value is DateTime)
					return ((DateTime)value).CompareTo(Convert.ToDateTime(operand));
				if (value is IConvertible && !(value is string) && !(value is bool) && !(value is char))
					return Convert.ToDouble(value).CompareTo(Convert.ToDouble(operand));
			}
			catch (FormatException)
			{
			}
			catch (InvalidCastException)
			{
			}
			return string.Compare(value.ToString(), operand.ToString(), StringComparison.OrdinalIgnoreCase);
		}

		public UltraGridColumn Column { get; private set; }
		public object CompareValue { get; set; }
	}
}

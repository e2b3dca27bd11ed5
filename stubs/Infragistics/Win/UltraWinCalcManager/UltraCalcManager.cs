// Stand-in for the vendor control library (not its code): the component that evaluates formulas of the controls on a form.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinCalcManager
{
	public class UltraCalcManager : Component, ISupportInitialize
	{
		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
			Recalculate();
		}

		public UltraCalcManager()
		{
		}

		public UltraCalcManager(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>The form or control whose controls' formulas the manager evaluates (the stand-in only keeps it).</summary>
		public System.Windows.Forms.Control ContainingControl
		{
			get { return containingControl; }
			set
			{
				containingControl = value;
				// The form's own Load handlers give the controls their formulas; the results follow.
				System.Windows.Forms.Form form = value as System.Windows.Forms.Form;
				if (form != null)
					form.Load += (sender, e) => Recalculate();
			}
		}

		private System.Windows.Forms.Control containingControl;

		private readonly System.Collections.Generic.Dictionary<System.Windows.Forms.Control, CalcSettings> calcSettings = new System.Collections.Generic.Dictionary<System.Windows.Forms.Control, CalcSettings>();

		/// <summary>The formula settings kept for the control (made on first call).</summary>
		public CalcSettings GetCalcSettings(System.Windows.Forms.Control control)
		{
			CalcSettings settings;
			if (!calcSettings.TryGetValue(control, out settings))
			{
				settings = new CalcSettings();
				calcSettings[control] = settings;
				Watch(control);
			}
			return settings;
		}

		public void SetCalcSettings(System.Windows.Forms.Control control, CalcSettings settings)
		{
			calcSettings[control] = settings;
			Watch(control);
		}

		/// <summary>When the manager recalculates (kept as set; control formulas follow their controls' changes, grid formulas are computed on ReCalc).</summary>
		public CalcFrequency CalcFrequency { get; set; }

		private readonly System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGrid> grids = new System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGrid>();

		internal void AddGrid(Infragistics.Win.UltraWinGrid.UltraGrid grid)
		{
			if (!grids.Contains(grid))
				grids.Add(grid);
		}

		/// <summary>
		/// Recalculates every formula: the controls' and, for each grid whose CalcManager this is, each
		/// row's cells of the columns of the first band that have a formula, whose references [Key]
		/// take the numbers of the row's cells (evaluated by ClosedXML, as the controls' formulas are).
		/// A formula with a reference that is not a number of the row is left uncomputed.
		/// </summary>
		public void ReCalc()
		{
			Recalculate();
			for (int pass = 0; pass < 10 && RecalculateGrids(); pass++)
			{
			}
		}

		private bool RecalculateGrids()
		{
			bool changed = false;
			foreach (Infragistics.Win.UltraWinGrid.UltraGrid grid in grids)
			{
				if (grid.DataSource == null || grid.DisplayLayout.Bands.Count == 0)
					continue;
				foreach (Infragistics.Win.UltraWinGrid.UltraGridColumn column in grid.DisplayLayout.Bands[0].Columns)
				{
					if (string.IsNullOrWhiteSpace(column.Formula))
						continue;
					foreach (Infragistics.Win.UltraWinGrid.UltraGridRow row in grid.Rows)
					{
						bool resolved;
						// [//name]: a named reference (or another value the manager knows), then [Key]: the row's cell.
						string expression = ResolveReferences(column.Formula, out resolved);
						expression = System.Text.RegularExpressions.Regex.Replace(expression, @"\[([^\]/]+)\]", match =>
						{
							Infragistics.Win.UltraWinGrid.UltraGridColumn source = grid.DisplayLayout.Bands[0].Columns[match.Groups[1].Value.Trim()];
							object value = source == null ? null : row.Cells[source].Value;
							if (value == null || value is DBNull || value is string || value is bool || !(value is IConvertible))
							{
								resolved = false;
								return "0";
							}
							return Convert.ToDouble(value, System.Globalization.CultureInfo.InvariantCulture).ToString("R", System.Globalization.CultureInfo.InvariantCulture);
						});
						if (!resolved)
							continue;
						object result = Evaluate(expression);
						if (!(result is double))
							continue;
						object current = row.Cells[column].Value;
						if (current is IConvertible && !(current is string) && !(current is DBNull) && Convert.ToDouble(current, System.Globalization.CultureInfo.InvariantCulture) == (double)result)
							continue;
						row.Cells[column].Value = result;
						changed = true;
					}
				}
			}
			return changed;
		}

		private readonly System.Collections.Generic.HashSet<System.Windows.Forms.Control> watched = new System.Collections.Generic.HashSet<System.Windows.Forms.Control>();
		private bool calculating;

		// A change of a control's text gives every formula its new result.
		private void Watch(System.Windows.Forms.Control control)
		{
			if (watched.Add(control))
				control.TextChanged += (sender, e) => Recalculate();
		}

		/// <summary>
		/// Gives each control with a formula its result. The formula's references [//name] (a control's
		/// alias or name) take the numbers the controls hold; the formula itself is evaluated by
		/// ClosedXML's Excel formula engine. A formula whose references are not all numbers held by
		/// controls, or that does not evaluate, leaves its control as it is.
		/// </summary>
		private void Recalculate()
		{
			if (calculating)
				return;
			calculating = true;
			try
			{
				// Totals of totals: repeat while a result changes.
				for (int pass = 0; pass < 10 && RecalculateOnce(); pass++)
				{
				}
			}
			finally
			{
				calculating = false;
			}
		}

		private bool RecalculateOnce()
		{
			bool changed = false;
			foreach (System.Collections.Generic.KeyValuePair<System.Windows.Forms.Control, CalcSettings> pair in new System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<System.Windows.Forms.Control, CalcSettings>>(calcSettings))
			{
				if (string.IsNullOrWhiteSpace(pair.Value.Formula))
					continue;
				bool resolved;
				string expression = ResolveReferences(pair.Value.Formula, out resolved);
				if (!resolved)
					continue;
				// The calc manager's formulas allow a space between a function's name and its
				// parenthesis ("sum ( ... )"); Excel's grammar does not.
				expression = System.Text.RegularExpressions.Regex.Replace(expression, @"(?<=[A-Za-z_])\s+\(", "(");
				if (!EvaluateUserDefinedFunctions(ref expression))
					continue;
				object result = Evaluate(expression);
				if (result == null)
					continue;
				FormatValueEventArgs args = new FormatValueEventArgs(pair.Key, new Infragistics.Win.CalcEngine.UltraCalcValue(result), Convert.ToString(result, System.Globalization.CultureInfo.CurrentCulture));
				OnFormatValue(args);
				if (SetValue(pair.Key, pair.Value, args.Value))
					changed = true;
			}
			return changed;
		}

		private readonly System.Collections.Generic.Dictionary<string, Infragistics.Win.CalcEngine.UltraCalcFunction> userDefinedFunctions = new System.Collections.Generic.Dictionary<string, Infragistics.Win.CalcEngine.UltraCalcFunction>(StringComparer.OrdinalIgnoreCase);

		/// <summary>Makes the function callable by its name in formulas (false when a function of that name is registered already).</summary>
		public bool RegisterUserDefinedFunction(Infragistics.Win.CalcEngine.UltraCalcFunction function)
		{
			if (function == null || userDefinedFunctions.ContainsKey(function.Name))
				return false;
			userDefinedFunctions[function.Name] = function;
			return true;
		}

		/// <summary>Replaces each call of a registered function whose arguments are numbers by its result, innermost first; false when a call gives an error.</summary>
		private bool EvaluateUserDefinedFunctions(ref string expression)
		{
			if (userDefinedFunctions.Count == 0)
				return true;
			string pattern = @"\b(" + string.Join("|", System.Linq.Enumerable.Select(userDefinedFunctions.Keys, System.Text.RegularExpressions.Regex.Escape)) + @")\(([^()]*)\)";
			for (int guard = 0; guard < 100; guard++)
			{
				System.Text.RegularExpressions.Match match = System.Text.RegularExpressions.Regex.Match(expression, pattern, System.Text.RegularExpressions.RegexOptions.IgnoreCase);
				if (!match.Success)
					return true;
				Infragistics.Win.CalcEngine.UltraCalcFunction function = userDefinedFunctions[match.Groups[1].Value];
				Infragistics.Win.CalcEngine.UltraCalcNumberStack stack = new Infragistics.Win.CalcEngine.UltraCalcNumberStack();
				string[] args = match.Groups[2].Value.Trim().Length == 0 ? new string[0] : match.Groups[2].Value.Split(',');
				foreach (string arg in args)
				{
					double number;
					if (!double.TryParse(arg.Trim(), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, out number))
						return false;
					stack.Push(new Infragistics.Win.CalcEngine.UltraCalcValue(number));
				}
				function.PerformEvaluation(stack, args.Length);
				Infragistics.Win.CalcEngine.UltraCalcValue result = stack.Pop();
				if (result.IsError)
					return false;
				expression = expression.Substring(0, match.Index) + result.ToDouble().ToString("R", System.Globalization.CultureInfo.InvariantCulture) + expression.Substring(match.Index + match.Length);
			}
			return false;
		}

		/// <summary>The expression's value by ClosedXML (a number, text or boolean), or null for an error, a blank or an expression it cannot read.</summary>
		private static object Evaluate(string expression)
		{
			ClosedXML.Excel.XLCellValue value;
			try
			{
				value = ClosedXML.Excel.XLWorkbook.EvaluateExpr(expression);
			}
			catch (Exception)
			{
				return null;
			}
			if (value.IsNumber)
				return value.GetNumber();
			if (value.IsText)
				return value.GetText();
			if (value.IsBoolean)
				return value.GetBoolean();
			return null;
		}

		private NamedReferencesCollection namedReferences;

		/// <summary>The named values that formulas read as [//Key].</summary>
		public NamedReferencesCollection NamedReferences
		{
			get { return this.namedReferences ?? (this.namedReferences = new NamedReferencesCollection(this)); }
		}

		private int namedReferenceDepth;

		/// <summary>The value of the named reference's formula (its references resolved, evaluated by ClosedXML), or null.</summary>
		internal object EvaluateNamedReference(NamedReference reference)
		{
			if (string.IsNullOrWhiteSpace(reference.Formula) || this.namedReferenceDepth > 20)
				return null;
			this.namedReferenceDepth++;
			try
			{
				bool resolved;
				string expression = ResolveReferences(reference.Formula, out resolved);
				return resolved ? Evaluate(expression) : null;
			}
			finally
			{
				this.namedReferenceDepth--;
			}
		}

		/// <summary>The formula with each reference [//...] replaced by the text it stands for (0 where it has none; resolved is then false).</summary>
		private string ResolveReferences(string formula, out bool resolved)
		{
			bool all = true;
			string expression = System.Text.RegularExpressions.Regex.Replace(formula, @"\[//([^\]]+)\]", match =>
			{
				string text;
				if (!TryResolveReference(match.Groups[1].Value.Trim(), out text))
					all = false;
				return text ?? "0";
			});
			resolved = all;
			return expression;
		}

		/// <summary>
		/// The text a reference [//...] stands for in a formula: a named reference's number; a grid's
		/// column over all rows, "grid/band/column(*)", as the list of its numbers ("1,2,3", for functions
		/// such as sum, average, max and min); or the number a control with a formula holds.
		/// </summary>
		private bool TryResolveReference(string reference, out string text)
		{
			text = null;
			NamedReference named = this.namedReferences == null ? null : this.namedReferences[reference];
			if (named != null)
			{
				object value = this.EvaluateNamedReference(named);
				if (!(value is double))
					return false;
				text = ((double)value).ToString("R", System.Globalization.CultureInfo.InvariantCulture);
				return true;
			}
			System.Text.RegularExpressions.Match range = System.Text.RegularExpressions.Regex.Match(reference, @"^([^/]+)/([^/]+)/([^/(]+)\(\*\)$");
			if (range.Success)
			{
				foreach (Infragistics.Win.UltraWinGrid.UltraGrid grid in this.grids)
				{
					if (grid.Name != range.Groups[1].Value || grid.DataSource == null || grid.DisplayLayout.Bands.Count == 0)
						continue;
					Infragistics.Win.UltraWinGrid.UltraGridBand band = grid.DisplayLayout.Bands[0];
					Infragistics.Win.UltraWinGrid.UltraGridColumn column = band.Columns[range.Groups[3].Value];
					if (column == null || !string.Equals(band.Key, range.Groups[2].Value, StringComparison.OrdinalIgnoreCase))
						return false;
					System.Collections.Generic.List<string> numbers = new System.Collections.Generic.List<string>();
					foreach (Infragistics.Win.UltraWinGrid.UltraGridRow row in grid.Rows)
					{
						object value = row.Cells[column].Value;
						if (value is IConvertible && !(value is string) && !(value is bool) && !(value is DBNull))
							numbers.Add(Convert.ToDouble(value, System.Globalization.CultureInfo.InvariantCulture).ToString("R", System.Globalization.CultureInfo.InvariantCulture));
					}
					if (numbers.Count == 0)
						return false;
					text = string.Join(",", numbers);
					return true;
				}
				return false;
			}
			double number;
			if (!TryGetNumber(reference, out number))
				return false;
			text = number.ToString("R", System.Globalization.CultureInfo.InvariantCulture);
			return true;
		}

		private bool TryGetNumber(string reference, out double number)
		{
			number = 0;
			foreach (System.Collections.Generic.KeyValuePair<System.Windows.Forms.Control, CalcSettings> pair in calcSettings)
			{
				if (reference != (string.IsNullOrEmpty(pair.Value.Alias) ? pair.Key.Name : pair.Value.Alias))
					continue;
				System.Reflection.PropertyInfo property = pair.Key.GetType().GetProperty(string.IsNullOrEmpty(pair.Value.PropertyName) ? "Text" : pair.Value.PropertyName, System.Type.EmptyTypes);
				object value = property == null ? null : property.GetValue(pair.Key, null);
				if (value is string)
					return double.TryParse((string)value, System.Globalization.NumberStyles.Float | System.Globalization.NumberStyles.AllowThousands, System.Globalization.CultureInfo.CurrentCulture, out number);
				if (value is IConvertible && !(value is bool))
				{
					number = Convert.ToDouble(value, System.Globalization.CultureInfo.CurrentCulture);
					return true;
				}
				return false;
			}
			return false;
		}

		private static bool SetValue(System.Windows.Forms.Control control, CalcSettings settings, object value)
		{
			System.Reflection.PropertyInfo property = control.GetType().GetProperty(string.IsNullOrEmpty(settings.PropertyName) ? "Text" : settings.PropertyName, System.Type.EmptyTypes);
			if (property == null || !property.CanWrite)
				return false;
			object converted = property.PropertyType == typeof(string) ? Convert.ToString(value, System.Globalization.CultureInfo.CurrentCulture) : value;
			if (Equals(property.GetValue(control, null), converted))
				return false;
			property.SetValue(control, converted, null);
			return true;
		}

		/// <summary>Raised for a formula result before it is given to its control.</summary>
		public event FormatValueEventHandler FormatValue;

		protected virtual void OnFormatValue(FormatValueEventArgs e)
		{
			if (FormatValue != null)
				FormatValue(this, e);
		}
	}
}

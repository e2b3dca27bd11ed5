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
			AutoRecalculate();
		}

		public UltraCalcManager()
		{
		}

		public UltraCalcManager(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>The form or control whose controls' formulas the manager evaluates (its grids' column formulas too).</summary>
		public System.Windows.Forms.Control ContainingControl
		{
			get { return containingControl; }
			set
			{
				containingControl = value;
				// The form's own Load handlers give the controls their formulas; the results follow.
				System.Windows.Forms.Form form = value as System.Windows.Forms.Form;
				if (form != null)
					form.Load += (sender, e) => AutoRecalculate();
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

		/// <summary>When the manager recalculates: Manual only on ReCalc; otherwise also when the form loads, a control's text changes, a grid binds, a grid's data or cells change or a column gets a formula.</summary>
		public CalcFrequency CalcFrequency { get; set; }

		private readonly System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGrid> grids = new System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGrid>();

		internal void AddGrid(Infragistics.Win.UltraWinGrid.UltraGrid grid)
		{
			if (grids.Contains(grid))
				return;
			grids.Add(grid);
			grid.AfterCellUpdate += (sender, e) => AutoRecalculate();
		}

		/// <summary>A grid's rows, data or column formulas changed: its formulas (and those reading them) follow unless the frequency is Manual.</summary>
		internal void OnGridChanged(Infragistics.Win.UltraWinGrid.UltraGrid grid)
		{
			AutoRecalculate();
		}

		/// <summary>The grids whose formulas the manager evaluates: those whose CalcManager it is, and the grids under the ContainingControl (which get it as their CalcManager).</summary>
		private System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGrid> Grids()
		{
			if (containingControl != null)
				FindGrids(containingControl);
			return new System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGrid>(grids);
		}

		private void FindGrids(System.Windows.Forms.Control parent)
		{
			foreach (System.Windows.Forms.Control child in parent.Controls)
			{
				Infragistics.Win.UltraWinGrid.UltraGrid grid = child as Infragistics.Win.UltraWinGrid.UltraGrid;
				if (grid != null && grid.CalcManager == null)
					grid.CalcManager = this;
				FindGrids(child);
			}
		}

		private void AutoRecalculate()
		{
			if (CalcFrequency != CalcFrequency.Manual)
				Recalculate();
		}

		/// <summary>
		/// Recalculates every formula: the controls' and, for each grid (see Grids), each row's cells of
		/// the columns that have a formula (evaluated by ClosedXML, as the controls' formulas are).
		/// </summary>
		public void ReCalc()
		{
			Recalculate();
		}

		/// <summary>Gives the cells of each grid's formula columns their results; true when one changed.</summary>
		private bool RecalculateGrids()
		{
			bool changed = false;
			foreach (Infragistics.Win.UltraWinGrid.UltraGrid grid in Grids())
			{
				if (grid.DataSource == null || !System.Linq.Enumerable.Any(grid.DisplayLayout.Bands, b => System.Linq.Enumerable.Any(b.Columns, c => !string.IsNullOrWhiteSpace(c.Formula))))
					continue;
				if (RecalculateRows(grid.Rows))
				{
					changed = true;
					grid.Invalidate();
				}
			}
			return changed;
		}

		/// <summary>Evaluates the band's formula columns for each row, top to bottom (so [Column(-1)] reads the row above's result), then the child rows.</summary>
		private bool RecalculateRows(Infragistics.Win.UltraWinGrid.RowsCollection rows)
		{
			bool changed = false;
			System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGridRow> list = new System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGridRow>(rows);
			if (list.Count == 0)
				return false;
			// Group-by rows hold no values: their groups' rows are evaluated.
			if (rows.IsGroupByRows)
			{
				foreach (Infragistics.Win.UltraWinGrid.UltraGridRow group in list)
					foreach (Infragistics.Win.UltraWinGrid.UltraGridChildBand groupRows in group.ChildBands)
						if (RecalculateRows(groupRows.Rows))
							changed = true;
				return changed;
			}
			Infragistics.Win.UltraWinGrid.UltraGridBand band = list[0].Band;
			foreach (Infragistics.Win.UltraWinGrid.UltraGridColumn column in band.Columns)
			{
				if (string.IsNullOrWhiteSpace(column.Formula))
					continue;
				for (int i = 0; i < list.Count; i++)
				{
					bool resolved;
					string expression = ResolveReferences(column.Formula, out resolved);
					expression = ResolveColumnReferences(expression, band, list, i, ref resolved);
					object result = resolved ? EvaluateWithError(Prepare(expression)) : null;
					if (result is double && SetCellValue(list[i].Cells[column], (double)result))
						changed = true;
					// An error value (#DIV/0!, a formula that can't be read) is the cell's value where its column holds no typed field.
					else if (result is Infragistics.Win.CalcEngine.UltraCalcErrorValue && list[i].Cells[column].Column.Property == null && !Equals(Convert.ToString(list[i].Cells[column].Value), result.ToString()))
					{
						list[i].Cells[column].Value = result;
						changed = true;
					}
				}
			}
			foreach (Infragistics.Win.UltraWinGrid.UltraGridRow row in list)
				foreach (Infragistics.Win.UltraWinGrid.RowsCollection childRows in row.ChildRowsCollections)
					if (RecalculateRows(childRows))
						changed = true;
			return changed;
		}

		/// <summary>Writes the result into the cell in its field's type (a bound field of a number type), unless the cell holds it already.</summary>
		private static bool SetCellValue(Infragistics.Win.UltraWinGrid.UltraGridCell cell, double result)
		{
			object current = cell.Value;
			if (current is IConvertible && !(current is string) && !(current is DBNull) && !(current is bool) && Convert.ToDouble(current, System.Globalization.CultureInfo.InvariantCulture) == result)
				return false;
			Type type = cell.Column.Property == null ? typeof(double) : cell.Column.DataType;
			type = Nullable.GetUnderlyingType(type) ?? type;
			object value = result;
			if (type != typeof(double) && typeof(IConvertible).IsAssignableFrom(type) && type != typeof(string) && type != typeof(object))
				value = Convert.ChangeType(result, type, System.Globalization.CultureInfo.InvariantCulture);
			if (Equals(value, current))
				return false;
			cell.Value = value;
			return true;
		}

		/// <summary>
		/// Replaces the column references of a grid formula: [Key] is the cell of the row (at index), [Key(-1)] of
		/// the row that many rows above or below (#REF! past either end, which IsError detects, and for a key of no column), [Key(*)] all the
		/// rows' cells; with no row (index -1, a summary) [Key] is all the rows' cells, as a list of numbers for
		/// functions such as sum, average, max and min. An empty cell is 0; a cell holding no number leaves resolved false.
		/// </summary>
		private static string ResolveColumnReferences(string expression, Infragistics.Win.UltraWinGrid.UltraGridBand band, System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGridRow> rows, int index, ref bool resolved)
		{
			bool all = true;
			string result = System.Text.RegularExpressions.Regex.Replace(expression, @"\[([^\]/]+)\]", match =>
			{
				string key = match.Groups[1].Value.Trim();
				string offset = null;
				System.Text.RegularExpressions.Match relative = System.Text.RegularExpressions.Regex.Match(key, @"^(.*?)\s*\(\s*(\*|[+-]?\d+)\s*\)$");
				if (relative.Success)
				{
					key = relative.Groups[1].Value;
					offset = relative.Groups[2].Value;
				}
				// A reference to no column of the band is a reference error.
				if (!band.Columns.Exists(key))
					return "#REF!";
				if (index < 0 && offset != null && offset != "*")
				{
					all = false;
					return "0";
				}
				Infragistics.Win.UltraWinGrid.UltraGridColumn column = band.Columns[key];
				if (index < 0 || offset == "*")
					return NumberList(rows, column);
				int target = index + (offset == null ? 0 : int.Parse(offset, System.Globalization.CultureInfo.InvariantCulture));
				if (target < 0 || target >= rows.Count)
					return "#REF!";
				double number;
				object value = rows[target].Cells[column].Value;
				// An empty cell counts as 0, as a blank cell does in arithmetic.
				if (value == null || value is DBNull)
					return "0";
				// A cell holding an error gives the formula that error.
				if (value is Infragistics.Win.CalcEngine.UltraCalcErrorValue)
					return value.ToString();
				if (!TryGetCellNumber(value, out number))
				{
					all = false;
					return "0";
				}
				return number.ToString("R", System.Globalization.CultureInfo.InvariantCulture);
			});
			resolved &= all;
			return result;
		}

		/// <summary>The numbers the rows' cells of the column hold, as "1,2,3" ({""} when there are none: sum and count give 0, average an error).</summary>
		private static string NumberList(System.Collections.Generic.IEnumerable<Infragistics.Win.UltraWinGrid.UltraGridRow> rows, Infragistics.Win.UltraWinGrid.UltraGridColumn column)
		{
			System.Collections.Generic.List<string> numbers = new System.Collections.Generic.List<string>();
			foreach (Infragistics.Win.UltraWinGrid.UltraGridRow row in rows)
			{
				double number;
				if (TryGetCellNumber(row.Cells[column].Value, out number))
					numbers.Add(number.ToString("R", System.Globalization.CultureInfo.InvariantCulture));
				else if (row.Cells[column].Value is Infragistics.Win.CalcEngine.UltraCalcErrorValue)
					numbers.Add(row.Cells[column].Value.ToString());
			}
			return numbers.Count == 0 ? "{\"\"}" : string.Join(",", numbers);
		}

		private static bool TryGetCellNumber(object value, out double number)
		{
			number = 0;
			if (value == null || value is DBNull || value is string || value is bool || value is DateTime || !(value is IConvertible))
				return false;
			number = Convert.ToDouble(value, System.Globalization.CultureInfo.InvariantCulture);
			return true;
		}

		/// <summary>The value of a summary's formula over the rows (their cells' numbers for [Key], other references as in any formula): a number, text, true/false, an error value, or null when a reference does not resolve.</summary>
		internal object EvaluateSummary(string formula, System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGridRow> rows, Infragistics.Win.UltraWinGrid.UltraGridBand band)
		{
			if (string.IsNullOrWhiteSpace(formula))
				return null;
			bool resolved;
			string expression = ResolveReferences(formula, out resolved);
			expression = ResolveColumnReferences(expression, band, rows, -1, ref resolved);
			if (!resolved)
				return null;
			return EvaluateWithError(Prepare(expression));
		}

		/// <summary>The expression's value by ClosedXML: a number, text or boolean, an error value for an error (#VALUE! where it cannot be read), or null for a blank.</summary>
		private static object EvaluateWithError(string expression)
		{
			if (expression == null)
				return null;
			ClosedXML.Excel.XLCellValue value;
			try
			{
				value = ClosedXML.Excel.XLWorkbook.EvaluateExpr(expression);
			}
			catch (Exception)
			{
				return new Infragistics.Win.CalcEngine.UltraCalcErrorValue(Infragistics.Win.CalcEngine.UltraCalcErrorCode.Value);
			}
			if (value.IsError)
			{
				ClosedXML.Excel.XLError error = value.GetError();
				Infragistics.Win.CalcEngine.UltraCalcErrorCode code = error == ClosedXML.Excel.XLError.DivisionByZero ? Infragistics.Win.CalcEngine.UltraCalcErrorCode.Div
					: error == ClosedXML.Excel.XLError.CellReference ? Infragistics.Win.CalcEngine.UltraCalcErrorCode.Reference
					: error == ClosedXML.Excel.XLError.NoValueAvailable ? Infragistics.Win.CalcEngine.UltraCalcErrorCode.NA
					: error == ClosedXML.Excel.XLError.NumberInvalid ? Infragistics.Win.CalcEngine.UltraCalcErrorCode.Num
					: error == ClosedXML.Excel.XLError.NameNotRecognized ? Infragistics.Win.CalcEngine.UltraCalcErrorCode.Name
					: error == ClosedXML.Excel.XLError.NullValue ? Infragistics.Win.CalcEngine.UltraCalcErrorCode.Null
					: Infragistics.Win.CalcEngine.UltraCalcErrorCode.Value;
				return new Infragistics.Win.CalcEngine.UltraCalcErrorValue(code);
			}
			return Evaluate(expression);
		}

		private readonly System.Collections.Generic.HashSet<System.Windows.Forms.Control> watched = new System.Collections.Generic.HashSet<System.Windows.Forms.Control>();
		private bool calculating;

		// A change of a control's text or value (its ValueChanged event, where it has one) gives every formula its new result.
		private void Watch(System.Windows.Forms.Control control)
		{
			if (!watched.Add(control))
				return;
			control.TextChanged += (sender, e) => AutoRecalculate();
			System.Reflection.EventInfo valueChanged = control.GetType().GetEvent("ValueChanged");
			if (valueChanged != null && valueChanged.EventHandlerType == typeof(EventHandler))
				valueChanged.AddEventHandler(control, new EventHandler((sender, e) => AutoRecalculate()));
		}

		/// <summary>
		/// Gives each control with a formula its result. The formula's references [//name] (a control's
		/// alias or name) take the numbers the controls hold (0 for an empty text); the formula itself is evaluated by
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
				for (int pass = 0; pass < 10 && (RecalculateGrids() | RecalculateOnce()); pass++)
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
				object result;
				if (resolved)
				{
					Infragistics.Win.CalcEngine.UltraCalcErrorValue error;
					expression = Prepare(expression, out error);
					result = error ?? EvaluateWithError(expression);
				}
				else
				{
					// A reference to a control holding text that is no number gives #VALUE!; other references (unknown) leave the control as it is.
					if (!ReferencesText(pair.Value.Formula))
						continue;
					result = new Infragistics.Win.CalcEngine.UltraCalcErrorValue(Infragistics.Win.CalcEngine.UltraCalcErrorCode.Value, "A value of the formula is not a number.");
				}
				if (result == null)
					continue;
				Infragistics.Win.CalcEngine.UltraCalcErrorValue errorResult = result as Infragistics.Win.CalcEngine.UltraCalcErrorValue;
				ShowError(pair.Key, pair.Value, errorResult);
				if (errorResult != null)
				{
					// An error shows as its code ("#NUM!") in the control, with the error icon beside it.
					results.Remove(pair.Key);
					if (SetValue(pair.Key, pair.Value, errorResult.ToString()))
						changed = true;
					continue;
				}
				if (result is double)
					results[pair.Key] = (double)result;
				FormatValueEventArgs args = new FormatValueEventArgs(pair.Key, new Infragistics.Win.CalcEngine.UltraCalcValue(result), Convert.ToString(result, System.Globalization.CultureInfo.CurrentCulture));
				OnFormatValue(args);
				if (SetValue(pair.Key, pair.Value, args.Value))
					changed = true;
			}
			return changed;
		}

		/// <summary>Whether one of the formula's references [//name] names a control holding text that is no number.</summary>
		private bool ReferencesText(string formula)
		{
			foreach (System.Text.RegularExpressions.Match match in System.Text.RegularExpressions.Regex.Matches(formula, @"\[//([^\]]+)\]"))
			{
				string reference = match.Groups[1].Value.Trim();
				double number;
				foreach (System.Collections.Generic.KeyValuePair<System.Windows.Forms.Control, CalcSettings> pair in calcSettings)
				{
					if (reference != (string.IsNullOrEmpty(pair.Value.Alias) ? pair.Key.Name : pair.Value.Alias) || results.ContainsKey(pair.Key))
						continue;
					System.Reflection.PropertyInfo property = pair.Key.GetType().GetProperty(string.IsNullOrEmpty(pair.Value.PropertyName) ? "Text" : pair.Value.PropertyName, System.Type.EmptyTypes);
					string text = property == null ? null : property.GetValue(pair.Key, null) as string;
					if (!string.IsNullOrWhiteSpace(text) && !double.TryParse(text, System.Globalization.NumberStyles.Float | System.Globalization.NumberStyles.AllowThousands, System.Globalization.CultureInfo.CurrentCulture, out number))
						return true;
				}
			}
			return false;
		}

		private System.Windows.Forms.ErrorProvider errorProvider;

		/// <summary>Shows the error icon beside the control (at its CalcSettings' ErrorIconAlignment, the error's message as its tip), or takes it away (error null).</summary>
		private void ShowError(System.Windows.Forms.Control control, CalcSettings settings, Infragistics.Win.CalcEngine.UltraCalcErrorValue error)
		{
			if (error == null && this.errorProvider == null)
				return;
			if (this.errorProvider == null)
				this.errorProvider = new System.Windows.Forms.ErrorProvider { BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink };
			if (error != null)
			{
				System.Windows.Forms.ErrorIconAlignment alignment;
				switch (settings.ErrorIconAlignment)
				{
					case CalcErrorIconAlignment.BottomLeft: alignment = System.Windows.Forms.ErrorIconAlignment.BottomLeft; break;
					case CalcErrorIconAlignment.BottomRight: alignment = System.Windows.Forms.ErrorIconAlignment.BottomRight; break;
					case CalcErrorIconAlignment.MiddleLeft: alignment = System.Windows.Forms.ErrorIconAlignment.MiddleLeft; break;
					case CalcErrorIconAlignment.TopLeft: alignment = System.Windows.Forms.ErrorIconAlignment.TopLeft; break;
					case CalcErrorIconAlignment.TopRight: alignment = System.Windows.Forms.ErrorIconAlignment.TopRight; break;
					default: alignment = System.Windows.Forms.ErrorIconAlignment.MiddleRight; break;
				}
				this.errorProvider.SetIconAlignment(control, alignment);
			}
			this.errorProvider.SetError(control, error == null ? string.Empty : string.IsNullOrEmpty(error.Message) ? error.ToString() : error.ToString() + " " + error.Message);
		}

		/// <summary>The error a formula shows in its control, or null where it shows a value.</summary>
		internal string GetError(System.Windows.Forms.Control control)
		{
			return this.errorProvider == null ? null : this.errorProvider.GetError(control);
		}

		/// <summary>The last number each control's formula gave (what [//alias] reads, before FormatValue formats it for the control).</summary>
		private readonly System.Collections.Generic.Dictionary<System.Windows.Forms.Control, double> results = new System.Collections.Generic.Dictionary<System.Windows.Forms.Control, double>();

		/// <summary>The expression as ClosedXML reads it: no space between a function's name and its parenthesis ("sum ( ... )", which the calc manager's formulas allow), calls of registered functions replaced by their results; null when such a call gives an error.</summary>
		private string Prepare(string expression)
		{
			Infragistics.Win.CalcEngine.UltraCalcErrorValue error;
			return Prepare(expression, out error);
		}

		/// <summary>As Prepare(expression); error is the error value a registered function gave (the result is then null).</summary>
		private string Prepare(string expression, out Infragistics.Win.CalcEngine.UltraCalcErrorValue error)
		{
			expression = System.Text.RegularExpressions.Regex.Replace(expression, @"(?<=[A-Za-z_])\s+\(", "(");
			return EvaluateUserDefinedFunctions(ref expression, out error) ? expression : null;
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
		private bool EvaluateUserDefinedFunctions(ref string expression, out Infragistics.Win.CalcEngine.UltraCalcErrorValue error)
		{
			error = null;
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
				{
					error = result.ToErrorValue();
					return false;
				}
				expression = expression.Substring(0, match.Index) + result.ToDouble().ToString("R", System.Globalization.CultureInfo.InvariantCulture) + expression.Substring(match.Index + match.Length);
			}
			return false;
		}

		/// <summary>The expression's value by ClosedXML (a number, text or boolean), or null for an error, a blank or an expression it cannot read.</summary>
		private static object Evaluate(string expression)
		{
			if (expression == null)
				return null;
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
				return resolved ? Evaluate(Prepare(expression)) : null;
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
		/// column over all rows of its band, "grid/band/column" or "grid/band/column(*)", as the list of its
		/// numbers ("1,2,3", for functions such as sum, average, max and min); or the number a control holds.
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
			System.Text.RegularExpressions.Match range = System.Text.RegularExpressions.Regex.Match(reference, @"^([^/]+)/([^/]+)/([^/(]+?)\s*(\(\*\))?$");
			if (range.Success)
			{
				foreach (Infragistics.Win.UltraWinGrid.UltraGrid grid in this.Grids())
				{
					if (grid.Name != range.Groups[1].Value || grid.DataSource == null)
						continue;
					foreach (Infragistics.Win.UltraWinGrid.UltraGridBand band in grid.DisplayLayout.Bands)
					{
						if (!string.Equals(band.Key, range.Groups[2].Value, StringComparison.OrdinalIgnoreCase) || !band.Columns.Exists(range.Groups[3].Value))
							continue;
						System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGridRow> rows = new System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGridRow>();
						CollectRows(grid.Rows, band, rows);
						text = NumberList(rows, band.Columns[range.Groups[3].Value]);
						return true;
					}
					return false;
				}
				return false;
			}
			double number;
			if (!TryGetNumber(reference, out number))
				return false;
			text = number.ToString("R", System.Globalization.CultureInfo.InvariantCulture);
			return true;
		}

		/// <summary>The band's rows under the rows (a grid's column reference "grid/band/column" reads them all).</summary>
		private static void CollectRows(Infragistics.Win.UltraWinGrid.RowsCollection rows, Infragistics.Win.UltraWinGrid.UltraGridBand band, System.Collections.Generic.List<Infragistics.Win.UltraWinGrid.UltraGridRow> found)
		{
			foreach (Infragistics.Win.UltraWinGrid.UltraGridRow row in rows)
			{
				if (row.Band == band && !row.IsGroupByRow)
					found.Add(row);
				else
					foreach (Infragistics.Win.UltraWinGrid.RowsCollection childRows in row.ChildRowsCollections)
						CollectRows(childRows, band, found);
			}
		}

		private bool TryGetNumber(string reference, out double number)
		{
			number = 0;
			foreach (System.Collections.Generic.KeyValuePair<System.Windows.Forms.Control, CalcSettings> pair in calcSettings)
			{
				if (reference != (string.IsNullOrEmpty(pair.Value.Alias) ? pair.Key.Name : pair.Value.Alias))
					continue;
				// A control with a formula gives the formula's number, not the text FormatValue made of it.
				if (!string.IsNullOrWhiteSpace(pair.Value.Formula) && results.TryGetValue(pair.Key, out number))
					return true;
				System.Reflection.PropertyInfo property = pair.Key.GetType().GetProperty(string.IsNullOrEmpty(pair.Value.PropertyName) ? "Text" : pair.Value.PropertyName, System.Type.EmptyTypes);
				object value = property == null ? null : property.GetValue(pair.Key, null);
				// An empty text counts as 0, as a blank cell does in a sum or an addition.
				if (value is string)
					return string.IsNullOrWhiteSpace((string)value) || double.TryParse((string)value, System.Globalization.NumberStyles.Float | System.Globalization.NumberStyles.AllowThousands, System.Globalization.CultureInfo.CurrentCulture, out number);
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

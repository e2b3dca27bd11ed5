// Stand-in for the vendor control library (not its code): a component that checks the values of controls against their validation settings.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;

namespace Infragistics.Win.Misc
{
	/// <summary>
	/// Checks each control's settings (required, condition) on its trigger: when the control is validated on leaving it (Default,
	/// OnValidating), when its value changes (OnPropertyValueChanged), or only by Validate (Programmatic). A control that fails raises
	/// ValidationError, then is told of as its notification action says (Default: an error image beside it; message box, balloon tip, sound,
	/// or nothing), shows the error appearance's colours until it is valid again, and keeps the focus where RetainFocusOnError is set.
	/// </summary>
	public class UltraValidator : Component, ISupportInitialize
	{
		private readonly Dictionary<Control, ValidationSettings> settings = new Dictionary<Control, ValidationSettings>();

		public UltraValidator()
		{
			// A change of the error appearance shows at once on the controls in error.
			this.ErrorAppearance.Changed += (sender, e) =>
			{
				foreach (Control control in new List<Control>(this.colorsBeforeError.Keys))
					this.ShowErrorColors(control);
			};
		}

		public UltraValidator(IContainer container)
			: this()
		{
			container.Add(this);
		}

		public event ValidationErrorHandler ValidationError;

		public ValidationTrigger ValidationTrigger { get; set; }
		public Appearance ErrorAppearance { get; } = new Appearance();

		public ValidationSettings GetValidationSettings(Control control)
		{
			ValidationSettings vs;
			if (!this.settings.TryGetValue(control, out vs))
			{
				vs = new ValidationSettings();
				this.settings[control] = vs;
				this.Watch(control);
			}
			return vs;
		}

		public void SetValidationSettings(Control control, ValidationSettings validationSettings)
		{
			if (validationSettings == null)
				this.settings.Remove(control);
			else
			{
				this.settings[control] = validationSettings;
				this.Watch(control);
			}
			if (validationSettings == null)
				this.ShowValid(control);
		}

		private readonly HashSet<Control> watched = new HashSet<Control>();
		private readonly Dictionary<Control, System.Drawing.Color[]> colorsBeforeError = new Dictionary<Control, System.Drawing.Color[]>();
		private ErrorProvider errorImages;
		private System.Windows.Forms.ToolTip balloon;

		/// <summary>The control is validated on leaving it and on a change of its value (its ValueChanged, else TextChanged), as the trigger says.</summary>
		private void Watch(Control control)
		{
			if (!this.watched.Add(control))
				return;
			control.Validating += (sender, e) =>
			{
				if (this.ValidationTrigger == ValidationTrigger.Default || this.ValidationTrigger == ValidationTrigger.OnValidating)
					e.Cancel = !this.Check(control, true);
			};
			EventHandler changed = (sender, e) =>
			{
				if (this.ValidationTrigger == ValidationTrigger.OnPropertyValueChanged && this.settings.ContainsKey(control))
					this.Check(control, false);
			};
			System.Reflection.EventInfo valueChanged = control.GetType().GetEvent("ValueChanged");
			if (valueChanged != null && valueChanged.EventHandlerType == typeof(EventHandler))
				valueChanged.AddEventHandler(control, changed);
			else
				control.TextChanged += changed;
			control.VisibleChanged += (sender, e) => this.WatchGrids(control.FindForm());
		}

		private readonly HashSet<Infragistics.Win.UltraWinGrid.UltraGrid> watchedGrids = new HashSet<Infragistics.Win.UltraWinGrid.UltraGrid>();

		/// <summary>
		/// A grid of the form whose column edits with a validated control (its EditorComponent) has the value typed into a cell of
		/// that column checked against the control's settings before the cell takes it (unless the trigger is Programmatic); a value
		/// that fails is told of as for the control, and the cell keeps its value.
		/// </summary>
		private void WatchGrids(Control parent)
		{
			if (parent == null)
				return;
			foreach (Control child in parent.Controls)
			{
				Infragistics.Win.UltraWinGrid.UltraGrid grid = child as Infragistics.Win.UltraWinGrid.UltraGrid;
				if (grid != null && this.watchedGrids.Add(grid))
					grid.BeforeCellUpdate += (sender, e) =>
					{
						Control editor = e.Cell == null ? null : e.Cell.Column.EditorComponent as Control;
						if (editor != null && this.ValidationTrigger != ValidationTrigger.Programmatic && this.settings.ContainsKey(editor))
						{
							bool retainFocus;
							e.Cancel = !this.Check(editor, e.NewValue, out retainFocus);
						}
					};
				this.WatchGrids(child);
			}
		}

		public void Validate()
		{
			foreach (Control control in new List<Control>(this.settings.Keys))
				this.Validate(control);
		}

		public void Validate(Control control)
		{
			this.Check(control, false);
		}

		/// <summary>Validates the control; a failure raises ValidationError and notifies. Returns whether the focus may leave the control.</summary>
		private bool Check(Control control, bool leaving)
		{
			bool retainFocus;
			return this.Check(control, ValueOf(control), out retainFocus) || !(leaving && retainFocus);
		}

		/// <summary>Validates the value as the control's (the control's own, or one typed into a grid cell it edits); returns whether it is valid, and whether a failure keeps the focus.</summary>
		private bool Check(Control control, object value, out bool retainFocus)
		{
			retainFocus = false;
			ValidationSettings vs;
			if (!this.settings.TryGetValue(control, out vs))
				return true;
			bool empty = value == null || value is DBNull || (value is string && ((string)value).Length == 0);
			bool valid = empty ? !vs.IsRequired : Meets(vs.Condition, value);
			if (valid)
			{
				this.ShowValid(control);
				return true;
			}
			NotificationSettings ns = new NotificationSettings
			{
				Action = vs.NotificationSettings.Action,
				Caption = vs.NotificationSettings.Caption,
				Text = vs.NotificationSettings.Text ?? (empty ? "A value is required." : "The value is not valid."),
			};
			ValidationErrorEventArgs args = new ValidationErrorEventArgs { Control = control, NotificationSettings = ns, RetainFocus = vs.RetainFocusOnError };
			if (this.ValidationError != null)
				this.ValidationError(this, args);
			this.ShowError(control, args.NotificationSettings);
			retainFocus = args.RetainFocus;
			return false;
		}

		/// <summary>The error appearance's colours on the control, and the notification its action names.</summary>
		private void ShowError(Control control, NotificationSettings ns)
		{
			if (!this.colorsBeforeError.ContainsKey(control))
				this.colorsBeforeError[control] = new[] { control.BackColor, control.ForeColor };
			this.ShowErrorColors(control);
			string caption = ns.Caption ?? string.Empty;
			switch (ns.Action)
			{
				case NotificationAction.None:
					break;
				case NotificationAction.MessageBox:
					MessageBox.Show(control.FindForm(), ns.Text, caption, MessageBoxButtons.OK, MessageBoxIcon.Error);
					break;
				case NotificationAction.BalloonTip:
					if (this.balloon == null)
						this.balloon = new System.Windows.Forms.ToolTip { IsBalloon = true, ToolTipIcon = ToolTipIcon.Error };
					this.balloon.ToolTipTitle = caption;
					this.balloon.Show(ns.Text, control, control.Width / 2, control.Height, 5000);
					break;
				case NotificationAction.SoundOnly:
					System.Media.SystemSounds.Beep.Play();
					break;
				default:
					if (this.errorImages == null)
						this.errorImages = new ErrorProvider { BlinkStyle = ErrorBlinkStyle.NeverBlink };
					this.errorImages.SetError(control, ns.Text);
					break;
			}
		}

		/// <summary>The error appearance's colours on a control in error (its own where the appearance has none).</summary>
		private void ShowErrorColors(Control control)
		{
			System.Drawing.Color[] before = this.colorsBeforeError[control];
			control.BackColor = this.ErrorAppearance.BackColor.IsEmpty ? before[0] : this.ErrorAppearance.BackColor;
			control.ForeColor = this.ErrorAppearance.ForeColor.IsEmpty ? before[1] : this.ErrorAppearance.ForeColor;
		}

		/// <summary>A valid control gets its own colours back and loses its error image.</summary>
		private void ShowValid(Control control)
		{
			System.Drawing.Color[] before;
			if (this.colorsBeforeError.TryGetValue(control, out before))
			{
				control.BackColor = before[0];
				control.ForeColor = before[1];
				this.colorsBeforeError.Remove(control);
			}
			if (this.errorImages != null)
				this.errorImages.SetError(control, string.Empty);
		}

		private static object ValueOf(Control control)
		{
			var property = control.GetType().GetProperty("Value", typeof(object));
			return property != null ? property.GetValue(control, null) : control.Text;
		}

		private static bool Meets(ICondition condition, object value)
		{
			var range = condition as RangeCondition;
			if (range != null)
				return Compare(value, range.MinimumValue, range.DataType) >= 0 && Compare(value, range.MaximumValue, range.DataType) <= 0;
			var op = condition as OperatorCondition;
			if (op != null)
			{
				int? c = Compare(value, op.CompareValue, op.DataType);
				if (c == null)
					return false;
				switch (op.ConditionOperator)
				{
					case ConditionOperator.Equals: return c == 0;
					case ConditionOperator.NotEquals: return c != 0;
					case ConditionOperator.LessThan: return c < 0;
					case ConditionOperator.LessThanOrEqualTo: return c <= 0;
					case ConditionOperator.GreaterThan: return c > 0;
					case ConditionOperator.GreaterThanOrEqualTo: return c >= 0;
				}
			}
			return true;
		}

		/// <summary>How the value compares with the bound as the data type; a value that is no such data (typed text like "abc") meets no condition.</summary>
		private static int? Compare(object value, object bound, Type dataType)
		{
			Type type = dataType ?? bound.GetType();
			IComparable a;
			try
			{
				a = (IComparable)Convert.ChangeType(value, type);
			}
			catch (Exception e) when (e is FormatException || e is InvalidCastException || e is OverflowException)
			{
				return null;
			}
			return a.CompareTo(Convert.ChangeType(bound, type));
		}

		public void BeginInit() { }
		public void EndInit() { }
	}
}

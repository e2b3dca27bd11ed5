// Stand-in for the vendor control library (not its code): a component that checks the values of controls against their validation settings.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;

namespace Infragistics.Win.Misc
{
	/// <summary>Validate checks each control's settings (required, condition) and raises ValidationError for a control that fails; it shows nothing itself.</summary>
	public class UltraValidator : Component, ISupportInitialize
	{
		private readonly Dictionary<Control, ValidationSettings> settings = new Dictionary<Control, ValidationSettings>();

		public UltraValidator()
		{
		}

		public UltraValidator(IContainer container)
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
			}
			return vs;
		}

		public void SetValidationSettings(Control control, ValidationSettings validationSettings)
		{
			if (validationSettings == null)
				this.settings.Remove(control);
			else
				this.settings[control] = validationSettings;
		}

		public void Validate()
		{
			foreach (Control control in new List<Control>(this.settings.Keys))
				this.Validate(control);
		}

		public void Validate(Control control)
		{
			ValidationSettings vs;
			if (!this.settings.TryGetValue(control, out vs))
				return;
			object value = ValueOf(control);
			bool empty = value == null || value is DBNull || (value is string && ((string)value).Length == 0);
			bool valid = empty ? !vs.IsRequired : Meets(vs.Condition, value);
			if (!valid && this.ValidationError != null)
			{
				NotificationSettings ns = new NotificationSettings
				{
					Action = vs.NotificationSettings.Action,
					Caption = vs.NotificationSettings.Caption,
					Text = vs.NotificationSettings.Text,
				};
				this.ValidationError(this, new ValidationErrorEventArgs { Control = control, NotificationSettings = ns, RetainFocus = vs.RetainFocusOnError });
			}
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
				int c = Compare(value, op.CompareValue, op.DataType);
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

		private static int Compare(object value, object bound, Type dataType)
		{
			Type type = dataType ?? bound.GetType();
			var a = (IComparable)Convert.ChangeType(value, type);
			return a.CompareTo(Convert.ChangeType(bound, type));
		}

		public void BeginInit() { }
		public void EndInit() { }
	}
}

// Stand-in for the vendor control library (not its code): the dialog that edits a column's conditional appearances.
// It lists the column's rules (condition and colour) and adds a rule: an operator, a value (taken as the column's data type) and the
// text colour of the cells that meet it. OK hands the rules to the caller; Cancel leaves the column's own rules as they were.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.Win.SupportDialogs.ConditionalFormatting
{
	public class ConditionValueAppearanceForm : Form
	{
		private readonly ListBox rules = new ListBox { Location = new Point(8, 8), Size = new Size(360, 95), IntegralHeight = false };

		/// <summary>Starts from a copy of the column's conditions (an empty set when it has none).</summary>
		public ConditionValueAppearanceForm(UltraGridColumn column)
		{
			this.Text = "Conditional Formatting";
			this.ClientSize = new Size(376, 182);
			this.ConditionValueAppearance = new ConditionValueAppearance();
			ConditionValueAppearance existing = column == null ? null : column.ValueBasedAppearance as ConditionValueAppearance;
			if (existing != null)
				foreach (KeyValuePair<ICondition, Appearance> item in existing.Items)
					this.AddRule(item.Key, item.Value);
			ComboBox op = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Location = new Point(8, 112), Width = 140 };
			op.Items.AddRange(Array.ConvertAll(Enum.GetNames(typeof(ConditionOperator)), n => (object)n));
			op.SelectedIndex = 0;
			TextBox value = new TextBox { Location = new Point(154, 112), Width = 70 };
			Button colour = new Button { Text = "Colour...", Location = new Point(230, 110), Width = 66, BackColor = Color.Red };
			colour.Click += (s, e) =>
			{
				using (ColorDialog dialog = new ColorDialog { Color = colour.BackColor })
					if (dialog.ShowDialog(this) == DialogResult.OK)
						colour.BackColor = dialog.Color;
			};
			Button add = new Button { Text = "Add", Location = new Point(302, 110), Width = 66 };
			add.Click += (s, e) =>
			{
				Type type = column == null ? null : column.DataType;
				object operand = value.Text;
				try
				{
					if (type != null)
						operand = Convert.ChangeType(value.Text, type);
				}
				catch (Exception ex) when (ex is FormatException || ex is InvalidCastException || ex is OverflowException)
				{
					MessageBox.Show(this, value.Text + " is not a valid value for " + type.Name + ".", this.Text);
					return;
				}
				ConditionOperator conditionOperator = (ConditionOperator)Enum.Parse(typeof(ConditionOperator), (string)op.SelectedItem);
				this.AddRule(new OperatorCondition(conditionOperator, operand, false, type), new Appearance { ForeColor = colour.BackColor });
			};
			Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Location = new Point(8, 148) };
			Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new Point(96, 148) };
			this.Controls.AddRange(new Control[] { this.rules, op, value, colour, add, ok, cancel });
			this.AcceptButton = ok;
			this.CancelButton = cancel;
		}

		/// <summary>Adds the rule to the conditions and lists it.</summary>
		private void AddRule(ICondition condition, Appearance appearance)
		{
			this.ConditionValueAppearance.Add(condition, appearance);
			OperatorCondition operatorCondition = condition as OperatorCondition;
			string text = operatorCondition != null ? operatorCondition.ConditionOperator + " " + operatorCondition.CompareValue : condition.GetType().Name;
			this.rules.Items.Add(text + ": " + (appearance.ForeColor.IsEmpty ? appearance.BackColor.Name : appearance.ForeColor.Name));
		}

		/// <summary>The conditions edited by the dialog.</summary>
		public ConditionValueAppearance ConditionValueAppearance { get; set; }
	}
}

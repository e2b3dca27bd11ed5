// Stand-in for the vendor control library (not its code): an editor that shows cells through a hosted control.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraControlContainerEditor : Component, ISupportInitialize
	{
		public UltraControlContainerEditor()
		{
		}

		public UltraControlContainerEditor(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public Control ContainingControl { get; set; }
		private Control editingControl;
		private Control renderingControl;
		private Control editHost;
		private Rectangle editBounds;
		private System.Action<object> commitEdit;
		private System.Action<bool> tabEdit;
		private System.Func<object> editedValue;

		/// <summary>The control hosted in a cell while it is edited; the editor keeps it off its form otherwise.</summary>
		public Control EditingControl
		{
			get { return this.editingControl; }
			set { this.editingControl = value; if (value != null) value.Visible = false; }
		}

		/// <summary>The control that draws the cells; the editor keeps it off its form.</summary>
		public Control RenderingControl
		{
			get { return this.renderingControl; }
			set { this.renderingControl = value; if (value != null) value.Visible = false; }
		}
		public string RenderingControlPropertyName { get; set; }
		public string EditingControlPropertyName { get; set; }
		public EnterEditModeMouseBehavior EnterEditModeMouseBehavior { get; set; }
		public string Name { get; set; }

		/// <summary>Draws the cell through the rendering control, which shows the value in its RenderingControlPropertyName (else the editing control's), else as its text.</summary>
		internal void DrawCell(Graphics graphics, Rectangle bounds, object value, string text)
		{
			if (bounds.Width <= 0 || bounds.Height <= 0)
				return;
			SetValue(this.renderingControl, this.RenderingPropertyName, value, text);
			// A control lower than it was designed leaves out its text under Mono: it is drawn at its
			// designed height and the cell shows its middle (a control over twice the cell's height: its top lines).
			int height = System.Math.Max(bounds.Height, this.renderingControl.Height);
			this.renderingControl.Size = new Size(bounds.Width, height);
			using (Bitmap bitmap = new Bitmap(bounds.Width, height))
			{
				DrawControl(this.renderingControl, bitmap, new Rectangle(0, 0, bounds.Width, height));
				graphics.DrawImage(bitmap, bounds, new Rectangle(0, height > 2 * bounds.Height ? 0 : (height - bounds.Height) / 2, bounds.Width, bounds.Height), GraphicsUnit.Pixel);
			}
		}

		/// <summary>Without a property name of its own the rendering control takes the value where the editing control does, if it has that property.</summary>
		private string RenderingPropertyName
		{
			get
			{
				string propertyName = this.RenderingControlPropertyName;
				if (string.IsNullOrEmpty(propertyName) && !string.IsNullOrEmpty(this.EditingControlPropertyName) && TypeDescriptor.GetProperties(this.renderingControl)[this.EditingControlPropertyName] != null)
					propertyName = this.EditingControlPropertyName;
				return propertyName;
			}
		}

		private object measuredValue;
		private int measuredHeight;

		/// <summary>The height the rendering control needs to show the value: its own height, or where it is a grid, at least that of the rows the value gives it (kept for the value last measured).</summary>
		internal int GetRenderingHeight(object value, string text)
		{
			Infragistics.Win.UltraWinGrid.UltraGrid grid = this.renderingControl as Infragistics.Win.UltraWinGrid.UltraGrid;
			if (grid == null)
				return this.renderingControl.Height;
			if (this.measuredValue == null || !ReferenceEquals(value, this.measuredValue))
			{
				SetValue(grid, this.RenderingPropertyName, value, text);
				this.measuredValue = value;
				this.measuredHeight = grid.ContentHeight;
			}
			return System.Math.Max(grid.Height, this.measuredHeight);
		}

		/// <summary>Draws the control and then its children over it, each at its place.</summary>
		private static void DrawControl(Control control, Bitmap bitmap, Rectangle bounds)
		{
			control.DrawToBitmap(bitmap, bounds);
			for (int i = control.Controls.Count - 1; i >= 0; i--)
			{
				Control child = control.Controls[i];
				DrawControl(child, bitmap, new Rectangle(bounds.X + child.Left, bounds.Y + child.Top, child.Width, child.Height));
			}
		}

		/// <summary>Hosts the editing control over the cell with the cell's value (clicking it where EnterEditModeAndClick is set), focusing the part of it at the host's point clicked; a press elsewhere on the host, a wheel turn, Escape, Enter or Tab (on to the grid's next cell) ends the edit.</summary>
		internal void EditCell(Control host, Rectangle bounds, Infragistics.Win.UltraWinGrid.UltraGridCell cell, Point clicked)
		{
			this.EditCell(host, bounds, cell.Value, cell.Text, value => { if (!Equals(value, cell.Value)) cell.Value = value; }, ((Infragistics.Win.UltraWinGrid.UltraGrid)host).TabToCell, clicked);
		}

		/// <summary>Hosts the editing control over a cell of the host showing the value and text, focusing the part of it at the host's point clicked (if given); the value edited goes to commit when the edit ends, and tab (Shift: back) moves on after Tab ended it.</summary>
		internal void EditCell(Control host, Rectangle bounds, object cellValue, string cellText, System.Action<object> commit, System.Action<bool> tab, Point? clicked = null)
		{
			this.EndEdit(true);
			if (this.editHost != host)
			{
				if (this.editHost != null)
				{
					this.editHost.MouseDown -= this.OnHostMouseDown;
					this.editHost.MouseWheel -= this.OnHostMouseWheel;
				}
				this.editHost = host;
				host.MouseDown += this.OnHostMouseDown;
				host.MouseWheel += this.OnHostMouseWheel;
			}
			this.editBounds = bounds;
			string propertyName = this.EditingPropertyName;
			this.commitEdit = commit;
			this.tabEdit = tab;
			this.HookKeys(this.editingControl);
			this.editedValue = () => string.IsNullOrEmpty(propertyName) ? this.editingControl.Text : TypeDescriptor.GetProperties(this.editingControl)[propertyName].GetValue(this.editingControl);
			SetValue(this.editingControl, propertyName, cellValue, cellText);
			// At its designed height (if that is more), placed as DrawCell shows a control: centred on the cell, or from its top.
			int height = System.Math.Max(bounds.Height, this.editingControl.Height);
			this.editingControl.Bounds = new Rectangle(bounds.X, bounds.Y - (height > 2 * bounds.Height ? 0 : (height - bounds.Height) / 2), bounds.Width, height);
			if (this.editingControl.Parent != host)
				host.Controls.Add(this.editingControl);
			this.editingControl.Visible = true;
			this.editingControl.BringToFront();
			this.editingControl.Focus();
			// The innermost child under the click takes the focus where it can (a field of a user control).
			if (clicked.HasValue)
			{
				Control target = this.editingControl;
				Point point = new Point(clicked.Value.X - target.Left, clicked.Value.Y - target.Top);
				for (Control child = target.GetChildAtPoint(point); child != null; child = target.GetChildAtPoint(point))
				{
					point.Offset(-child.Left, -child.Top);
					target = child;
				}
				if (target != this.editingControl && target.CanSelect)
					target.Focus();
			}
			IButtonControl button = this.editingControl as IButtonControl;
			if (this.EnterEditModeMouseBehavior == EnterEditModeMouseBehavior.EnterEditModeAndClick && button != null)
				button.PerformClick();
		}

		/// <summary>The property the editing control edits the value in: EditingControlPropertyName, else its Value property where it has one (else its text is edited).</summary>
		private string EditingPropertyName
		{
			get
			{
				if (string.IsNullOrEmpty(this.EditingControlPropertyName) && TypeDescriptor.GetProperties(this.editingControl)["Value"] != null)
					return "Value";
				return this.EditingControlPropertyName;
			}
		}

		/// <summary>Ends the edit: unless dropped, the edited value goes back to the cell (where the control edits a property, not just its text); the control is hidden.</summary>
		private void EndEdit(bool keep)
		{
			if (this.commitEdit == null)
				return;
			System.Action<object> commit = this.commitEdit;
			this.commitEdit = null;
			object value = this.editedValue();
			this.editingControl.Visible = false;
			if (keep && !string.IsNullOrEmpty(this.EditingPropertyName))
				commit(value);
		}

		/// <summary>The editing control and each control in it hand Escape, Enter and Tab to OnEditingKeyDown (not to the form: Tab doesn't walk through its fields, Enter doesn't click its focused button).</summary>
		private void HookKeys(Control control)
		{
			control.PreviewKeyDown -= OnEditingPreviewKeyDown;
			control.PreviewKeyDown += OnEditingPreviewKeyDown;
			control.KeyDown -= this.OnEditingKeyDown;
			control.KeyDown += this.OnEditingKeyDown;
			foreach (Control child in control.Controls)
				this.HookKeys(child);
		}

		private static void OnEditingPreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
		{
			e.IsInputKey |= e.KeyCode == Keys.Escape || e.KeyCode == Keys.Enter || e.KeyCode == Keys.Tab;
		}

		/// <summary>As in the host's other cells: Escape drops the edit, Enter keeps it, Tab keeps it and moves on; the host takes the focus.</summary>
		private void OnEditingKeyDown(object sender, KeyEventArgs e)
		{
			if (this.commitEdit == null || (e.KeyCode != Keys.Escape && e.KeyCode != Keys.Enter && e.KeyCode != Keys.Tab))
				return;
			e.Handled = e.SuppressKeyPress = true;
			System.Action<bool> tab = this.tabEdit;
			this.editHost.Focus();
			this.EndEdit(e.KeyCode != Keys.Escape);
			if (e.KeyCode == Keys.Tab)
				tab(e.Shift);
		}

		private void OnHostMouseDown(object sender, MouseEventArgs e)
		{
			if (!this.editBounds.Contains(e.Location))
				this.EndEdit(true);
		}

		private void OnHostMouseWheel(object sender, MouseEventArgs e)
		{
			this.EndEdit(true);
		}

		private static void SetValue(Control control, string propertyName, object value, string text)
		{
			if (string.IsNullOrEmpty(propertyName))
				control.Text = text;
			else
				TypeDescriptor.GetProperties(control)[propertyName].SetValue(control, value == System.DBNull.Value ? null : value);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}

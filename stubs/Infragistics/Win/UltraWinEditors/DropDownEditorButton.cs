// Stand-in for the vendor control library (not its code): an editor button that drops down a control of the form under the editor.
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class DropDownEditorButton : EditorButton, IMessageFilter
	{
		private static readonly Dictionary<Control, DropDownEditorButton> buttonsOfControls = new Dictionary<Control, DropDownEditorButton>();
		private Control control;
		/// <summary>The control's own height, given back when it closes (it is made shorter where the room under or above the editor is less).</summary>
		private int controlHeight;

		public DropDownEditorButton()
		{
		}

		public DropDownEditorButton(string key) : base(key)
		{
		}

		/// <summary>The control the button drops down.</summary>
		public Control Control
		{
			get { return this.control; }
			set
			{
				if (this.control != null)
					buttonsOfControls.Remove(this.control);
				this.control = value;
				if (value != null)
					buttonsOfControls[value] = this;
			}
		}

		public bool IsDroppedDown { get; private set; }

		/// <summary>The drop-down button whose Control the control is (null when there is none).</summary>
		public static DropDownEditorButton FromControl(Control control)
		{
			DropDownEditorButton button;
			return control != null && buttonsOfControls.TryGetValue(control, out button) ? button : null;
		}

		/// <summary>
		/// Drops the control down: the control is placed whole within its parent under the editor (above it where there is more room there,
		/// no taller than the room) before the owning control raises BeforeEditorButtonDropDown, so that what the handler scrolls into view
		/// stays in view; a cancel keeps it closed. The control then shows and takes the keyboard.
		/// A button with no control is not left dropped down: the owner's handler drops down what it drops, on each press.
		/// </summary>
		public bool DropDown()
		{
			if (this.IsDroppedDown)
				return true;
			Control editor = this.Owner as Control;
			Control parent = this.control != null ? this.control.Parent : null;
			if (this.control != null)
				this.controlHeight = this.control.Height;
			if (editor != null && editor.Parent != null && parent != null)
			{
				Rectangle at = parent.RectangleToClient(editor.Parent.RectangleToScreen(editor.Bounds));
				// A parent not shown yet (a tab page not selected) has no size of its own to fit in.
				int below = parent.Visible ? parent.ClientSize.Height - at.Bottom : this.controlHeight, above = at.Top;
				int height = System.Math.Min(this.controlHeight, System.Math.Max(below, above));
				this.control.Bounds = new Rectangle(at.Left, below >= height ? at.Bottom : at.Top - height, this.control.Width, height);
			}
			if (this.Owner != null && this.Owner.OnBeforeEditorButtonDropDown(new BeforeEditorButtonDropDownEventArgs { Button = this }))
			{
				if (this.control != null)
					this.control.Height = this.controlHeight;
				return false;
			}
			this.IsDroppedDown = this.control != null;
			if (this.control != null)
			{
				this.control.Visible = true;
				this.control.BringToFront();
				this.control.Focus();
				Application.AddMessageFilter(this);
			}
			return true;
		}

		/// <summary>While the control is dropped down, Escape, F4 or Alt+Up in it, or a mouse press on its form outside it and the editor, closes it.</summary>
		bool IMessageFilter.PreFilterMessage(ref Message m)
		{
			const int KeyDown = 0x100, SystemKeyDown = 0x104;
			Keys key = (Keys)(int)m.WParam | Control.ModifierKeys;
			if (this.control == null || this.control.IsDisposed)
				Application.RemoveMessageFilter(this);
			else if ((m.Msg == KeyDown || m.Msg == SystemKeyDown) && this.control.ContainsFocus && (key == Keys.Escape || key == Keys.F4 || key == (Keys.Alt | Keys.Up)))
			{
				this.CloseUp();
				return true;
			}
			else if (this.Owner is Control && Infragistics.Win.UltraWinGrid.UltraCombo.PressedElsewhere(ref m, (Control)this.Owner, this.control))
				this.CloseUp();
			return false;
		}

		/// <summary>Closes the drop-down: the control hides (giving the keyboard back to the editor) and the owning control raises AfterEditorButtonCloseUp.</summary>
		public void CloseUp()
		{
			if (!this.IsDroppedDown)
				return;
			this.IsDroppedDown = false;
			if (this.control != null)
			{
				// The keyboard goes back to the editor where the control had it.
				if (this.control.ContainsFocus && this.Owner is Control)
					((Control)this.Owner).Focus();
				this.control.Visible = false;
				this.control.Height = this.controlHeight;
				Application.RemoveMessageFilter(this);
			}
			if (this.Owner != null)
				this.Owner.OnAfterEditorButtonCloseUp(new EditorButtonEventArgs { Button = this });
		}

		/// <summary>A click drops the control down or closes it.</summary>
		public override void PerformClick()
		{
			if (this.IsDroppedDown)
				this.CloseUp();
			else
				this.DropDown();
		}
	}
}

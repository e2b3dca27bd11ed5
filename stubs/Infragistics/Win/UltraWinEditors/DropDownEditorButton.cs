// Stand-in for the vendor control library (not its code): an editor button that drops down a control of the form under the editor.
using System.Collections.Generic;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class DropDownEditorButton : EditorButton
	{
		private static readonly Dictionary<Control, DropDownEditorButton> buttonsOfControls = new Dictionary<Control, DropDownEditorButton>();
		private Control control;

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

		/// <summary>Drops the control down: the owning control raises BeforeEditorButtonDropDown first (a cancel keeps it closed); the control shows under the editor and takes the keyboard.</summary>
		public bool DropDown()
		{
			if (this.IsDroppedDown)
				return true;
			if (this.Owner != null && this.Owner.OnBeforeEditorButtonDropDown(new BeforeEditorButtonDropDownEventArgs { Button = this }))
				return false;
			this.IsDroppedDown = true;
			if (this.control != null)
			{
				// The control shows just under the editor the button belongs to.
				Control editor = this.Owner as Control;
				if (editor != null && editor.Parent != null && this.control.Parent != null)
					this.control.Location = this.control.Parent.PointToClient(editor.Parent.PointToScreen(new System.Drawing.Point(editor.Left, editor.Bottom)));
				this.control.Visible = true;
				this.control.BringToFront();
				this.control.Focus();
			}
			return true;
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

// Stand-in for the vendor control library (not its code): hides a combo box's drop-down button as an editor's
// DropDownButtonDisplayStyle says: Never hides it, OnMouseEnter shows it only while the mouse is over the editor or the editor
// has the focus, Always shows it. The button is hidden under a plain cover in the editor's back colour, a click on which goes
// to the editor as a click on its text would.
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	internal sealed class DropDownButtonCover : Control
	{
		private readonly ComboBox owner;
		private ButtonDisplayStyle style;

		private DropDownButtonCover(ComboBox owner)
		{
			this.owner = owner;
			this.SetStyle(ControlStyles.Selectable, false);
			owner.Resize += (sender, e) => this.Update();
			owner.MouseEnter += (sender, e) => this.Update();
			owner.MouseLeave += (sender, e) => this.Update();
			owner.Enter += (sender, e) => this.Update();
			owner.Leave += (sender, e) => this.Update();
			// The combo's own text box takes the mouse over most of it.
			foreach (Control child in owner.Controls)
			{
				child.MouseEnter += (sender, e) => this.Update();
				child.MouseLeave += (sender, e) => this.Update();
			}
		}

		/// <summary>Shows or hides the owner's drop-down button as the style says.</summary>
		internal static void Apply(ComboBox owner, ButtonDisplayStyle style)
		{
			DropDownButtonCover cover = owner.Controls.OfType<DropDownButtonCover>().FirstOrDefault();
			if (cover == null)
			{
				if (style == ButtonDisplayStyle.Always)
					return;
				cover = new DropDownButtonCover(owner);
				owner.Controls.Add(cover);
			}
			cover.style = style;
			cover.Update();
		}

		private new void Update()
		{
			int width = SystemInformation.VerticalScrollBarWidth;
			this.Bounds = new Rectangle(this.owner.ClientSize.Width - width - 2, 2, width, System.Math.Max(0, this.owner.ClientSize.Height - 4));
			this.BackColor = this.owner.Enabled ? this.owner.BackColor : SystemColors.Control;
			bool mouseOver = this.owner.ClientRectangle.Contains(this.owner.PointToClient(Control.MousePosition));
			this.Visible = this.style == ButtonDisplayStyle.Never || (this.style == ButtonDisplayStyle.OnMouseEnter && !mouseOver && !this.owner.ContainsFocus);
			if (this.Visible)
				this.BringToFront();
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			this.owner.Focus();
			if (this.owner.DropDownStyle == ComboBoxStyle.DropDownList)
				this.owner.DroppedDown = true;
		}
	}
}

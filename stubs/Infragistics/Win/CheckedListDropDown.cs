// Stand-in for the vendor control library (not its code): the dropped-down list of a combo whose items show check boxes (used by the combo, the combo editor and a grid cell edited by a combo editor).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	internal static class CheckedListDropDown
	{
		/// <summary>Adds to the menu a check box item for each text, in the state checkState gives; a click on one calls toggle with its index
		/// and shows the states after it (a handler of the change may have checked or unchecked others), and the menu opens again at the point
		/// on the owner for the next check (closing it otherwise, or Enter, closes it). A check box aligned elsewhere than left is drawn where the alignment puts it in the item.</summary>
		internal static void AddCheckItems(ContextMenuStrip menu, Control owner, Point at, IList<string> texts, Func<int, CheckState> checkState, Action<int> toggle, ContentAlignment checkBoxAlignment = ContentAlignment.MiddleLeft)
		{
			menu.Font = owner.Font;
			menu.ShowCheckMargin = false;
			if ((checkBoxAlignment & (ContentAlignment.TopLeft | ContentAlignment.MiddleLeft | ContentAlignment.BottomLeft)) == 0)
			{
				menu.ShowImageMargin = false;
				menu.Renderer = new AlignedCheckBoxRenderer(checkBoxAlignment);
			}
			for (int i = 0; i < texts.Count; i++)
			{
				int index = i;
				ToolStripMenuItem item = new ToolStripMenuItem(texts[i]) { CheckState = checkState(i), Image = CheckBox(checkState(i)) };
				item.Click += (sender, args) =>
				{
					toggle(index);
					for (int j = 0; j < menu.Items.Count; j++)
					{
						ToolStripMenuItem shown = (ToolStripMenuItem)menu.Items[j];
						if (shown.CheckState != checkState(j) || j == index)
						{
							shown.CheckState = checkState(j);
							shown.Image = CheckBox(shown.CheckState);
						}
					}
				};
				menu.Items.Add(item);
			}
			// Enter closes the list as it is (the menu would take it as a click on the highlighted item, checking or unchecking it).
			menu.PreviewKeyDown += (sender, args) =>
			{
				if (args.KeyCode == Keys.Enter)
					menu.Close(ToolStripDropDownCloseReason.Keyboard);
			};
			menu.Closed += (sender, args) =>
			{
				if (args.CloseReason == ToolStripDropDownCloseReason.ItemClicked && !owner.IsDisposed)
					owner.BeginInvoke((Action)(() =>
					{
						if (!owner.IsDisposed && owner.Visible)
							menu.Show(owner, at);
					}));
			};
		}

		/// <summary>Draws each item's check box (its image) after its text, at the alignment's place in the item.</summary>
		private class AlignedCheckBoxRenderer : ToolStripProfessionalRenderer
		{
			private readonly ContentAlignment alignment;

			internal AlignedCheckBoxRenderer(ContentAlignment alignment)
			{
				this.alignment = alignment;
			}

			protected override void OnRenderItemText(ToolStripItemTextRenderEventArgs e)
			{
				base.OnRenderItemText(e);
				Size room = e.Item.Size - e.Item.Image.Size;
				int column = (this.alignment & (ContentAlignment.TopRight | ContentAlignment.MiddleRight | ContentAlignment.BottomRight)) != 0 ? room.Width - 6 : room.Width / 2;
				int row = (this.alignment & (ContentAlignment.TopLeft | ContentAlignment.TopCenter | ContentAlignment.TopRight)) != 0 ? 3
					: (this.alignment & (ContentAlignment.BottomLeft | ContentAlignment.BottomCenter | ContentAlignment.BottomRight)) != 0 ? room.Height - 3 : room.Height / 2;
				e.Graphics.DrawImage(e.Item.Image, column, row);
			}
		}

		/// <summary>A check box in the state, drawn as the system draws one.</summary>
		private static Image CheckBox(CheckState state)
		{
			Bitmap box = new Bitmap(13, 13);
			using (Graphics g = Graphics.FromImage(box))
			{
				Rectangle bounds = new Rectangle(0, 0, 13, 13);
				if (state == CheckState.Indeterminate)
					ControlPaint.DrawMixedCheckBox(g, bounds, ButtonState.Checked);
				else
					ControlPaint.DrawCheckBox(g, bounds, state == CheckState.Checked ? ButtonState.Checked : ButtonState.Normal);
			}
			return box;
		}
	}
}

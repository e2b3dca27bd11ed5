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
		/// on the owner for the next check (closing it otherwise, or Enter, closes it). A check box aligned elsewhere than left is drawn where the alignment puts it in the item.
		/// Unless checkArea is Item, only a click on the box checks: a click on the rest of the item closes the list and checks nothing
		/// (it picks the item with pick, where one is given).</summary>
		internal static void AddCheckItems(ContextMenuStrip menu, Control owner, Point at, IList<string> texts, Func<int, CheckState> checkState, Action<int> toggle, ContentAlignment checkBoxAlignment = ContentAlignment.MiddleLeft, ItemCheckArea checkArea = ItemCheckArea.Item, Action<int> pick = null)
		{
			// Whether the mouse went down on an item outside its box while only the box checks.
			bool outsideBox = false;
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
				if (IsCenter(checkBoxAlignment) && !IsMiddle(checkBoxAlignment))
					item.Padding = new Padding(0, (checkBoxAlignment & ContentAlignment.TopCenter) != 0 ? 15 : 0, 0, (checkBoxAlignment & ContentAlignment.BottomCenter) != 0 ? 15 : 0);
				item.MouseDown += (sender, args) =>
				{
					Point inItem = menu.PointToClient(Control.MousePosition) - (Size)item.Bounds.Location;
					outsideBox = checkArea != ItemCheckArea.Item && !BoxBounds(item, checkBoxAlignment).Contains(inItem);
					// The list closes at once, not as a click on an item (which its owner takes for "stays open").
					if (outsideBox)
					{
						menu.Close(ToolStripDropDownCloseReason.CloseCalled);
						pick?.Invoke(index);
					}
				};
				item.Click += (sender, args) =>
				{
					if (outsideBox)
						return;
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

		private static bool IsCenter(ContentAlignment alignment)
		{
			return (alignment & (ContentAlignment.TopCenter | ContentAlignment.MiddleCenter | ContentAlignment.BottomCenter)) != 0;
		}

		private static bool IsMiddle(ContentAlignment alignment)
		{
			return (alignment & (ContentAlignment.MiddleLeft | ContentAlignment.MiddleCenter | ContentAlignment.MiddleRight)) != 0;
		}

		/// <summary>Where the item's check box lies in it: in the image margin at the left, else at the alignment's place (a centred box with its text,
		/// MiddleCenter before the text and TopCenter/BottomCenter above/below it, so that it never covers the text).</summary>
		private static Rectangle BoxBounds(ToolStripItem item, ContentAlignment alignment)
		{
			Size box = new Size(13, 13);
			if ((alignment & (ContentAlignment.TopLeft | ContentAlignment.MiddleLeft | ContentAlignment.BottomLeft)) != 0)
				return new Rectangle(0, 0, 24, item.Height);
			Size room = item.Size - box;
			int row = (alignment & (ContentAlignment.TopLeft | ContentAlignment.TopCenter | ContentAlignment.TopRight)) != 0 ? 3
				: (alignment & (ContentAlignment.BottomLeft | ContentAlignment.BottomCenter | ContentAlignment.BottomRight)) != 0 ? room.Height - 3 : room.Height / 2;
			if (!IsCenter(alignment))
				return new Rectangle(room.Width - 6, row, box.Width, box.Height);
			if (!IsMiddle(alignment))
				return new Rectangle(room.Width / 2, row, box.Width, box.Height);
			int textWidth = TextRenderer.MeasureText(item.Text, item.Font).Width;
			return new Rectangle(Math.Max(2, (item.Width - box.Width - 4 - textWidth) / 2), row, box.Width, box.Height);
		}

		/// <summary>Draws each item's check box (its image) at the alignment's place in the item (BoxBounds); a centred box moves the text beside it.</summary>
		private class AlignedCheckBoxRenderer : ToolStripProfessionalRenderer
		{
			private readonly ContentAlignment alignment;

			internal AlignedCheckBoxRenderer(ContentAlignment alignment)
			{
				this.alignment = alignment;
			}

			protected override void OnRenderItemText(ToolStripItemTextRenderEventArgs e)
			{
				Rectangle box = BoxBounds(e.Item, this.alignment);
				if (!IsCenter(this.alignment))
					base.OnRenderItemText(e);
				else
				{
					Rectangle text = IsMiddle(this.alignment) ? new Rectangle(box.Right + 4, 0, e.Item.Width - box.Right - 4, e.Item.Height)
						: (this.alignment & ContentAlignment.TopCenter) != 0 ? new Rectangle(0, box.Bottom, e.Item.Width, e.Item.Height - box.Bottom)
						: new Rectangle(0, 0, e.Item.Width, box.Top);
					TextFormatFlags flags = TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | (IsMiddle(this.alignment) ? TextFormatFlags.Left : TextFormatFlags.HorizontalCenter);
					TextRenderer.DrawText(e.Graphics, e.Text, e.TextFont, text, e.TextColor, flags);
				}
				e.Graphics.DrawImage(e.Item.Image, box.X, box.Y);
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

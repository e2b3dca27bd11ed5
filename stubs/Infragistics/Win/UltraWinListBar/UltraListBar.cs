// Stand-in for the vendor control library (not its code): a list bar (drawn plainly: a header for each group, the selected group's items with their images under its header, or, Horizontal, headers as strips at the sides and the items side by side between them; a click on a header selects the group, on an item selects the item).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListBar
{
	public class UltraListBar : Control, ISupportInitialize
	{
		private const int HeaderHeight = 22;
		private const int ItemHeight = 22;
		private readonly GroupsCollection groups;
		private Group selectedGroup;
		private Appearance appearance;
		private Appearance itemAppearance;

		/// <summary>A new list bar holds one group, as the designer's does.</summary>
		public UltraListBar()
		{
			this.groups = new GroupsCollection(this);
			this.groups.Add("Group 0", "Group 0");
			this.SetStyle(ControlStyles.ResizeRedraw, true);
		}

		public event ItemEventHandler ItemSelected;
		public event GroupEventHandler GroupSelected;

		public GroupsCollection Groups
		{
			get { return this.groups; }
		}

		public Orientation Orientation { get; set; }
		public ImageList LargeImageList { get; set; }
		public ImageList SmallImageList { get; set; }

		/// <summary>The bar's appearance, made on first use.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		/// <summary>The items' default appearance, made on first use.</summary>
		public Appearance ItemAppearance
		{
			get { return this.itemAppearance ?? (this.itemAppearance = new Appearance()); }
			set { this.itemAppearance = value; }
		}

		/// <summary>The group whose items are shown; the first group until another is selected.</summary>
		public Group SelectedGroup
		{
			get
			{
				if (this.selectedGroup == null || this.groups.IndexOf(this.selectedGroup) < 0)
					this.selectedGroup = this.groups.Count > 0 ? this.groups[0] : null;
				return this.selectedGroup;
			}
			set
			{
				bool changed = value != this.SelectedGroup;
				this.selectedGroup = value;
				this.Invalidate();
				if (changed && value != null)
					this.OnGroupSelected(new GroupEventArgs(value));
			}
		}

		/// <summary>The item last selected.</summary>
		public Item SelectedItem { get; private set; }

		/// <summary>Selects the item (as a click on it does) and raises ItemSelected.</summary>
		public void SelectItem(Item item)
		{
			this.SelectedItem = item;
			this.Invalidate();
			this.OnItemSelected(new ItemEventArgs(item));
		}

		protected virtual void OnItemSelected(ItemEventArgs e)
		{
			if (this.ItemSelected != null)
				this.ItemSelected(this, e);
		}

		protected virtual void OnGroupSelected(GroupEventArgs e)
		{
			if (this.GroupSelected != null)
				this.GroupSelected(this, e);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		private bool IsHorizontal
		{
			get { return this.Orientation == Orientation.Horizontal; }
		}

		// Headers of the groups up to the selected one at the top (Horizontal: the left), the rest at the bottom (right).
		private Rectangle GetHeaderBounds(int index)
		{
			int selected = this.groups.IndexOf(this.SelectedGroup);
			int fromEnd = this.groups.Count - index;
			if (this.IsHorizontal)
				return new Rectangle(index <= selected ? index * HeaderHeight : this.ClientSize.Width - fromEnd * HeaderHeight, 0, HeaderHeight, this.ClientSize.Height);
			if (index <= selected)
				return new Rectangle(0, index * HeaderHeight, this.ClientSize.Width, HeaderHeight);
			return new Rectangle(0, this.ClientSize.Height - fromEnd * HeaderHeight, this.ClientSize.Width, HeaderHeight);
		}

		// Items one under another below the selected header; Horizontal: side by side right of it, each as wide as its text or image.
		private Rectangle GetItemBounds(int index)
		{
			int start = (this.groups.IndexOf(this.SelectedGroup) + 1) * HeaderHeight;
			if (!this.IsHorizontal)
				return new Rectangle(4, start + index * ItemHeight + 2, Math.Max(0, this.ClientSize.Width - 8), ItemHeight);
			int x = start + 4;
			for (int i = 0; ; i++)
			{
				Item item = this.SelectedGroup.Items[i];
				Image image = this.GetItemImage(item);
				int width = Math.Max(TextRenderer.MeasureText(item.Text ?? item.Key ?? string.Empty, this.Font).Width, image == null ? 0 : Math.Min(image.Width, 32)) + 12;
				if (i == index)
					return new Rectangle(x, 2, width, Math.Max(0, this.ClientSize.Height - 4));
				x += width;
			}
		}

		/// <summary>The item's own image, else its image in the large (Horizontal) or small image list; null if none.</summary>
		private Image GetItemImage(Item item)
		{
			if (item.Appearance.Image is Image)
				return (Image)item.Appearance.Image;
			ImageList list = this.IsHorizontal ? this.LargeImageList : this.SmallImageList;
			int index = this.IsHorizontal ? item.LargeImageIndex : item.SmallImageIndex;
			return list != null && index >= 0 && index < list.Images.Count ? list.Images[index] : null;
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			for (int i = 0; i < this.groups.Count; i++)
			{
				Rectangle header = this.GetHeaderBounds(i);
				e.Graphics.FillRectangle(SystemBrushes.Control, header);
				e.Graphics.DrawRectangle(SystemPens.ControlDark, header.X, header.Y, header.Width - 1, header.Height - 1);
				if (this.IsHorizontal)
				{
					// A side strip: its text reads bottom to top.
					System.Drawing.Drawing2D.GraphicsState state = e.Graphics.Save();
					e.Graphics.TranslateTransform(header.Left, header.Bottom);
					e.Graphics.RotateTransform(-90);
					TextRenderer.DrawText(e.Graphics, this.groups[i].Text, this.Font, new Rectangle(0, 0, header.Height, header.Width), this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
					e.Graphics.Restore(state);
				}
				else
					TextRenderer.DrawText(e.Graphics, this.groups[i].Text, this.Font, header, this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
			}
			Group selected = this.SelectedGroup;
			if (selected == null)
				return;
			for (int i = 0; i < selected.Items.Count; i++)
			{
				Item item = selected.Items[i];
				Rectangle bounds = this.GetItemBounds(i);
				Color color = item.Appearance.ForeColor.IsEmpty ? this.ForeColor : item.Appearance.ForeColor;
				if (item == this.SelectedItem)
					e.Graphics.FillRectangle(SystemBrushes.Highlight, bounds);
				Image image = this.GetItemImage(item);
				Rectangle textBounds = bounds;
				if (image != null && this.IsHorizontal)
				{
					// The image above the text.
					Size size = new Size(Math.Min(image.Width, 32), Math.Min(image.Height, 32));
					e.Graphics.DrawImage(image, new Rectangle(bounds.X + (bounds.Width - size.Width) / 2, bounds.Y + 2, size.Width, size.Height));
					textBounds = new Rectangle(bounds.X, bounds.Y + size.Height + 4, bounds.Width, Math.Max(0, bounds.Height - size.Height - 4));
				}
				else if (image != null)
				{
					e.Graphics.DrawImage(image, new Rectangle(bounds.X, bounds.Y + (bounds.Height - 16) / 2, 16, 16));
					textBounds = new Rectangle(bounds.X + 20, bounds.Y, Math.Max(0, bounds.Width - 20), bounds.Height);
				}
				TextRenderer.DrawText(e.Graphics, item.Text ?? item.Key, this.Font, textBounds, item == this.SelectedItem ? SystemColors.HighlightText : color, (this.IsHorizontal ? TextFormatFlags.HorizontalCenter | TextFormatFlags.Top : TextFormatFlags.Left | TextFormatFlags.VerticalCenter) | TextFormatFlags.EndEllipsis);
			}
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			if (e.Button != MouseButtons.Left)
				return;
			for (int i = 0; i < this.groups.Count; i++)
			{
				if (this.GetHeaderBounds(i).Contains(e.Location))
				{
					this.SelectedGroup = this.groups[i];
					return;
				}
			}
			Group selected = this.SelectedGroup;
			if (selected == null)
				return;
			for (int i = 0; i < selected.Items.Count; i++)
			{
				if (this.GetItemBounds(i).Contains(e.Location))
				{
					this.SelectItem(selected.Items[i]);
					return;
				}
			}
		}
	}
}

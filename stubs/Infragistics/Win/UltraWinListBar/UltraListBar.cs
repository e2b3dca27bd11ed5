// Stand-in for the vendor control library (not its code): a list bar (drawn plainly: a header for each group, the selected group's items listed by text under its header; a click on a header selects the group, on an item selects the item).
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

		// Headers of the groups up to the selected one at the top, the rest at the bottom.
		private Rectangle GetHeaderBounds(int index)
		{
			int selected = this.groups.IndexOf(this.SelectedGroup);
			if (index <= selected)
				return new Rectangle(0, index * HeaderHeight, this.ClientSize.Width, HeaderHeight);
			int fromBottom = this.groups.Count - index;
			return new Rectangle(0, this.ClientSize.Height - fromBottom * HeaderHeight, this.ClientSize.Width, HeaderHeight);
		}

		private Rectangle GetItemBounds(int index)
		{
			int top = (this.groups.IndexOf(this.SelectedGroup) + 1) * HeaderHeight;
			return new Rectangle(4, top + index * ItemHeight + 2, Math.Max(0, this.ClientSize.Width - 8), ItemHeight);
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			for (int i = 0; i < this.groups.Count; i++)
			{
				Rectangle header = this.GetHeaderBounds(i);
				e.Graphics.FillRectangle(SystemBrushes.Control, header);
				e.Graphics.DrawRectangle(SystemPens.ControlDark, header.X, header.Y, header.Width - 1, header.Height - 1);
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
				TextRenderer.DrawText(e.Graphics, item.Text ?? item.Key, this.Font, bounds, item == this.SelectedItem ? SystemColors.HighlightText : color, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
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

// Stand-in for the vendor control library (not its code): an explorer bar (drawn plainly: the selected group's container fills the bar above a strip of group headers; a click on a header selects its group).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBar : Control, ISupportInitialize
	{
		private const int HeaderHeight = 24;
		private readonly UltraExplorerBarGroupsCollection groups;
		private UltraExplorerBarGroup selectedGroup;

		public UltraExplorerBar()
		{
			this.groups = new UltraExplorerBarGroupsCollection(this);
			this.SetStyle(ControlStyles.ResizeRedraw, true);
		}

		public UltraExplorerBarGroupsCollection Groups
		{
			get { return this.groups; }
		}

		public ImageList ImageListLarge { get; set; }
		public Size ImageSizeLarge { get; set; }
		public UltraExplorerBarStyle Style { get; set; }
		public UltraExplorerBarViewStyle ViewStyle { get; set; }
		public Appearance Appearance { get; set; }
		public UIElementBorderStyle BorderStyle { get; set; }
		public UltraExplorerBarGroupSettings GroupSettings { get; } = new UltraExplorerBarGroupSettings();
		public int GroupSpacing { get; set; }

		/// <summary>The group whose container is shown; the first group until another is selected.</summary>
		public UltraExplorerBarGroup SelectedGroup
		{
			get
			{
				if (this.selectedGroup == null || this.groups.IndexOf(this.selectedGroup) < 0)
					this.selectedGroup = this.groups.Count > 0 ? this.groups[0] : null;
				return this.selectedGroup;
			}
			set
			{
				this.selectedGroup = value;
				this.PerformLayout();
				this.Invalidate();
			}
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		internal void OnGroupsChanged()
		{
			this.PerformLayout();
			this.Invalidate();
		}

		private Rectangle GetHeaderBounds(int index)
		{
			int top = this.ClientSize.Height - (this.groups.Count - index) * HeaderHeight;
			return new Rectangle(0, top, this.ClientSize.Width, HeaderHeight);
		}

		protected override void OnLayout(LayoutEventArgs levent)
		{
			base.OnLayout(levent);
			UltraExplorerBarGroup selected = this.SelectedGroup;
			Rectangle area = new Rectangle(0, 0, this.ClientSize.Width, Math.Max(0, this.ClientSize.Height - this.groups.Count * HeaderHeight));
			foreach (Control control in this.Controls)
			{
				UltraExplorerBarContainerControl container = control as UltraExplorerBarContainerControl;
				if (container == null)
					continue;
				bool shown = selected != null && selected.Container == container;
				container.Visible = shown;
				if (shown)
					container.Bounds = area;
			}
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			for (int i = 0; i < this.groups.Count; i++)
			{
				Rectangle header = this.GetHeaderBounds(i);
				UltraExplorerBarGroup group = this.groups[i];
				e.Graphics.FillRectangle(group == this.SelectedGroup ? SystemBrushes.ControlDark : SystemBrushes.Control, header);
				e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, header.X, header.Y, header.Width - 1, header.Height - 1);
				TextRenderer.DrawText(e.Graphics, group.Text, this.Font, header, this.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
			}
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			for (int i = 0; i < this.groups.Count; i++)
			{
				if (this.GetHeaderBounds(i).Contains(e.Location))
					this.SelectedGroup = this.groups[i];
			}
		}
	}
}

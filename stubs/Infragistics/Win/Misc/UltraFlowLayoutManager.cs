// Stand-in for the vendor control library (not its code): a flow layout manager: it places its container's controls one after another, in rows (or columns when Vertical), inside its Margins.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Layout;

namespace Infragistics.Win.Misc
{
	public class UltraFlowLayoutManager : Component, ISupportInitialize
	{
		private bool wrapItems = true;
		private Orientation orientation;
		private DefaultableFlowLayoutAlignment horizontalAlignment, verticalAlignment;
		private Control containerControl;

		/// <summary>Whether a row (column) that is full goes on in a new one; without, all the controls stay in one.</summary>
		public bool WrapItems
		{
			get { return this.wrapItems; }
			set { this.wrapItems = value; this.Relayout(); }
		}

		/// <summary>Horizontal: rows, left to right; Vertical: columns, top to bottom.</summary>
		public Orientation Orientation
		{
			get { return this.orientation; }
			set { this.orientation = value; this.Relayout(); }
		}

		/// <summary>The space between two controls.</summary>
		private const int Gap = 5;

		/// <summary>The container whose controls are laid out, each time it lays out.</summary>
		public Control ContainerControl
		{
			get { return this.containerControl; }
			set
			{
				if (this.containerControl != null)
					this.containerControl.Layout -= this.OnContainerLayout;
				this.containerControl = value;
				if (value != null)
				{
					value.Layout += this.OnContainerLayout;
					value.PerformLayout();
				}
			}
		}

		/// <summary>Where each row sits across (Horizontal), or the block of columns (Vertical): Near, Center or Far (Default and Leading: Near).</summary>
		public DefaultableFlowLayoutAlignment HorizontalAlignment
		{
			get { return this.horizontalAlignment; }
			set { this.horizontalAlignment = value; this.Relayout(); }
		}

		/// <summary>Where each column sits down (Vertical), or the block of rows (Horizontal).</summary>
		public DefaultableFlowLayoutAlignment VerticalAlignment
		{
			get { return this.verticalAlignment; }
			set { this.verticalAlignment = value; this.Relayout(); }
		}

		private void Relayout()
		{
			if (this.containerControl != null)
				this.containerControl.PerformLayout();
		}

		/// <summary>The offset that places a length of used in free space by the alignment.</summary>
		private static int Offset(DefaultableFlowLayoutAlignment alignment, int free)
		{
			return alignment == DefaultableFlowLayoutAlignment.Center ? free / 2 : alignment == DefaultableFlowLayoutAlignment.Far ? free : 0;
		}

		/// <summary>The size a control without a set preferred size had when it was first laid out.</summary>
		private readonly Dictionary<Control, Size> naturalSizes = new Dictionary<Control, Size>();

		private Size PreferredSizeOf(Control control)
		{
			return UltraGridBagLayoutPanel.PreferredSizeOf(control, this.preferredSizes, this.naturalSizes);
		}

		/// <summary>
		/// Fills lines (rows, or columns when Vertical) with the visible controls in their order, a new line where the next one does not fit and
		/// WrapItems is on; each line is aligned along it, and the block of lines across them.
		/// </summary>
		private void OnContainerLayout(object sender, LayoutEventArgs e)
		{
			bool vertical = this.orientation == Orientation.Vertical;
			Rectangle area = this.containerControl.DisplayRectangle;
			area = new Rectangle(area.X + this.margins.Left, area.Y + this.margins.Top, System.Math.Max(0, area.Width - this.margins.Left - this.margins.Right), System.Math.Max(0, area.Height - this.margins.Top - this.margins.Bottom));
			int room = vertical ? area.Height : area.Width;
			List<List<Control>> lines = new List<List<Control>>();
			List<int> lengths = new List<int>(), depths = new List<int>();
			foreach (Control control in this.containerControl.Controls)
			{
				if (!control.Visible)
					continue;
				Size size = this.PreferredSizeOf(control);
				int length = vertical ? size.Height : size.Width, depth = vertical ? size.Width : size.Height;
				int last = lines.Count - 1;
				if (last < 0 || this.wrapItems && lengths[last] + Gap + length > room)
				{
					lines.Add(new List<Control>());
					lengths.Add(-Gap);
					depths.Add(0);
					last++;
				}
				lines[last].Add(control);
				lengths[last] += Gap + length;
				depths[last] = System.Math.Max(depths[last], depth);
			}
			int block = -Gap;
			foreach (int depth in depths)
				block += Gap + depth;
			int across = Offset(vertical ? this.horizontalAlignment : this.verticalAlignment, (vertical ? area.Width : area.Height) - block);
			for (int i = 0; i < lines.Count; i++)
			{
				int along = Offset(vertical ? this.verticalAlignment : this.horizontalAlignment, room - lengths[i]);
				foreach (Control control in lines[i])
				{
					Size size = this.PreferredSizeOf(control);
					if (vertical)
						control.SetBounds(area.X + across, area.Y + along, size.Width, size.Height);
					else
						control.SetBounds(area.X + along, area.Y + across, size.Width, size.Height);
					along += Gap + (vertical ? size.Height : size.Width);
				}
				across += Gap + depths[i];
			}
		}
		private readonly Dictionary<Control, Size> preferredSizes = new Dictionary<Control, Size>();
		private readonly Insets margins = new Insets();

		public UltraFlowLayoutManager()
		{
		}

		public UltraFlowLayoutManager(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}


		public Insets Margins
		{
			get { return this.margins; }
		}

		public void SetPreferredSize(Control control, Size size)
		{
			this.preferredSizes[control] = size;
			this.Relayout();
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}

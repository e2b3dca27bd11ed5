// Stand-in for the vendor control library (not its code): a grid-bag layout manager: it lays out its container's constrained controls, inside its Margins, by the grid-bag panel's rules.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Layout;

namespace Infragistics.Win.Misc
{
	public class UltraGridBagLayoutManager : Component, ISupportInitialize
	{
		private readonly Dictionary<Control, Size> minimumSizes = new Dictionary<Control, Size>();
		private readonly Dictionary<Control, GridBagConstraint> constraints = new Dictionary<Control, GridBagConstraint>();
		private readonly Dictionary<Control, Size> preferredSizes = new Dictionary<Control, Size>();
		private readonly Insets margins = new Insets();

		public UltraGridBagLayoutManager()
		{
		}

		public UltraGridBagLayoutManager(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		private Control containerControl;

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

		public bool ExpandToFitHeight { get; set; }
		public bool ExpandToFitWidth { get; set; }

		/// <summary>The size a control without a set preferred size had when it was first laid out.</summary>
		private readonly Dictionary<Control, Size> naturalSizes = new Dictionary<Control, Size>();

		private Size PreferredSizeOf(Control control)
		{
			return UltraGridBagLayoutPanel.PreferredSizeOf(control, this.preferredSizes, this.naturalSizes);
		}

		private void OnContainerLayout(object sender, LayoutEventArgs e)
		{
			List<Control> items = new List<Control>();
			foreach (Control control in this.containerControl.Controls)
				if (control.Visible && this.constraints.ContainsKey(control))
					items.Add(control);
			Rectangle area = this.containerControl.DisplayRectangle;
			area = new Rectangle(area.X + this.margins.Left, area.Y + this.margins.Top, System.Math.Max(0, area.Width - this.margins.Left - this.margins.Right), System.Math.Max(0, area.Height - this.margins.Top - this.margins.Bottom));
			UltraGridBagLayoutPanel.Arrange(area, items, this.constraints, this.PreferredSizeOf, this.ExpandToFitWidth, this.ExpandToFitHeight);
		}

		private void Relayout()
		{
			if (this.containerControl != null)
				this.containerControl.PerformLayout();
		}

		public Insets Margins
		{
			get { return this.margins; }
		}

		public void SetGridBagConstraint(Control control, GridBagConstraint constraint)
		{
			this.constraints[control] = constraint;
			this.Relayout();
		}

		/// <summary>The constraint set for the control, else null.</summary>
		public GridBagConstraint GetGridBagConstraint(Control control)
		{
			GridBagConstraint constraint;
			return this.constraints.TryGetValue(control, out constraint) ? constraint : null;
		}

		public void SetPreferredSize(Control control, Size size)
		{
			this.preferredSizes[control] = size;
			this.Relayout();
		}

		public void SetMinimumSize(Control control, Size size)
		{
			this.minimumSizes[control] = size;
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}

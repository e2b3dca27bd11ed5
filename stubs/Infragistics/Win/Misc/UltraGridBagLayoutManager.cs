// Stand-in for the vendor control library (not its code): a grid-bag layout manager for a container's controls (keeps its settings, the constraints and the preferred sizes given to it; it lays nothing out).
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

		public Control ContainerControl { get; set; }
		public bool ExpandToFitHeight { get; set; }
		public bool ExpandToFitWidth { get; set; }

		public Insets Margins
		{
			get { return this.margins; }
		}

		public void SetGridBagConstraint(Control control, GridBagConstraint constraint)
		{
			this.constraints[control] = constraint;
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

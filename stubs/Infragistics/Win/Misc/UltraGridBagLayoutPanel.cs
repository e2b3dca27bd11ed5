// Stand-in for the vendor control library (not its code): a panel laying out its controls by grid-bag constraints (a plain panel here: the controls keep the bounds they are given; the constraints and preferred sizes are kept).
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Layout;

namespace Infragistics.Win.Misc
{
	public class UltraGridBagLayoutPanel : Panel, ISupportInitialize
	{
		private readonly Dictionary<Control, GridBagConstraint> constraints = new Dictionary<Control, GridBagConstraint>();
		private readonly Dictionary<Control, Size> preferredSizes = new Dictionary<Control, Size>();

		public bool ExpandToFitHeight { get; set; }
		public bool ExpandToFitWidth { get; set; }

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

		public Size GetPreferredSize(Control control)
		{
			Size size;
			return this.preferredSizes.TryGetValue(control, out size) ? size : control.Size;
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}

// Stand-in for the vendor control library (not its code): a flow layout manager for a container's controls (keeps its settings and the preferred sizes given to it; it lays nothing out).
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Layout;

namespace Infragistics.Win.Misc
{
	public class UltraFlowLayoutManager : Component, ISupportInitialize
	{
		public bool WrapItems { get; set; } = true;
		public Orientation Orientation { get; set; }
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

		public Control ContainerControl { get; set; }
		public DefaultableFlowLayoutAlignment HorizontalAlignment { get; set; }
		public DefaultableFlowLayoutAlignment VerticalAlignment { get; set; }

		public Insets Margins
		{
			get { return this.margins; }
		}

		public void SetPreferredSize(Control control, Size size)
		{
			this.preferredSizes[control] = size;
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}

// Stand-in for the vendor control library (not its code): turns on touch friendly metrics for a form's controls (no effect here).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.Touch
{
	public class UltraTouchProvider : Component, ISupportInitialize
	{
		public UltraTouchProvider()
		{
		}

		public UltraTouchProvider(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public Control ContainingControl { get; set; }
		public bool Enabled { get; set; } = true;

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}

// Stand-in for the vendor control library (not its code): the element that covers a whole control (top of its element tree).
using System;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public abstract class ControlUIElementBase : UIElement
	{
		private readonly Control control;

		/// <summary>The flag is kept as given; it has no meaning in the stand-in.</summary>
		protected ControlUIElementBase(Control control, Control ultraControl, bool flag) : base(null)
		{
			this.control = control;
		}

		public override Control Control
		{
			get { return this.control; }
		}

		public override RightToLeft RightToLeft
		{
			get { return this.control != null ? this.control.RightToLeft : RightToLeft.No; }
		}

		protected virtual long CurrentState
		{
			get { return 0; }
		}

		protected virtual KeyActionMappingsBase KeyActionMappings
		{
			get { return null; }
		}

		protected virtual bool PerformKeyAction(Enum actionCode, bool shiftKeyDown, bool ctlKeyDown)
		{
			return false;
		}

		protected virtual bool OnPreMouseDown(ref MouseMessageInfo msgInfo)
		{
			return false;
		}
	}
}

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

		/// <summary>A key pressed on the control: performs the action of the first key mapping for the key whose modifier keys
		/// and states fit; true when an action was performed.</summary>
		internal bool ProcessKeyDown(Keys keyData)
		{
			KeyActionMappingsBase mappings = this.KeyActionMappings;
			if (mappings == null)
				return false;
			SpecialKeys special = ((keyData & Keys.Alt) != 0 ? SpecialKeys.Alt : 0) | ((keyData & Keys.Control) != 0 ? SpecialKeys.Ctrl : 0) | ((keyData & Keys.Shift) != 0 ? SpecialKeys.Shift : 0);
			long state = this.CurrentState;
			foreach (KeyActionMappingBase mapping in mappings)
				if (mapping.KeyCode == (keyData & Keys.KeyCode) && (special & mapping.SpecialKeysRequired) == mapping.SpecialKeysRequired && (special & mapping.SpecialKeysDisallowed) == 0
					&& (state & mapping.StateRequired) == mapping.StateRequired && (state & mapping.StateDisallowed) == 0)
					return this.PerformKeyAction(mapping.ActionCode, (special & SpecialKeys.Shift) != 0, (special & SpecialKeys.Ctrl) != 0);
			return false;
		}

		protected virtual bool OnPreMouseDown(ref MouseMessageInfo msgInfo)
		{
			return false;
		}
	}
}

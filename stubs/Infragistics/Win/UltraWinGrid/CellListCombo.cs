// Stand-in for the vendor control library (not its code): the combo box a grid edits a list cell with (one whose list is no drop-down grid).
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>A plain combo box whose wheel, while the cell's suggestions show, scrolls them and goes no further (the combo would step its pick, the grid behind end the edit).</summary>
	internal class CellListCombo : ComboBox
	{
		private readonly Func<int, bool> wheelSuggestions;

		/// <param name="wheelSuggestions">Scrolls the cell's suggestions by a wheel turn where they show (false where they don't).</param>
		internal CellListCombo(Func<int, bool> wheelSuggestions)
		{
			this.wheelSuggestions = wheelSuggestions;
		}

		protected override void WndProc(ref Message m)
		{
			const int MouseWheel = 0x20A;
			if (m.Msg != MouseWheel || !this.wheelSuggestions((short)(((long)m.WParam >> 16) & 0xFFFF)))
				base.WndProc(ref m);
		}
	}
}

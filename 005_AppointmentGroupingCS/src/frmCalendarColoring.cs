/*
 * Form that opens a PropertyGrid on a given UltraCalendarLook so its properties can be edited.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;

namespace Appointment_Grouping_CS
{
	public class frmCalendarColoring : System.Windows.Forms.Form
	{
		private System.Windows.Forms.PropertyGrid propGrid;

		public frmCalendarColoring(UltraCalendarLook calendarLook)
		{
			if(calendarLook == null)
				throw new System.ArgumentNullException();

			// Must run before the grid is assigned, as it creates propGrid.
			this.InitializeComponent();

			propGrid.SelectedObject = calendarLook;
		}

		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmCalendarColoring));
			this.propGrid = new System.Windows.Forms.PropertyGrid();
			this.SuspendLayout();
			this.propGrid.BackColor = System.Drawing.SystemColors.Control;
			resources.ApplyResources(this.propGrid, "propGrid");
			this.propGrid.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.propGrid.Name = "propGrid";
			this.propGrid.PropertySort = System.Windows.Forms.PropertySort.Alphabetical;
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.propGrid);
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "frmCalendarColoring";
			this.ResumeLayout(false);

		}
	}
}

/*
 * Holds a single PropertyGrid and nothing else. Form1 creates one of these per edit, sets
 * PropertyGrid1.SelectedObject to an Appearance, then calls Show, and the grid changes that
 * object's properties directly.
 */
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace UltraTree_Appearances_CS
{
	/// <summary>
	/// A Form to hold the PropertyGrid that allows editing Infragistics.Win.Appearance
	/// </summary>
	public class Appearance_Properties: 
       System.Windows.Forms.Form
    {
		/// <summary>
		/// Internal so that Form1 can set SelectedObject on the grid from outside this class.
		/// </summary>
		internal System.Windows.Forms.PropertyGrid PropertyGrid1;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public Appearance_Properties()
		{
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}


		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Appearance_Properties));
			this.PropertyGrid1 = new System.Windows.Forms.PropertyGrid();
			this.SuspendLayout();
			// 
			// PropertyGrid1
			// 
			resources.ApplyResources(this.PropertyGrid1, "PropertyGrid1");
			this.PropertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.PropertyGrid1.Name = "PropertyGrid1";
			// 
			// Appearance_Properties
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.PropertyGrid1);
			this.Name = "Appearance_Properties";
			this.ResumeLayout(false);

		}
	}
}

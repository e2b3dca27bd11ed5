/*
 * Builds a form whose bordered panel holds four buttons laid out by a grid-bag layout manager in a
 * 2-by-2 grid. Each button has a preferred size of 100 by 100 and fills vertically. Only the
 * column-0 buttons carry insets: ultraButton1 adds 10 on its right, and ultraButton3 adds 10 on
 * its left and 15 on top. Placing them beside the inset-free buttons in column 1 shows the space
 * insets add around a control within its cell.
 */
#region Using directives

using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Layout;

#endregion Using directives

namespace Layout_Managers
{
	/// <summary>
	/// A simple dialog that demonstrates using the UltraGridBagLayoutManager's insets property.
	/// </summary>
	public class GridBagLayoutInsetsDialog : System.Windows.Forms.Form
	{
		private Infragistics.Win.Misc.UltraLabel lblDescription;
		private System.Windows.Forms.Panel panel1;
		/// <summary>
		/// Lays out panel1 with margins of 5 and expand-to-fit. Its own settings are assigned after
		/// the buttons' constraints, all inside its BeginInit/EndInit pair.
		/// </summary>
		private Infragistics.Win.Misc.UltraGridBagLayoutManager ultraGridBagLayoutManager1;
		private Infragistics.Win.Misc.UltraButton ultraButton1;
		private Infragistics.Win.Misc.UltraButton ultraButton2;
		private Infragistics.Win.Misc.UltraButton ultraButton3;
        private Infragistics.Win.Misc.UltraButton ultraButton4;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		/// <summary>
		/// Construct an instance of the GridBagLayoutInsetsDialog class.
		/// </summary>
		public GridBagLayoutInsetsDialog()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// We need to clean up any resources that are being used.
		/// </summary>
		/// <param name="disposing">Indicates if this is called from Dispose or Finalize.</param>
		protected override void Dispose( bool disposing )
		{
			// Managed components, including the layout manager created with the container, are
			// released only when disposing is true. base.Dispose runs in both cases.
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			
			base.Dispose( disposing );
		}

		#region Generated Code

		/// <summary>
		/// This is the core routine used when creating the GUI for the
		/// form and its components. 
		/// </summary>
		/// <remarks>
		/// <p class="body">
		/// Note: The contents of this method are
		/// regenerated each time you use the Windows Form Designer to update
		/// the GUI. Manually changing the contents of this routine is not
		/// recommended.
		/// </p>
		/// </remarks>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            GridBagConstraint gridBagConstraint1 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint2 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint3 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint4 = new GridBagConstraint();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(GridBagLayoutInsetsDialog));
            this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraButton1 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton2 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton3 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton4 = new Infragistics.Win.Misc.UltraButton();
            this.ultraGridBagLayoutManager1 = new Infragistics.Win.Misc.UltraGridBagLayoutManager(this.components);
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGridBagLayoutManager1)).BeginInit();
            this.SuspendLayout();
            // 
            // lblDescription
            // 
            resources.ApplyResources(this.lblDescription, "lblDescription");
            this.lblDescription.Name = "lblDescription";
            // 
            // panel1
            // 
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.ultraButton1);
            this.panel1.Controls.Add(this.ultraButton2);
            this.panel1.Controls.Add(this.ultraButton3);
            this.panel1.Controls.Add(this.ultraButton4);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // ultraButton1
            // 
            gridBagConstraint1.Fill = Infragistics.Win.Layout.FillType.Vertical;
            gridBagConstraint1.Insets.Right = 10;
            gridBagConstraint1.OriginX = 0;
            gridBagConstraint1.OriginY = 0;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.ultraButton1, gridBagConstraint1);
            resources.ApplyResources(this.ultraButton1, "ultraButton1");
            this.ultraButton1.Name = "ultraButton1";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.ultraButton1, new System.Drawing.Size(100, 100));
            // 
            // ultraButton2
            // 
            gridBagConstraint2.Fill = Infragistics.Win.Layout.FillType.Vertical;
            gridBagConstraint2.OriginX = 1;
            gridBagConstraint2.OriginY = 0;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.ultraButton2, gridBagConstraint2);
            resources.ApplyResources(this.ultraButton2, "ultraButton2");
            this.ultraButton2.Name = "ultraButton2";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.ultraButton2, new System.Drawing.Size(100, 100));
            // 
            // ultraButton3
            // 
            gridBagConstraint3.Fill = Infragistics.Win.Layout.FillType.Vertical;
            gridBagConstraint3.Insets.Left = 10;
            gridBagConstraint3.Insets.Top = 15;
            gridBagConstraint3.OriginX = 0;
            gridBagConstraint3.OriginY = 1;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.ultraButton3, gridBagConstraint3);
            resources.ApplyResources(this.ultraButton3, "ultraButton3");
            this.ultraButton3.Name = "ultraButton3";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.ultraButton3, new System.Drawing.Size(100, 100));
            // 
            // ultraButton4
            // 
            gridBagConstraint4.Fill = Infragistics.Win.Layout.FillType.Vertical;
            gridBagConstraint4.OriginX = 1;
            gridBagConstraint4.OriginY = 1;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.ultraButton4, gridBagConstraint4);
            resources.ApplyResources(this.ultraButton4, "ultraButton4");
            this.ultraButton4.Name = "ultraButton4";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.ultraButton4, new System.Drawing.Size(100, 100));
            // 
            // ultraGridBagLayoutManager1
            // 
            this.ultraGridBagLayoutManager1.ContainerControl = this.panel1;
            this.ultraGridBagLayoutManager1.ExpandToFitHeight = true;
            this.ultraGridBagLayoutManager1.ExpandToFitWidth = true;
            this.ultraGridBagLayoutManager1.Margins.Bottom = 5;
            this.ultraGridBagLayoutManager1.Margins.Left = 5;
            this.ultraGridBagLayoutManager1.Margins.Right = 5;
            this.ultraGridBagLayoutManager1.Margins.Top = 5;
            // 
            // GridBagLayoutInsetsDialog
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.lblDescription);
            this.Name = "GridBagLayoutInsetsDialog";
            this.panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGridBagLayoutManager1)).EndInit();
            this.ResumeLayout(false);

		}
		#endregion Generated Code
	}
}

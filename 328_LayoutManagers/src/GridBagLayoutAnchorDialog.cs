/*
 * Builds a form whose bordered panel is laid out by a grid-bag layout manager with margins of 5
 * and expand-to-fit in both directions. All nine buttons in the panel get constraints with origin
 * 0,0, so they share one cell and differ only in anchor. Eight take a compass direction (NorthWest
 * through West) and button9 sets no anchor, keeping the constraint's default. Text, sizes and
 * positions of the panel, buttons, label and form come from the form's resources.
 */
#region Using directives

using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.Layout;

#endregion // Using directives

namespace Layout_Managers
{
	/// <summary>
	/// A simple dialog that demonstrates using the UltraGridBagLayoutManager's anchor property.
	/// </summary>
	public class GridBagLayoutAnchorDialog : System.Windows.Forms.Form
	{
		/// <summary>
		/// Places the buttons inside panel1. The per-button cells and anchors and the manager's own
		/// margins are all assigned in InitializeComponent.
		/// </summary>
		private Infragistics.Win.Misc.UltraGridBagLayoutManager ultraGridBagLayoutManagerAnchor;
		private System.Windows.Forms.Panel panel1;
		private Infragistics.Win.Misc.UltraLabel lblDescription;
		private Infragistics.Win.Misc.UltraButton button1;
		private Infragistics.Win.Misc.UltraButton button2;
		private Infragistics.Win.Misc.UltraButton button3;
		private Infragistics.Win.Misc.UltraButton button4;
		private Infragistics.Win.Misc.UltraButton button5;
		private Infragistics.Win.Misc.UltraButton button6;
		private Infragistics.Win.Misc.UltraButton button7;
		private Infragistics.Win.Misc.UltraButton button8;
		private Infragistics.Win.Misc.UltraButton button9;
        /// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		/// <summary>
		/// Construct an instance of the GridBagLayoutAnchorDialog class.
		/// </summary>
		public GridBagLayoutAnchorDialog()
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
			// Components in the container, including the layout manager created with it, are
			// released only on the disposing path. base.Dispose runs in both cases.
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
            GridBagConstraint gridBagConstraint5 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint6 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint7 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint8 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint9 = new GridBagConstraint();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(GridBagLayoutAnchorDialog));
            this.ultraGridBagLayoutManagerAnchor = new Infragistics.Win.Misc.UltraGridBagLayoutManager(this.components);
            this.panel1 = new System.Windows.Forms.Panel();
            this.button9 = new Infragistics.Win.Misc.UltraButton();
            this.button8 = new Infragistics.Win.Misc.UltraButton();
            this.button7 = new Infragistics.Win.Misc.UltraButton();
            this.button6 = new Infragistics.Win.Misc.UltraButton();
            this.button5 = new Infragistics.Win.Misc.UltraButton();
            this.button4 = new Infragistics.Win.Misc.UltraButton();
            this.button3 = new Infragistics.Win.Misc.UltraButton();
            this.button2 = new Infragistics.Win.Misc.UltraButton();
            this.button1 = new Infragistics.Win.Misc.UltraButton();
            this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGridBagLayoutManagerAnchor)).BeginInit();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraGridBagLayoutManagerAnchor
            // 
            this.ultraGridBagLayoutManagerAnchor.ContainerControl = this.panel1;
            this.ultraGridBagLayoutManagerAnchor.ExpandToFitHeight = true;
            this.ultraGridBagLayoutManagerAnchor.ExpandToFitWidth = true;
            this.ultraGridBagLayoutManagerAnchor.Margins.Bottom = 5;
            this.ultraGridBagLayoutManagerAnchor.Margins.Left = 5;
            this.ultraGridBagLayoutManagerAnchor.Margins.Right = 5;
            this.ultraGridBagLayoutManagerAnchor.Margins.Top = 5;
            // 
            // panel1
            // 
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.button9);
            this.panel1.Controls.Add(this.button8);
            this.panel1.Controls.Add(this.button7);
            this.panel1.Controls.Add(this.button6);
            this.panel1.Controls.Add(this.button5);
            this.panel1.Controls.Add(this.button4);
            this.panel1.Controls.Add(this.button3);
            this.panel1.Controls.Add(this.button2);
            this.panel1.Controls.Add(this.button1);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // button9
            // 
            resources.ApplyResources(this.button9, "button9");
            gridBagConstraint1.OriginX = 0;
            gridBagConstraint1.OriginY = 0;
            this.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(this.button9, gridBagConstraint1);
            this.button9.Name = "button9";
            // 
            // button8
            // 
            resources.ApplyResources(this.button8, "button8");
            gridBagConstraint2.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest;
            gridBagConstraint2.OriginX = 0;
            gridBagConstraint2.OriginY = 0;
            this.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(this.button8, gridBagConstraint2);
            this.button8.Name = "button8";
            // 
            // button7
            // 
            resources.ApplyResources(this.button7, "button7");
            gridBagConstraint3.Anchor = Infragistics.Win.Layout.AnchorType.NorthEast;
            gridBagConstraint3.OriginX = 0;
            gridBagConstraint3.OriginY = 0;
            this.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(this.button7, gridBagConstraint3);
            this.button7.Name = "button7";
            // 
            // button6
            // 
            resources.ApplyResources(this.button6, "button6");
            gridBagConstraint4.Anchor = Infragistics.Win.Layout.AnchorType.North;
            gridBagConstraint4.OriginX = 0;
            gridBagConstraint4.OriginY = 0;
            this.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(this.button6, gridBagConstraint4);
            this.button6.Name = "button6";
            // 
            // button5
            // 
            resources.ApplyResources(this.button5, "button5");
            gridBagConstraint5.Anchor = Infragistics.Win.Layout.AnchorType.East;
            gridBagConstraint5.OriginX = 0;
            gridBagConstraint5.OriginY = 0;
            this.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(this.button5, gridBagConstraint5);
            this.button5.Name = "button5";
            // 
            // button4
            // 
            resources.ApplyResources(this.button4, "button4");
            gridBagConstraint6.Anchor = Infragistics.Win.Layout.AnchorType.SouthEast;
            gridBagConstraint6.OriginX = 0;
            gridBagConstraint6.OriginY = 0;
            this.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(this.button4, gridBagConstraint6);
            this.button4.Name = "button4";
            // 
            // button3
            // 
            resources.ApplyResources(this.button3, "button3");
            gridBagConstraint7.Anchor = Infragistics.Win.Layout.AnchorType.South;
            gridBagConstraint7.OriginX = 0;
            gridBagConstraint7.OriginY = 0;
            this.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(this.button3, gridBagConstraint7);
            this.button3.Name = "button3";
            // 
            // button2
            // 
            resources.ApplyResources(this.button2, "button2");
            gridBagConstraint8.Anchor = Infragistics.Win.Layout.AnchorType.SouthWest;
            gridBagConstraint8.OriginX = 0;
            gridBagConstraint8.OriginY = 0;
            this.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(this.button2, gridBagConstraint8);
            this.button2.Name = "button2";
            // 
            // button1
            // 
            resources.ApplyResources(this.button1, "button1");
            gridBagConstraint9.Anchor = Infragistics.Win.Layout.AnchorType.West;
            gridBagConstraint9.OriginX = 0;
            gridBagConstraint9.OriginY = 0;
            this.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(this.button1, gridBagConstraint9);
            this.button1.Name = "button1";
            // 
            // lblDescription
            // 
            resources.ApplyResources(this.lblDescription, "lblDescription");
            this.lblDescription.Name = "lblDescription";
            // 
            // GridBagLayoutAnchorDialog
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.lblDescription);
            this.Name = "GridBagLayoutAnchorDialog";
            ((System.ComponentModel.ISupportInitialize)(this.ultraGridBagLayoutManagerAnchor)).EndInit();
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.ResumeLayout(false);

		}
		#endregion Generated Code

	}
}

/*
 * Builds a form whose bordered panel is laid out by a grid-bag layout manager with margins of 5
 * and expand-to-fit in both directions. Two label/editor pairs each put a label in column 0 with
 * WeightX 1 and an editor spanning columns 1 to 4 with WeightX 10, all filling both ways and
 * anchored South. OK and Cancel sit in columns 3 and 4 of row 6, anchored East and filling
 * horizontally. Captions, sizes and positions come from the form's resources.
 */
#region Using directives

using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Layout;

#endregion // Using directives

namespace Layout_Managers
{
	/// <summary>
	/// A simple dialog that demonstrates using the UltraGridBagLayoutManager.
	/// </summary>
	public class GridBagLayoutExampleDialog : System.Windows.Forms.Form
	{
		private Infragistics.Win.Misc.UltraGridBagLayoutManager ultraGridBagLayoutManager1;
		private System.Windows.Forms.Panel panel1;
		private Infragistics.Win.Misc.UltraLabel ultraLabel1;
		private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor1;
		private Infragistics.Win.Misc.UltraLabel ultraLabel2;
		private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor2;
		/// <summary>
		/// Spans all five columns and rows 2 to 3. It is the only control with a WeightY (40), and
		/// its vertical fill stretches it in height only, with insets of 5 above and below.
		/// </summary>
		private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor3;
		private Infragistics.Win.Misc.UltraButton btnCancel;
		private Infragistics.Win.Misc.UltraButton btnOk;
		private Infragistics.Win.Misc.UltraLabel lblDescription;
        /// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		/// <summary>
		/// Construct the instance of the form.
		/// </summary>
		public GridBagLayoutExampleDialog()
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
			// Only the disposing path releases the container, which holds the layout manager
			// created with it. base.Dispose always runs.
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
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            GridBagConstraint gridBagConstraint1 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint2 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint3 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint4 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint5 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint6 = new GridBagConstraint();
            GridBagConstraint gridBagConstraint7 = new GridBagConstraint();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(GridBagLayoutExampleDialog));
            this.ultraGridBagLayoutManager1 = new Infragistics.Win.Misc.UltraGridBagLayoutManager(this.components);
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraTextEditor1 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraTextEditor2 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraTextEditor3 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.btnCancel = new Infragistics.Win.Misc.UltraButton();
            this.btnOk = new Infragistics.Win.Misc.UltraButton();
            this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGridBagLayoutManager1)).BeginInit();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor3)).BeginInit();
            this.SuspendLayout();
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
            // panel1
            // 
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.ultraLabel1);
            this.panel1.Controls.Add(this.ultraTextEditor1);
            this.panel1.Controls.Add(this.ultraLabel2);
            this.panel1.Controls.Add(this.ultraTextEditor2);
            this.panel1.Controls.Add(this.ultraTextEditor3);
            this.panel1.Controls.Add(this.btnCancel);
            this.panel1.Controls.Add(this.btnOk);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // ultraLabel1
            // 
            appearance1.BackColor = System.Drawing.SystemColors.InactiveCaption;
            appearance1.ForeColor = System.Drawing.SystemColors.InactiveCaptionText;
            resources.ApplyResources(appearance1, "appearance1");
            this.ultraLabel1.Appearance = appearance1;
            gridBagConstraint1.Anchor = Infragistics.Win.Layout.AnchorType.South;
            gridBagConstraint1.Fill = Infragistics.Win.Layout.FillType.Both;
            gridBagConstraint1.Insets.Right = 2;
            gridBagConstraint1.OriginX = 0;
            gridBagConstraint1.WeightX = 1F;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.ultraLabel1, gridBagConstraint1);
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            this.ultraGridBagLayoutManager1.SetMinimumSize(this.ultraLabel1, new System.Drawing.Size(66, 23));
            this.ultraLabel1.Name = "ultraLabel1";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.ultraLabel1, new System.Drawing.Size(70, 21));
            // 
            // ultraTextEditor1
            // 
            gridBagConstraint2.Anchor = Infragistics.Win.Layout.AnchorType.South;
            gridBagConstraint2.Fill = Infragistics.Win.Layout.FillType.Both;
            gridBagConstraint2.Insets.Left = 3;
            gridBagConstraint2.OriginX = 1;
            gridBagConstraint2.SpanX = 4;
            gridBagConstraint2.WeightX = 10F;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.ultraTextEditor1, gridBagConstraint2);
            resources.ApplyResources(this.ultraTextEditor1, "ultraTextEditor1");
            this.ultraTextEditor1.Name = "ultraTextEditor1";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.ultraTextEditor1, new System.Drawing.Size(100, 21));
            // 
            // ultraLabel2
            // 
            appearance2.BackColor = System.Drawing.SystemColors.InactiveCaption;
            appearance2.ForeColor = System.Drawing.SystemColors.InactiveCaptionText;
            resources.ApplyResources(appearance2, "appearance2");
            this.ultraLabel2.Appearance = appearance2;
            gridBagConstraint3.Anchor = Infragistics.Win.Layout.AnchorType.South;
            gridBagConstraint3.Fill = Infragistics.Win.Layout.FillType.Both;
            gridBagConstraint3.Insets.Right = 2;
            gridBagConstraint3.Insets.Top = 2;
            gridBagConstraint3.OriginX = 0;
            gridBagConstraint3.WeightX = 1F;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.ultraLabel2, gridBagConstraint3);
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraGridBagLayoutManager1.SetMinimumSize(this.ultraLabel2, new System.Drawing.Size(66, 23));
            this.ultraLabel2.Name = "ultraLabel2";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.ultraLabel2, new System.Drawing.Size(83, 21));
            // 
            // ultraTextEditor2
            // 
            gridBagConstraint4.Anchor = Infragistics.Win.Layout.AnchorType.South;
            gridBagConstraint4.Fill = Infragistics.Win.Layout.FillType.Both;
            gridBagConstraint4.Insets.Left = 3;
            gridBagConstraint4.Insets.Top = 2;
            gridBagConstraint4.OriginX = 1;
            gridBagConstraint4.SpanX = 4;
            gridBagConstraint4.WeightX = 10F;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.ultraTextEditor2, gridBagConstraint4);
            resources.ApplyResources(this.ultraTextEditor2, "ultraTextEditor2");
            this.ultraTextEditor2.Name = "ultraTextEditor2";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.ultraTextEditor2, new System.Drawing.Size(100, 21));
            // 
            // ultraTextEditor3
            // 
            resources.ApplyResources(this.ultraTextEditor3, "ultraTextEditor3");
            gridBagConstraint5.Anchor = Infragistics.Win.Layout.AnchorType.SouthEast;
            gridBagConstraint5.Fill = Infragistics.Win.Layout.FillType.Vertical;
            gridBagConstraint5.Insets.Bottom = 5;
            gridBagConstraint5.Insets.Top = 5;
            gridBagConstraint5.OriginX = 0;
            gridBagConstraint5.OriginY = 2;
            gridBagConstraint5.SpanX = 5;
            gridBagConstraint5.SpanY = 2;
            gridBagConstraint5.WeightX = 20F;
            gridBagConstraint5.WeightY = 40F;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.ultraTextEditor3, gridBagConstraint5);
            this.ultraGridBagLayoutManager1.SetMinimumSize(this.ultraTextEditor3, new System.Drawing.Size(21, 21));
            this.ultraTextEditor3.Name = "ultraTextEditor3";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.ultraTextEditor3, new System.Drawing.Size(376, 21));
            // 
            // btnCancel
            // 
            gridBagConstraint6.Anchor = Infragistics.Win.Layout.AnchorType.East;
            gridBagConstraint6.Fill = Infragistics.Win.Layout.FillType.Horizontal;
            gridBagConstraint6.OriginX = 4;
            gridBagConstraint6.OriginY = 6;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.btnCancel, gridBagConstraint6);
            resources.ApplyResources(this.btnCancel, "btnCancel");
            this.ultraGridBagLayoutManager1.SetMinimumSize(this.btnCancel, new System.Drawing.Size(5, 5));
            this.btnCancel.Name = "btnCancel";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.btnCancel, new System.Drawing.Size(72, 25));
            // 
            // btnOk
            // 
            gridBagConstraint7.Anchor = Infragistics.Win.Layout.AnchorType.East;
            gridBagConstraint7.Fill = Infragistics.Win.Layout.FillType.Horizontal;
            gridBagConstraint7.OriginX = 3;
            gridBagConstraint7.OriginY = 6;
            gridBagConstraint7.WeightX = 1F;
            this.ultraGridBagLayoutManager1.SetGridBagConstraint(this.btnOk, gridBagConstraint7);
            resources.ApplyResources(this.btnOk, "btnOk");
            this.ultraGridBagLayoutManager1.SetMinimumSize(this.btnOk, new System.Drawing.Size(5, 5));
            this.btnOk.Name = "btnOk";
            this.ultraGridBagLayoutManager1.SetPreferredSize(this.btnOk, new System.Drawing.Size(72, 25));
            // 
            // lblDescription
            // 
            resources.ApplyResources(this.lblDescription, "lblDescription");
            this.lblDescription.Name = "lblDescription";
            // 
            // GridBagLayoutExampleDialog
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.lblDescription);
            this.Name = "GridBagLayoutExampleDialog";
            ((System.ComponentModel.ISupportInitialize)(this.ultraGridBagLayoutManager1)).EndInit();
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor3)).EndInit();
            this.ResumeLayout(false);

		}
		#endregion Generated Code
	
	}
}

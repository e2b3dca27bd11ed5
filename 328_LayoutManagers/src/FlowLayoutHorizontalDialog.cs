/*
 * Builds a form that demonstrates a horizontal flow layout. Fifteen buttons sit in a bordered
 * panel, and an UltraFlowLayoutManager arranges them. A bottom panel offers a wrap checkbox and an
 * alignment drop-down list. Text, sizes and positions come from the form's resource file through
 * ApplyResources. On Load the two editors take the manager's current WrapItems and
 * HorizontalAlignment, and their change events then write each edit straight back to the manager.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Layout_Managers
{
	public class FlowLayoutHorizontalDialog : System.Windows.Forms.Form
	{
        /// <summary>
        /// Arranges the buttons in panel1, which is made its ContainerControl during
        /// initialization; no Orientation is set on it here.
        /// </summary>
        private Infragistics.Win.Misc.UltraFlowLayoutManager ultraFlowLayoutManagerHorizontal;
        private System.Windows.Forms.Panel panel1;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkWrapItems;
        private System.Windows.Forms.Panel pnlBottom;
        private Infragistics.Win.Misc.UltraLabel lblAlignment;
        private Infragistics.Win.Misc.UltraLabel lblDescription;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cboAlignment;
		private Infragistics.Win.Misc.UltraButton ultraButton1;
		private Infragistics.Win.Misc.UltraButton ultraButton2;
		private Infragistics.Win.Misc.UltraButton ultraButton3;
		private Infragistics.Win.Misc.UltraButton ultraButton4;
		private Infragistics.Win.Misc.UltraButton ultraButton5;
		private Infragistics.Win.Misc.UltraButton ultraButton6;
		private Infragistics.Win.Misc.UltraButton ultraButton7;
		private Infragistics.Win.Misc.UltraButton ultraButton8;
		private Infragistics.Win.Misc.UltraButton ultraButton9;
		private Infragistics.Win.Misc.UltraButton ultraButton10;
		private Infragistics.Win.Misc.UltraButton ultraButton11;
		private Infragistics.Win.Misc.UltraButton ultraButton12;
		private Infragistics.Win.Misc.UltraButton ultraButton13;
		private Infragistics.Win.Misc.UltraButton ultraButton14;
		private Infragistics.Win.Misc.UltraButton ultraButton15;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		public FlowLayoutHorizontalDialog()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				// components is the container the layout manager was constructed with, so
				// disposing it also disposes the manager.
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FlowLayoutHorizontalDialog));
            this.ultraFlowLayoutManagerHorizontal = new Infragistics.Win.Misc.UltraFlowLayoutManager(this.components);
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraButton1 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton2 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton3 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton4 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton5 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton6 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton7 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton8 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton9 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton10 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton11 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton12 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton13 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton14 = new Infragistics.Win.Misc.UltraButton();
            this.ultraButton15 = new Infragistics.Win.Misc.UltraButton();
            this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
            this.chkWrapItems = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.pnlBottom = new System.Windows.Forms.Panel();
            this.lblAlignment = new Infragistics.Win.Misc.UltraLabel();
            this.cboAlignment = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManagerHorizontal)).BeginInit();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkWrapItems)).BeginInit();
            this.pnlBottom.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboAlignment)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraFlowLayoutManagerHorizontal
            // 
            this.ultraFlowLayoutManagerHorizontal.ContainerControl = this.panel1;
            // 
            // panel1
            // 
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.ultraButton1);
            this.panel1.Controls.Add(this.ultraButton2);
            this.panel1.Controls.Add(this.ultraButton3);
            this.panel1.Controls.Add(this.ultraButton4);
            this.panel1.Controls.Add(this.ultraButton5);
            this.panel1.Controls.Add(this.ultraButton6);
            this.panel1.Controls.Add(this.ultraButton7);
            this.panel1.Controls.Add(this.ultraButton8);
            this.panel1.Controls.Add(this.ultraButton9);
            this.panel1.Controls.Add(this.ultraButton10);
            this.panel1.Controls.Add(this.ultraButton11);
            this.panel1.Controls.Add(this.ultraButton12);
            this.panel1.Controls.Add(this.ultraButton13);
            this.panel1.Controls.Add(this.ultraButton14);
            this.panel1.Controls.Add(this.ultraButton15);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // ultraButton1
            // 
            resources.ApplyResources(this.ultraButton1, "ultraButton1");
            this.ultraButton1.Name = "ultraButton1";
            // 
            // ultraButton2
            // 
            resources.ApplyResources(this.ultraButton2, "ultraButton2");
            this.ultraButton2.Name = "ultraButton2";
            // 
            // ultraButton3
            // 
            resources.ApplyResources(this.ultraButton3, "ultraButton3");
            this.ultraButton3.Name = "ultraButton3";
            // 
            // ultraButton4
            // 
            resources.ApplyResources(this.ultraButton4, "ultraButton4");
            this.ultraButton4.Name = "ultraButton4";
            // 
            // ultraButton5
            // 
            resources.ApplyResources(this.ultraButton5, "ultraButton5");
            this.ultraButton5.Name = "ultraButton5";
            // 
            // ultraButton6
            // 
            resources.ApplyResources(this.ultraButton6, "ultraButton6");
            this.ultraButton6.Name = "ultraButton6";
            // 
            // ultraButton7
            // 
            resources.ApplyResources(this.ultraButton7, "ultraButton7");
            this.ultraButton7.Name = "ultraButton7";
            // 
            // ultraButton8
            // 
            resources.ApplyResources(this.ultraButton8, "ultraButton8");
            this.ultraButton8.Name = "ultraButton8";
            // 
            // ultraButton9
            // 
            resources.ApplyResources(this.ultraButton9, "ultraButton9");
            this.ultraButton9.Name = "ultraButton9";
            // 
            // ultraButton10
            // 
            resources.ApplyResources(this.ultraButton10, "ultraButton10");
            this.ultraButton10.Name = "ultraButton10";
            // 
            // ultraButton11
            // 
            resources.ApplyResources(this.ultraButton11, "ultraButton11");
            this.ultraButton11.Name = "ultraButton11";
            // 
            // ultraButton12
            // 
            resources.ApplyResources(this.ultraButton12, "ultraButton12");
            this.ultraButton12.Name = "ultraButton12";
            // 
            // ultraButton13
            // 
            resources.ApplyResources(this.ultraButton13, "ultraButton13");
            this.ultraButton13.Name = "ultraButton13";
            // 
            // ultraButton14
            // 
            resources.ApplyResources(this.ultraButton14, "ultraButton14");
            this.ultraButton14.Name = "ultraButton14";
            // 
            // ultraButton15
            // 
            resources.ApplyResources(this.ultraButton15, "ultraButton15");
            this.ultraButton15.Name = "ultraButton15";
            // 
            // lblDescription
            // 
            resources.ApplyResources(this.lblDescription, "lblDescription");
            this.lblDescription.Name = "lblDescription";
            // 
            // chkWrapItems
            // 
            this.chkWrapItems.BackColor = System.Drawing.Color.Transparent;
            this.chkWrapItems.BackColorInternal = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.chkWrapItems, "chkWrapItems");
            this.chkWrapItems.Name = "chkWrapItems";
            this.chkWrapItems.UseMnemonics = true;
            this.chkWrapItems.CheckedChanged += new System.EventHandler(this.chkWrapItems_CheckedChanged);
            // 
            // pnlBottom
            // 
            this.pnlBottom.Controls.Add(this.lblAlignment);
            this.pnlBottom.Controls.Add(this.cboAlignment);
            this.pnlBottom.Controls.Add(this.chkWrapItems);
            resources.ApplyResources(this.pnlBottom, "pnlBottom");
            this.pnlBottom.Name = "pnlBottom";
            // 
            // lblAlignment
            // 
            resources.ApplyResources(this.lblAlignment, "lblAlignment");
            this.lblAlignment.Name = "lblAlignment";
            // 
            // cboAlignment
            // 
            this.cboAlignment.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cboAlignment, "cboAlignment");
            this.cboAlignment.Name = "cboAlignment";
            this.cboAlignment.ValueChanged += new System.EventHandler(this.cboAlignment_ValueChanged);
            // 
            // FlowLayoutHorizontalDialog
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.pnlBottom);
            this.Controls.Add(this.lblDescription);
            this.Name = "FlowLayoutHorizontalDialog";
            this.Load += new System.EventHandler(this.FlowLayoutHorizontalDialog_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManagerHorizontal)).EndInit();
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkWrapItems)).EndInit();
            this.pnlBottom.ResumeLayout(false);
            this.pnlBottom.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboAlignment)).EndInit();
            this.ResumeLayout(false);

		}
		#endregion

        /// <summary>
        /// Copies the checkbox state to WrapItems. Because sender is cast to UltraCheckEditor, only
        /// a control of that type may be wired to this handler.
        /// </summary>
        private void chkWrapItems_CheckedChanged(object sender, System.EventArgs e)
        {
            this.ultraFlowLayoutManagerHorizontal.WrapItems = ((Infragistics.Win.UltraWinEditors.UltraCheckEditor)sender).Checked;
        }

        /// <summary>
        /// Runs after InitializeComponent, so the manager already holds its designed values. The
        /// enum values are added before Value is set, so the current alignment is one of the listed
        /// choices when it is selected.
        /// </summary>
        private void FlowLayoutHorizontalDialog_Load(object sender, System.EventArgs e)
        {
            // Reflect the WrapItems property
            this.chkWrapItems.Checked = this.ultraFlowLayoutManagerHorizontal.WrapItems;

            // Put the different allowed Values in the ComboBox
            foreach (Infragistics.Win.Layout.DefaultableFlowLayoutAlignment value in Enum.GetValues(typeof(Infragistics.Win.Layout.DefaultableFlowLayoutAlignment)))
                this.cboAlignment.Items.Add(value);

            // Reflect the HorizontalAlignment
            this.cboAlignment.Value = this.ultraFlowLayoutManagerHorizontal.HorizontalAlignment;
        }

        /// <summary>
        /// The combo's Value is unboxed directly to DefaultableFlowLayoutAlignment, which holds
        /// because every item added in Load is a value of that enum.
        /// </summary>
        private void cboAlignment_ValueChanged(object sender, System.EventArgs e)
        {
            this.ultraFlowLayoutManagerHorizontal.HorizontalAlignment = (Infragistics.Win.Layout.DefaultableFlowLayoutAlignment)((Infragistics.Win.UltraWinEditors.UltraComboEditor)sender).Value;
        }
	}
}

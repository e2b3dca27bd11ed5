/*
 * Shows eleven white tiles, each a panel holding a picture box and a caption label, centered by a
 * flow layout manager. Every picture box and label is wired to the same three handlers. Hovering a
 * tile turns it blue with an underlined caption, and leaving restores black and regular text.
 * Clicking a tile passes its picture box's Tag to Config.ActivateSampleNode along with the MDI
 * parent. Load fills the thumbnails from files under Config.ImagePath, and Dispose releases those
 * images.
 */
namespace ChartSamplesExplorerCS.Gallery
{
	using System;
	using System.Drawing;
	using System.ComponentModel;
	using System.Windows.Forms;
	using System.IO;
	using Infragistics.Win.UltraWinEditors;


	/// <summary>
	/// Gallery of the 2D chart sample groups.
	/// </summary>
	public class TwoDChartGallery : System.Windows.Forms.Form
	{
		/// <summary>
		/// Lays out the panels in the order they are added to Controls, with 5-pixel margins and a
		/// preferred size of 200 by 230 for each panel.
		/// </summary>
		private Infragistics.Win.Misc.UltraFlowLayoutManager ultraFlowLayoutManager1;
		private System.Windows.Forms.Panel panel3;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox3;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Panel panel4;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox4;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Panel panel5;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox5;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Panel panel6;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox6;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Panel panel7;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox7;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.Panel panel8;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox8;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Panel panel9;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox9;
		private System.Windows.Forms.Label label8;
		private System.Windows.Forms.Panel panel10;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox10;
		private System.Windows.Forms.Label label9;
		private System.Windows.Forms.Panel panel11;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox11;
		private System.Windows.Forms.Label label11;
		private System.Windows.Forms.Panel panel1;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox1;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.Panel panel2;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox2;
		private System.Windows.Forms.Label label1;
		/// <summary>
		/// Container the flow layout manager is created in, so disposing it also disposes that
		/// manager.
		/// </summary>
		private System.ComponentModel.IContainer components;

		public TwoDChartGallery()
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
			// Images and components are released only on an explicit Dispose, not when called from
			// a finalizer.
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
				// The pictures were loaded from files in Load, so they are this form's to dispose.
				GalleryControls.DisposeImages(this.ultraPictureBox1, this.ultraPictureBox2, this.ultraPictureBox3, this.ultraPictureBox4, this.ultraPictureBox5, this.ultraPictureBox6, this.ultraPictureBox7, this.ultraPictureBox8, this.ultraPictureBox9, this.ultraPictureBox10, this.ultraPictureBox11);
			}
			// Runs after the images are released, so the form and its child controls are disposed
			// last.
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
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TwoDChartGallery));
            this.ultraFlowLayoutManager1 = new Infragistics.Win.Misc.UltraFlowLayoutManager(this.components);
            this.panel3 = new System.Windows.Forms.Panel();
            this.ultraPictureBox3 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label2 = new System.Windows.Forms.Label();
            this.panel4 = new System.Windows.Forms.Panel();
            this.ultraPictureBox4 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label3 = new System.Windows.Forms.Label();
            this.panel5 = new System.Windows.Forms.Panel();
            this.ultraPictureBox5 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label4 = new System.Windows.Forms.Label();
            this.panel6 = new System.Windows.Forms.Panel();
            this.ultraPictureBox6 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label5 = new System.Windows.Forms.Label();
            this.panel7 = new System.Windows.Forms.Panel();
            this.ultraPictureBox7 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label6 = new System.Windows.Forms.Label();
            this.panel8 = new System.Windows.Forms.Panel();
            this.ultraPictureBox8 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label7 = new System.Windows.Forms.Label();
            this.panel9 = new System.Windows.Forms.Panel();
            this.ultraPictureBox9 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label8 = new System.Windows.Forms.Label();
            this.panel10 = new System.Windows.Forms.Panel();
            this.ultraPictureBox10 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label9 = new System.Windows.Forms.Label();
            this.panel11 = new System.Windows.Forms.Panel();
            this.ultraPictureBox11 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label11 = new System.Windows.Forms.Label();
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraPictureBox1 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label10 = new System.Windows.Forms.Label();
            this.panel2 = new System.Windows.Forms.Panel();
            this.ultraPictureBox2 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.label1 = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManager1)).BeginInit();
            this.panel3.SuspendLayout();
            this.panel4.SuspendLayout();
            this.panel5.SuspendLayout();
            this.panel6.SuspendLayout();
            this.panel7.SuspendLayout();
            this.panel8.SuspendLayout();
            this.panel9.SuspendLayout();
            this.panel10.SuspendLayout();
            this.panel11.SuspendLayout();
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFlowLayoutManager1
            // 
            this.ultraFlowLayoutManager1.ContainerControl = this;
            this.ultraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Center;
            this.ultraFlowLayoutManager1.Margins.Bottom = 5;
            this.ultraFlowLayoutManager1.Margins.Left = 5;
            this.ultraFlowLayoutManager1.Margins.Right = 5;
            this.ultraFlowLayoutManager1.Margins.Top = 5;
            this.ultraFlowLayoutManager1.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Center;
            // 
            // panel3
            // 
            this.panel3.BackColor = System.Drawing.Color.White;
            this.panel3.Controls.Add(this.ultraPictureBox3);
            this.panel3.Controls.Add(this.label2);
            resources.ApplyResources(this.panel3, "panel3");
            this.panel3.Name = "panel3";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel3, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox3
            // 
            appearance1.ForeColor = System.Drawing.Color.Black;
            this.ultraPictureBox3.Appearance = appearance1;
            this.ultraPictureBox3.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox3.BorderShadowColor = System.Drawing.Color.Blue;
            this.ultraPictureBox3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraPictureBox3, "ultraPictureBox3");
            this.ultraPictureBox3.Name = "ultraPictureBox3";
            this.ultraPictureBox3.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox3.Tag = "2DPieDoughnutGallery";
            this.ultraPictureBox3.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox3.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox3.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label2, "label2");
            this.label2.Name = "label2";
            this.label2.Click += new System.EventHandler(this.picturepanel_Click);
            this.label2.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label2.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel4
            // 
            this.panel4.BackColor = System.Drawing.Color.White;
            this.panel4.Controls.Add(this.ultraPictureBox4);
            this.panel4.Controls.Add(this.label3);
            resources.ApplyResources(this.panel4, "panel4");
            this.panel4.Name = "panel4";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel4, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox4
            // 
            appearance2.ForeColor = System.Drawing.Color.Black;
            this.ultraPictureBox4.Appearance = appearance2;
            this.ultraPictureBox4.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox4.BorderShadowColor = System.Drawing.Color.Blue;
            this.ultraPictureBox4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraPictureBox4, "ultraPictureBox4");
            this.ultraPictureBox4.Name = "ultraPictureBox4";
            this.ultraPictureBox4.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox4.Tag = "2DHeatmapGallery";
            this.ultraPictureBox4.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox4.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox4.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label3
            // 
            this.label3.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label3, "label3");
            this.label3.Name = "label3";
            this.label3.Click += new System.EventHandler(this.picturepanel_Click);
            this.label3.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label3.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel5
            // 
            this.panel5.BackColor = System.Drawing.Color.White;
            this.panel5.Controls.Add(this.ultraPictureBox5);
            this.panel5.Controls.Add(this.label4);
            resources.ApplyResources(this.panel5, "panel5");
            this.panel5.Name = "panel5";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel5, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox5
            // 
            appearance3.ForeColor = System.Drawing.Color.Black;
            this.ultraPictureBox5.Appearance = appearance3;
            this.ultraPictureBox5.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox5.BorderShadowColor = System.Drawing.Color.Blue;
            this.ultraPictureBox5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraPictureBox5, "ultraPictureBox5");
            this.ultraPictureBox5.Name = "ultraPictureBox5";
            this.ultraPictureBox5.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox5.Tag = "2DGanttGallery";
            this.ultraPictureBox5.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox5.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox5.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label4, "label4");
            this.label4.Name = "label4";
            this.label4.Click += new System.EventHandler(this.picturepanel_Click);
            this.label4.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label4.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel6
            // 
            this.panel6.BackColor = System.Drawing.Color.White;
            this.panel6.Controls.Add(this.ultraPictureBox6);
            this.panel6.Controls.Add(this.label5);
            resources.ApplyResources(this.panel6, "panel6");
            this.panel6.Name = "panel6";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel6, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox6
            // 
            appearance4.ForeColor = System.Drawing.Color.Black;
            this.ultraPictureBox6.Appearance = appearance4;
            this.ultraPictureBox6.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox6.BorderShadowColor = System.Drawing.Color.Blue;
            this.ultraPictureBox6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraPictureBox6, "ultraPictureBox6");
            this.ultraPictureBox6.Name = "ultraPictureBox6";
            this.ultraPictureBox6.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox6.Tag = "2DScientificGallery";
            this.ultraPictureBox6.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox6.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox6.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label5, "label5");
            this.label5.Name = "label5";
            this.label5.Click += new System.EventHandler(this.picturepanel_Click);
            this.label5.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label5.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel7
            // 
            this.panel7.BackColor = System.Drawing.Color.White;
            this.panel7.Controls.Add(this.ultraPictureBox7);
            this.panel7.Controls.Add(this.label6);
            resources.ApplyResources(this.panel7, "panel7");
            this.panel7.Name = "panel7";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel7, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox7
            // 
            appearance5.ForeColor = System.Drawing.Color.Black;
            this.ultraPictureBox7.Appearance = appearance5;
            this.ultraPictureBox7.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox7.BorderShadowColor = System.Drawing.Color.Blue;
            this.ultraPictureBox7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraPictureBox7, "ultraPictureBox7");
            this.ultraPictureBox7.Name = "ultraPictureBox7";
            this.ultraPictureBox7.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox7.Tag = "2DStatisticalGallery";
            this.ultraPictureBox7.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox7.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox7.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label6, "label6");
            this.label6.Name = "label6";
            this.label6.Click += new System.EventHandler(this.picturepanel_Click);
            this.label6.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label6.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel8
            // 
            this.panel8.BackColor = System.Drawing.Color.White;
            this.panel8.Controls.Add(this.ultraPictureBox8);
            this.panel8.Controls.Add(this.label7);
            resources.ApplyResources(this.panel8, "panel8");
            this.panel8.Name = "panel8";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel8, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox8
            // 
            appearance6.ForeColor = System.Drawing.Color.Black;
            this.ultraPictureBox8.Appearance = appearance6;
            this.ultraPictureBox8.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox8.BorderShadowColor = System.Drawing.Color.Blue;
            this.ultraPictureBox8.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraPictureBox8, "ultraPictureBox8");
            this.ultraPictureBox8.Name = "ultraPictureBox8";
            this.ultraPictureBox8.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox8.Tag = "2DFinancialGallery";
            this.ultraPictureBox8.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox8.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox8.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label7
            // 
            this.label7.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label7, "label7");
            this.label7.Name = "label7";
            this.label7.Click += new System.EventHandler(this.picturepanel_Click);
            this.label7.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label7.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel9
            // 
            this.panel9.BackColor = System.Drawing.Color.White;
            this.panel9.Controls.Add(this.ultraPictureBox9);
            this.panel9.Controls.Add(this.label8);
            resources.ApplyResources(this.panel9, "panel9");
            this.panel9.Name = "panel9";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel9, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox9
            // 
            appearance7.ForeColor = System.Drawing.Color.Black;
            this.ultraPictureBox9.Appearance = appearance7;
            this.ultraPictureBox9.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox9.BorderShadowColor = System.Drawing.Color.Blue;
            this.ultraPictureBox9.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraPictureBox9, "ultraPictureBox9");
            this.ultraPictureBox9.Name = "ultraPictureBox9";
            this.ultraPictureBox9.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox9.Tag = "2DLineSplineGallery";
            this.ultraPictureBox9.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox9.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox9.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label8
            // 
            this.label8.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label8, "label8");
            this.label8.Name = "label8";
            this.label8.Click += new System.EventHandler(this.picturepanel_Click);
            this.label8.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label8.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel10
            // 
            this.panel10.BackColor = System.Drawing.Color.White;
            this.panel10.Controls.Add(this.ultraPictureBox10);
            this.panel10.Controls.Add(this.label9);
            resources.ApplyResources(this.panel10, "panel10");
            this.panel10.Name = "panel10";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel10, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox10
            // 
            appearance8.ForeColor = System.Drawing.Color.Black;
            this.ultraPictureBox10.Appearance = appearance8;
            this.ultraPictureBox10.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox10.BorderShadowColor = System.Drawing.Color.Blue;
            this.ultraPictureBox10.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraPictureBox10, "ultraPictureBox10");
            this.ultraPictureBox10.Name = "ultraPictureBox10";
            this.ultraPictureBox10.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox10.Tag = "2DScatterBubbleGallery";
            this.ultraPictureBox10.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox10.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox10.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label9
            // 
            this.label9.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label9, "label9");
            this.label9.Name = "label9";
            this.label9.Click += new System.EventHandler(this.picturepanel_Click);
            this.label9.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label9.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel11
            // 
            this.panel11.BackColor = System.Drawing.Color.White;
            this.panel11.Controls.Add(this.ultraPictureBox11);
            this.panel11.Controls.Add(this.label11);
            resources.ApplyResources(this.panel11, "panel11");
            this.panel11.Name = "panel11";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel11, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox11
            // 
            resources.ApplyResources(this.ultraPictureBox11, "ultraPictureBox11");
            this.ultraPictureBox11.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox11.BorderShadowColor = System.Drawing.Color.Empty;
            this.ultraPictureBox11.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraPictureBox11.Name = "ultraPictureBox11";
            this.ultraPictureBox11.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox11.Tag = "2DAreaGallery";
            this.ultraPictureBox11.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox11.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox11.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label11
            // 
            this.label11.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label11, "label11");
            this.label11.Name = "label11";
            this.label11.Click += new System.EventHandler(this.picturepanel_Click);
            this.label11.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label11.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.White;
            this.panel1.Controls.Add(this.ultraPictureBox1);
            this.panel1.Controls.Add(this.label10);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel1, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox1
            // 
            resources.ApplyResources(this.ultraPictureBox1, "ultraPictureBox1");
            this.ultraPictureBox1.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty;
            this.ultraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraPictureBox1.Name = "ultraPictureBox1";
            this.ultraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox1.Tag = "2DBarColumnGallery";
            this.ultraPictureBox1.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox1.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox1.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label10
            // 
            this.label10.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label10, "label10");
            this.label10.Name = "label10";
            this.label10.Click += new System.EventHandler(this.picturepanel_Click);
            this.label10.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label10.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // panel2
            // 
            this.panel2.BackColor = System.Drawing.Color.White;
            this.panel2.Controls.Add(this.ultraPictureBox2);
            this.panel2.Controls.Add(this.label1);
            resources.ApplyResources(this.panel2, "panel2");
            this.panel2.Name = "panel2";
            this.ultraFlowLayoutManager1.SetPreferredSize(this.panel2, new System.Drawing.Size(200, 230));
            // 
            // ultraPictureBox2
            // 
            appearance9.ForeColor = System.Drawing.Color.Black;
            this.ultraPictureBox2.Appearance = appearance9;
            this.ultraPictureBox2.BackColor = System.Drawing.Color.White;
            this.ultraPictureBox2.BorderShadowColor = System.Drawing.Color.Blue;
            this.ultraPictureBox2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraPictureBox2, "ultraPictureBox2");
            this.ultraPictureBox2.Name = "ultraPictureBox2";
            this.ultraPictureBox2.ScaleImage = Infragistics.Win.ScaleImage.Never;
            this.ultraPictureBox2.Tag = "2DFunnelConePyramidCharts";
            this.ultraPictureBox2.Click += new System.EventHandler(this.picturepanel_Click);
            this.ultraPictureBox2.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.ultraPictureBox2.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // label1
            // 
            this.label1.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.label1, "label1");
            this.label1.Name = "label1";
            this.label1.Click += new System.EventHandler(this.picturepanel_Click);
            this.label1.MouseEnter += new System.EventHandler(this.picturepanel_MouseEnter);
            this.label1.MouseLeave += new System.EventHandler(this.picturepanel_MouseLeave);
            // 
            // TwoDChartGallery
            // 
            resources.ApplyResources(this, "$this");
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.panel2);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.panel3);
            this.Controls.Add(this.panel4);
            this.Controls.Add(this.panel5);
            this.Controls.Add(this.panel6);
            this.Controls.Add(this.panel7);
            this.Controls.Add(this.panel8);
            this.Controls.Add(this.panel9);
            this.Controls.Add(this.panel10);
            this.Controls.Add(this.panel11);
            this.Name = "TwoDChartGallery";
            this.Load += new System.EventHandler(this.TwoDChartGallery_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFlowLayoutManager1)).EndInit();
            this.panel3.ResumeLayout(false);
            this.panel4.ResumeLayout(false);
            this.panel5.ResumeLayout(false);
            this.panel6.ResumeLayout(false);
            this.panel7.ResumeLayout(false);
            this.panel8.ResumeLayout(false);
            this.panel9.ResumeLayout(false);
            this.panel10.ResumeLayout(false);
            this.panel11.ResumeLayout(false);
            this.panel1.ResumeLayout(false);
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// Finds the hovered tile through the sender's parent panel, so hovering either the picture
		/// or the caption highlights both. A label's parent must be a Panel for its cast to
		/// succeed, as every label here is.
		/// </summary>
		private void picturepanel_MouseEnter(object sender, System.EventArgs e)
		{
			// The cursor is set on the form, which the child controls show unless they set their
			// own.
			this.Cursor = System.Windows.Forms.Cursors.Hand;

			if( sender is UltraPictureBox )
			{
				foreach( Control c in ((UltraPictureBox)sender).Parent.Controls )
				{
					if( c is UltraPictureBox )
					{
						((UltraPictureBox)c).Appearance.ForeColor = Color.Blue;
					}

					if( c is Label )
					{
						((Label)c).ForeColor = Color.Blue;
						GalleryControls.SetLabelFont( (Label)c, FontStyle.Underline );
					}
				}
			}

			if( sender is System.Windows.Forms.Label )
			{
				foreach( Control c in ((Panel)((Label)sender).Parent).Controls )
				{
					if( c is UltraPictureBox )
					{
						((UltraPictureBox)c).Appearance.ForeColor = Color.Blue;
					}

					if( c is Label )
					{
						((Label)c).ForeColor = Color.Blue;
						GalleryControls.SetLabelFont( (Label)c, FontStyle.Underline );
					}
				}
			}
		}

		/// <summary>
		/// Mirrors the enter handler: the same sibling lookup, but it restores black text, a
		/// regular font and the default cursor.
		/// </summary>
		private void picturepanel_MouseLeave(object sender, System.EventArgs e)
		{
			this.Cursor = System.Windows.Forms.Cursors.Default;

			if( sender is UltraPictureBox )
			{
				foreach( Control c in ((UltraPictureBox)sender).Parent.Controls )
				{
					if( c is UltraPictureBox )
					{
						((UltraPictureBox)c).Appearance.ForeColor = Color.Black;
					}

					if( c is Label )
					{
						((Label)c).ForeColor = Color.Black;
						GalleryControls.SetLabelFont( (Label)c, FontStyle.Regular );
					}
				}
			}

			if( sender is System.Windows.Forms.Label )
			{
				foreach( Control c in ((Panel)((Label)sender).Parent).Controls )
				{
					if( c is UltraPictureBox )
					{
						((UltraPictureBox)c).Appearance.ForeColor = Color.Black;
					}

					if( c is Label )
					{
						((Label)c).ForeColor = Color.Black;
						GalleryControls.SetLabelFont( (Label)c, FontStyle.Regular );
					}
				}
			}
		}

		/// <summary>
		/// Loads the thumbnails one after another inside a single try. If a file is missing, the
		/// loads after it are skipped and those boxes stay empty. For example, with Pie.png
		/// missing, boxes 1 and 2 get images and boxes 3 to 11 do not. Exceptions other than
		/// FileNotFoundException are not caught here.
		/// </summary>
		private void TwoDChartGallery_Load(object sender, System.EventArgs e)
		{
			try
			{
				this.ultraPictureBox1.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/Column.png");
				this.ultraPictureBox2.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/Funnel.png");
				this.ultraPictureBox3.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/Pie.png");
				this.ultraPictureBox4.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/Heatmap.png");
				this.ultraPictureBox5.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/Gantt.png");
				this.ultraPictureBox6.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/Polar.png");
				this.ultraPictureBox7.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/BoxWhisker.png");
				this.ultraPictureBox8.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/Candle.png");
				this.ultraPictureBox9.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/StackedSpline.png");
				this.ultraPictureBox10.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/Bubble.png");
				this.ultraPictureBox11.Image = System.Drawing.Image.FromFile(Config.ImagePath + @"/Gallery/StackedSplineArea.png");
			}
			catch (FileNotFoundException) {}
		}

		/// <summary>
		/// Both the picture and its caption open the same sample. For a label, the click uses the
		/// picture box found among the label's siblings. A sender that is neither a label nor a
		/// picture box does nothing.
		/// </summary>
		private void picturepanel_Click(object sender, System.EventArgs e)
		{
			UltraPictureBox ultraPictureBox = null;

			if( sender is Label )
			{
				foreach( Control c in ((Label)sender).Parent.Controls )
				{
					// Each panel holds one picture box, so this match is that tile's box.
					if( c is UltraPictureBox )
					{
						ultraPictureBox = (UltraPictureBox)c;
					}
				}
			}
			else if( sender is UltraPictureBox )
			{
				ultraPictureBox = (UltraPictureBox)sender;
			}

			if( ultraPictureBox != null )
			{
				try
				{
					// The Tag string is the key of the sample node to open. Each box has a gallery
					// name set as its Tag in InitializeComponent. Any exception, including one
					// from a null Tag, is shown in a message box owned by this form instead of
					// propagating.
					Config.ActivateSampleNode( ultraPictureBox.Tag.ToString(), MdiParent );
				}
				catch(Exception ex)
				{
					MessageBox.Show(this, ex.Message);
				}				
			}
		}
	}
}

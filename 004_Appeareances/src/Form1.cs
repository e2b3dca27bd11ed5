/*
 * A Windows Forms window that shows five option sets styled with Infragistics appearances, each
 * with a label. The designer method builds the first three sets and all six labels from resources
 * with fixed appearances. Main loads an application style library before the form runs. The Load
 * handler then fills the fourth and fifth sets in code and gives them appearances, so those two
 * only show their final items once Load has fired.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win;

namespace Appeareances
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private Infragistics.Win.UltraWinEditors.UltraOptionSet ultraOptionSet1;
		private System.Windows.Forms.Label label1;
		private Infragistics.Win.UltraWinEditors.UltraOptionSet ultraOptionSet2;
		private System.Windows.Forms.Label label2;
		private Infragistics.Win.UltraWinEditors.UltraOptionSet ultraOptionSet3;
		private System.Windows.Forms.Label label3;
		private Infragistics.Win.UltraWinEditors.UltraOptionSet ultraOptionSet4;
		private Infragistics.Win.UltraWinEditors.UltraOptionSet ultraOptionSet5;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Label label6;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public Form1()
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
			// Managed components are released only on an explicit Dispose, not when called from a
			// finalizer.
			if( disposing )
			{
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem6 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance("App1");
            Infragistics.Win.ValueListItem valueListItem7 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem8 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem9 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem10 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem11 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem12 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem13 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem14 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem15 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem16 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem17 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem18 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem19 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem20 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem21 = new Infragistics.Win.ValueListItem();
            this.ultraOptionSet1 = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.label1 = new System.Windows.Forms.Label();
            this.ultraOptionSet2 = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.label2 = new System.Windows.Forms.Label();
            this.ultraOptionSet3 = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.label3 = new System.Windows.Forms.Label();
            this.ultraOptionSet4 = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.ultraOptionSet5 = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.label4 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet5)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraOptionSet1
            // 
            appearance2.AlphaLevel = ((short)(200));
            appearance2.BackColor = System.Drawing.Color.Yellow;
            appearance2.BackColor2 = System.Drawing.Color.Red;
            appearance2.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.Cross;
            appearance2.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            appearance2.Cursor = System.Windows.Forms.Cursors.Hand;
            appearance2.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString");
            appearance2.FontData.Name = resources.GetString("resource.Name");
            appearance2.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints")));
            appearance2.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString");
            appearance2.ForeColor = System.Drawing.Color.Black;
            appearance2.ForegroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            resources.ApplyResources(appearance2, "appearance31");
            appearance2.TextTrimming = Infragistics.Win.TextTrimming.Character;
            appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            this.ultraOptionSet1.Appearance = appearance2;
            this.ultraOptionSet1.BackColor = System.Drawing.Color.Transparent;
            this.ultraOptionSet1.BackColorInternal = System.Drawing.Color.Transparent;
            this.ultraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft;
            resources.ApplyResources(this.ultraOptionSet1, "ultraOptionSet1");
            valueListItem1.DataValue = "Default Item";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "ValueListItem1";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            valueListItem3.DataValue = "ValueListItem2";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            valueListItem4.DataValue = "ValueListItem3";
            resources.ApplyResources(valueListItem4, "valueListItem4");
            valueListItem4.ForceApplyResources = "";
            valueListItem5.DataValue = "ValueListItem4";
            resources.ApplyResources(valueListItem5, "valueListItem5");
            valueListItem5.ForceApplyResources = "";
            valueListItem6.DataValue = "ValueListItem5";
            resources.ApplyResources(valueListItem6, "valueListItem6");
            valueListItem6.ForceApplyResources = "";
            this.ultraOptionSet1.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2,
            valueListItem3,
            valueListItem4,
            valueListItem5,
            valueListItem6});
            this.ultraOptionSet1.Name = "ultraOptionSet1";
            // 
            // label1
            // 
            resources.ApplyResources(this.label1, "label1");
            this.label1.Name = "label1";
            // 
            // ultraOptionSet2
            // 
            appearance3.ForeColor = System.Drawing.Color.Snow;
            appearance3.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance32.ImageBackground")));
            appearance3.ImageHAlign = Infragistics.Win.HAlign.Center;
            appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle;
            resources.ApplyResources(appearance3, "appearance32");
            appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            this.ultraOptionSet2.Appearance = appearance3;
            this.ultraOptionSet2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dashed;
            resources.ApplyResources(this.ultraOptionSet2, "ultraOptionSet2");
            valueListItem7.DataValue = "Default Item";
            resources.ApplyResources(valueListItem7, "valueListItem7");
            valueListItem7.ForceApplyResources = "";
            valueListItem8.DataValue = "ValueListItem1";
            resources.ApplyResources(valueListItem8, "valueListItem8");
            valueListItem8.ForceApplyResources = "";
            valueListItem9.DataValue = "ValueListItem2";
            resources.ApplyResources(valueListItem9, "valueListItem9");
            valueListItem9.ForceApplyResources = "";
            valueListItem10.DataValue = "ValueListItem3";
            resources.ApplyResources(valueListItem10, "valueListItem10");
            valueListItem10.ForceApplyResources = "";
            valueListItem11.DataValue = "ValueListItem4";
            resources.ApplyResources(valueListItem11, "valueListItem11");
            valueListItem11.ForceApplyResources = "";
            valueListItem12.DataValue = "ValueListItem5";
            resources.ApplyResources(valueListItem12, "valueListItem12");
            valueListItem12.ForceApplyResources = "";
            this.ultraOptionSet2.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem7,
            valueListItem8,
            valueListItem9,
            valueListItem10,
            valueListItem11,
            valueListItem12});
            this.ultraOptionSet2.Name = "ultraOptionSet2";
            // 
            // label2
            // 
            resources.ApplyResources(this.label2, "label2");
            this.label2.Name = "label2";
            // 
            // ultraOptionSet3
            // 
            appearance4.BackColor = System.Drawing.Color.White;
            appearance4.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance33.ImageBackground")));
            resources.ApplyResources(appearance4, "appearance33");
            this.ultraOptionSet3.Appearance = appearance4;
            this.ultraOptionSet3.BackColor = System.Drawing.Color.White;
            this.ultraOptionSet3.BackColorInternal = System.Drawing.Color.White;
            this.ultraOptionSet3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised;
            resources.ApplyResources(this.ultraOptionSet3, "ultraOptionSet3");
            appearance5.AlphaLevel = ((short)(200));
            appearance5.BackColor = System.Drawing.Color.Yellow;
            appearance5.BackColor2 = System.Drawing.Color.Blue;
            appearance5.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance5.BorderColor = System.Drawing.Color.Lime;
            appearance5.Cursor = System.Windows.Forms.Cursors.Cross;
            appearance5.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
            appearance5.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString1");
            appearance5.FontData.Name = resources.GetString("resource.Name1");
            appearance5.ForeColor = System.Drawing.Color.Black;
            resources.ApplyResources(appearance5, "appearance34");
            valueListItem13.Appearance = appearance5;
            valueListItem13.DataValue = "Default Item";
            resources.ApplyResources(valueListItem13, "valueListItem13");
            valueListItem13.ForceApplyResources = "";
            appearance6.AlphaLevel = ((short)(150));
            appearance6.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
            appearance6.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(64)))), ((int)(((byte)(64)))));
            appearance6.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance6.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            appearance6.BorderColor = System.Drawing.Color.Blue;
            appearance6.Cursor = System.Windows.Forms.Cursors.Help;
            appearance6.FontData.Name = resources.GetString("resource.Name2");
            appearance6.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints1")));
            appearance6.ForeColor = System.Drawing.Color.Blue;
            appearance6.Image = ((object)(resources.GetObject("appearance35.Image")));
            appearance6.ImageAlpha = Infragistics.Win.Alpha.Opaque;
            appearance6.ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.PaddedClientArea;
            appearance6.ImageHAlign = Infragistics.Win.HAlign.Center;
            resources.ApplyResources(appearance6, "appearance35");
            valueListItem14.Appearance = appearance6;
            valueListItem14.DataValue = "ValueListItem1";
            resources.ApplyResources(valueListItem14, "valueListItem14");
            valueListItem14.ForceApplyResources = "";
            appearance7.AlphaLevel = ((short)(175));
            appearance7.BorderColor = System.Drawing.Color.Yellow;
            appearance7.ForeColor = System.Drawing.Color.Red;
            appearance7.Image = ((object)(resources.GetObject("appearance36.Image")));
            appearance7.ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.PaddedClientArea;
            appearance7.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Tiled;
            appearance7.ImageHAlign = Infragistics.Win.HAlign.Right;
            valueListItem15.Appearance = appearance7;
            valueListItem15.DataValue = "ValueListItem2";
            resources.ApplyResources(valueListItem15, "valueListItem15");
            valueListItem15.ForceApplyResources = "";
            appearance8.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(128)))));
            appearance8.BackColorAlpha = Infragistics.Win.Alpha.Transparent;
            appearance8.ForegroundAlpha = Infragistics.Win.Alpha.Transparent;
            appearance8.ImageBackgroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            appearance8.ImageHAlign = Infragistics.Win.HAlign.Center;
            valueListItem16.Appearance = appearance8;
            valueListItem16.DataValue = "ValueListItem3";
            resources.ApplyResources(valueListItem16, "valueListItem16");
            valueListItem16.ForceApplyResources = "";
            appearance9.AlphaLevel = ((short)(255));
            appearance9.BackColor = System.Drawing.Color.SteelBlue;
            appearance9.BackColor2 = System.Drawing.Color.White;
            appearance9.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump;
            appearance9.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            appearance9.BorderColor = System.Drawing.Color.Yellow;
            appearance9.BorderColor3DBase = System.Drawing.Color.Yellow;
            resources.ApplyResources(appearance9, "appearance38");
            appearance9.TextTrimming = Infragistics.Win.TextTrimming.Word;
            appearance9.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            valueListItem17.Appearance = appearance9;
            valueListItem17.DataValue = "ValueListItem4";
            resources.ApplyResources(valueListItem17, "valueListItem17");
            valueListItem17.ForceApplyResources = "";
            appearance10.AlphaLevel = ((short)(200));
            appearance10.BackColor = System.Drawing.Color.Red;
            appearance10.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            appearance10.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal;
            valueListItem18.Appearance = appearance10;
            valueListItem18.DataValue = "ValueListItem5";
            resources.ApplyResources(valueListItem18, "valueListItem18");
            valueListItem18.ForceApplyResources = "";
            appearance11.FontData.BoldAsString = resources.GetString("resource.BoldAsString1");
            appearance11.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString2");
            appearance11.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints2")));
            appearance11.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString");
            appearance11.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            appearance11.ForegroundAlpha = Infragistics.Win.Alpha.Opaque;
            resources.ApplyResources(appearance11, "appearance40");
            valueListItem19.Appearance = appearance11;
            valueListItem19.DataValue = "ValueListItem6";
            resources.ApplyResources(valueListItem19, "valueListItem19");
            valueListItem19.ForceApplyResources = "";
            this.ultraOptionSet3.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem13,
            valueListItem14,
            valueListItem15,
            valueListItem16,
            valueListItem17,
            valueListItem18,
            valueListItem19});
            this.ultraOptionSet3.Name = "ultraOptionSet3";
            // 
            // label3
            // 
            resources.ApplyResources(this.label3, "label3");
            this.label3.Name = "label3";
            // 
            // ultraOptionSet4
            // 
            this.ultraOptionSet4.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            valueListItem20.DataValue = "Default Item";
            resources.ApplyResources(valueListItem20, "valueListItem20");
            valueListItem20.ForceApplyResources = "";
            this.ultraOptionSet4.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem20});
            resources.ApplyResources(this.ultraOptionSet4, "ultraOptionSet4");
            this.ultraOptionSet4.Name = "ultraOptionSet4";
            // 
            // ultraOptionSet5
            // 
            this.ultraOptionSet5.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            resources.ApplyResources(this.ultraOptionSet5, "ultraOptionSet5");
            valueListItem21.DataValue = "Default Item";
            resources.ApplyResources(valueListItem21, "valueListItem21");
            valueListItem21.ForceApplyResources = "";
            this.ultraOptionSet5.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem21});
            this.ultraOptionSet5.Name = "ultraOptionSet5";
            // 
            // label4
            // 
            resources.ApplyResources(this.label4, "label4");
            this.label4.Name = "label4";
            // 
            // label5
            // 
            resources.ApplyResources(this.label5, "label5");
            this.label5.Name = "label5";
            // 
            // label6
            // 
            resources.ApplyResources(this.label6, "label6");
            this.label6.Name = "label6";
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.label6);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.ultraOptionSet5);
            this.Controls.Add(this.ultraOptionSet4);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.ultraOptionSet3);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.ultraOptionSet2);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.ultraOptionSet1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet5)).EndInit();
            this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main() 
		{
            // The style library is loaded before the form is constructed, so its styles are
            // already in place when the controls are first created.
            Infragistics.StyleLibrary.GetStyleLibrary lib = new Infragistics.StyleLibrary.GetStyleLibrary();
            Infragistics.Win.AppStyling.StyleManager.Load(lib.GetIsl());
			Application.Run(new Form1());
		}

		private void Form1_Load(object sender, System.EventArgs e)
		{
			Infragistics.Win.Appearance app = new Infragistics.Win.Appearance();
			app.FontData.SizeInPoints =8;
			app.BackColor=System.Drawing.Color.White;
			app.BackColor2=System.Drawing.Color.Yellow;
			app.BackGradientStyle=Infragistics.Win.GradientStyle.Elliptical;
			app.ForeColor=System.Drawing.Color.DarkGreen;
			app.TextHAlign=Infragistics.Win.HAlign.Right;
			app.Cursor=System.Windows.Forms.Cursors.Cross;
			// Adds seven items whose text is the Item resource followed by the numbers 1 to 7.
			for(short i=0;i<7;i++)
			{
				ultraOptionSet4.Items.Add(Appeareances.Properties.Resources.Item+(i+1));
			}
			ultraOptionSet4.Items.Remove(0);
			ultraOptionSet4.Appearance=app;

			Infragistics.Win.Appearance app2 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance itemAppearance = new Infragistics.Win.Appearance();
			app2.BackColor=System.Drawing.Color.Yellow;
			app2.BackColor2=System.Drawing.Color.Green;
			app2.BackGradientStyle=Infragistics.Win.GradientStyle.ForwardDiagonal;
			app2.FontData.Bold=Infragistics.Win.DefaultableBoolean.True;
			app2.FontData.Italic=Infragistics.Win.DefaultableBoolean.True;
			app2.TextHAlign=Infragistics.Win.HAlign.Center;
			app2.FontData.SizeInPoints=10;
			app2.Cursor=System.Windows.Forms.Cursors.Help;
			// Clearing drops the designer's single default item, so the four items added below sit
			// at indexes 0 to 3.
			ultraOptionSet5.Items.Clear();
			ultraOptionSet5.Items.Add(Appeareances.Properties.Resources.SelectMe);
			ultraOptionSet5.Items[0].Appearance=app;
			
			itemAppearance.TextHAlign=Infragistics.Win.HAlign.Center;
			itemAppearance.BackColor=System.Drawing.Color.DodgerBlue;
			itemAppearance.BackColor2=System.Drawing.Color.Gainsboro;
			itemAppearance.BackGradientStyle=Infragistics.Win.GradientStyle.Circular;
			ultraOptionSet5.Items.Add(Appeareances.Properties.Resources.PickMe);
			// One itemAppearance instance is assigned to both items 1 and 2.
			ultraOptionSet5.Items[1].Appearance=itemAppearance;
			ultraOptionSet5.Items.Add(Appeareances.Properties.Resources.ThisOne);
			ultraOptionSet5.Items[2].Appearance=itemAppearance;
			ultraOptionSet5.Items.Add(Appeareances.Properties.Resources.Last);
			// The executable path is treated as a directory, so three Parent steps climb from the
			// exe through its folder to the folder above that. For example,
			// C:\proj\bin\Debug\app.exe gives C:\proj\images\.
			System.IO.DirectoryInfo root = new System.IO.DirectoryInfo(System.Windows.Forms.Application.ExecutablePath);  
			string path = root.Parent.Parent.Parent.FullName.ToString()+System.IO.Path.DirectorySeparatorChar+"images"+System.IO.Path.DirectorySeparatorChar;
			// The Bitmap constructor throws if BlueSquare.bmp is not found in that images folder,
			// which stops the rest of Load.
			ultraOptionSet5.Items[3].Appearance.Image=new Bitmap(path+"BlueSquare.bmp");
			ultraOptionSet5.Items[3].Appearance.BackColor =System.Drawing.Color.White;
			ultraOptionSet5.Items[3].Appearance.Cursor=System.Windows.Forms.Cursors.Hand;
			// The set-wide appearance is assigned last, after the per-item appearances above.
			ultraOptionSet5.Appearance=app2;
		}
	}
}

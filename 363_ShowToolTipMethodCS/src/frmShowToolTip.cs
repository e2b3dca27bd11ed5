//----------------------------------------------------------------------------------------
//	This example illustrates the ShowToolTip method of the UltraToolTipManager class.
//	The example creates various labels and illustrates how to call the ShowToolTip method
//	with different arguments in order to display the tooltip associated with a control,
//	forcing the tooltip to be displayed.
//----------------------------------------------------------------------------------------

using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.AppStyling;
using Infragistics.Win;
using Infragistics.Win.UltraWinToolTip;
using Infragistics.Win.AppStyling.Runtime;
using Infragistics.StyleLibrary;
using System.Text;
using ShowToolTip_Method_CS.Properties;

namespace ShowToolTip_Method_CS
{
	/// <summary>
	/// Form that demonstrates the ShowToolTip method overloads.
	/// </summary>
	public class frmShowToolTip : System.Windows.Forms.Form
	{
		/// <summary>
		/// Shared by all eight demonstration labels; frmShowToolTip_Load disables it before
		/// SetUpToolTips fills in each label's title and text.
		/// </summary>
		private Infragistics.Win.UltraWinToolTip.UltraToolTipManager ultraToolTipManager1;
		private Infragistics.Win.Misc.UltraLabel lblInstructions;
        /// <summary>
        /// Separate manager that carries only the instructions label's tooltip, set in
        /// InitializeComponent; it is never disabled, so that tooltip is untouched when
        /// ultraToolTipManager1 is turned off.
        /// </summary>
        private Infragistics.Win.UltraWinToolTip.UltraToolTipManager ultraToolTipManagerInstructions;
        private Infragistics.Win.Misc.UltraLabel lblShowToolTip1;
        private Infragistics.Win.Misc.UltraLabel lblShowToolTip2;
        private Infragistics.Win.Misc.UltraLabel lblShowToolTip3;
        private Infragistics.Win.Misc.UltraLabel lblShowToolTip4;
        private Infragistics.Win.Misc.UltraLabel lblShowToolTip5;
        private Infragistics.Win.Misc.UltraLabel lblShowToolTip6;
        private Infragistics.Win.Misc.UltraLabel lblShowToolTip8;
        private Infragistics.Win.Misc.UltraLabel lblShowToolTip7;
        /// <summary>
        /// Both tooltip managers are constructed with this container, so it owns them and is
        /// disposed along with the form.
        /// </summary>
        private System.ComponentModel.IContainer components;

		public frmShowToolTip()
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
			if( disposing && components != null )
			{
				// Disposes the two tooltip managers registered in the container; the labels are
				// released as child controls by base.Dispose.
				components.Dispose();
			}
			base.Dispose( disposing );
		}

		#region Component Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager( typeof( frmShowToolTip ) );
			this.ultraToolTipManager1 = new Infragistics.Win.UltraWinToolTip.UltraToolTipManager( this.components );
			this.lblShowToolTip1 = new Infragistics.Win.Misc.UltraLabel();
			this.lblInstructions = new Infragistics.Win.Misc.UltraLabel();
			this.ultraToolTipManagerInstructions = new Infragistics.Win.UltraWinToolTip.UltraToolTipManager( this.components );
			this.lblShowToolTip2 = new Infragistics.Win.Misc.UltraLabel();
			this.lblShowToolTip3 = new Infragistics.Win.Misc.UltraLabel();
			this.lblShowToolTip4 = new Infragistics.Win.Misc.UltraLabel();
			this.lblShowToolTip5 = new Infragistics.Win.Misc.UltraLabel();
			this.lblShowToolTip6 = new Infragistics.Win.Misc.UltraLabel();
			this.lblShowToolTip8 = new Infragistics.Win.Misc.UltraLabel();
			this.lblShowToolTip7 = new Infragistics.Win.Misc.UltraLabel();
			this.SuspendLayout();
			// 
			// ultraToolTipManager1
			// 
			this.ultraToolTipManager1.AutoPopDelay = 20000;
			this.ultraToolTipManager1.ContainingControl = this;
			// 
			// lblShowToolTip1
			// 
			this.lblShowToolTip1.Appearance.BackColor = System.Drawing.Color.White;
			this.lblShowToolTip1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(128, 255, 128);
			this.lblShowToolTip1.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			this.lblShowToolTip1.Appearance.FontData.BoldAsString = resources.GetString( "resource.BoldAsString7" );
			this.lblShowToolTip1.Appearance.FontData.SizeInPoints = ((float)(resources.GetObject( "resource.SizeInPoints7" )));
            resources.ApplyResources(this.lblShowToolTip1.Appearance, "appearance8");
			this.lblShowToolTip1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised;
            resources.ApplyResources(this.lblShowToolTip1, "lblShowToolTip1");
			this.lblShowToolTip1.Name = "lblShowToolTip1";
			this.lblShowToolTip1.MouseHover += new System.EventHandler(this.lblShowToolTip1_MouseHover);
			// 
			// lblInstructions
			// 
			this.lblInstructions.Appearance.BackColor = System.Drawing.Color.White;
			this.lblInstructions.Appearance.BackColor2 = System.Drawing.Color.FromArgb(192, 192, 255);
			this.lblInstructions.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			this.lblInstructions.Appearance.FontData.BoldAsString = resources.GetString( "resource.BoldAsString8" );
			this.lblInstructions.Appearance.FontData.SizeInPoints = ((float)(resources.GetObject( "resource.SizeInPoints8" )));
            resources.ApplyResources(this.lblInstructions.Appearance, "appearance9");
			this.lblInstructions.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised;
            resources.ApplyResources(this.lblInstructions, "lblInstructions");
			this.lblInstructions.Name = "lblInstructions";

			Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo1 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo( "Hover the mouse over any label on this form to see the different ShowToolTip method capabilities.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default );
            resources.ApplyResources(ultraToolTipInfo1, "ultraToolTipInfo1");

            this.ultraToolTipManagerInstructions.SetUltraToolTip(this.lblInstructions, ultraToolTipInfo1);

			// 
			// ultraToolTipManagerInstructions
			// 
			this.ultraToolTipManagerInstructions.ContainingControl = this;
			this.ultraToolTipManagerInstructions.ToolTipImage = Infragistics.Win.ToolTipImage.Warning;
            resources.ApplyResources(this.ultraToolTipManagerInstructions, "ultraToolTipManagerInstructions");
			// 
			// lblShowToolTip2
			// 
			this.lblShowToolTip2.Appearance.BackColor = System.Drawing.Color.White;
			this.lblShowToolTip2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(128, 255, 128);
			this.lblShowToolTip2.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			this.lblShowToolTip2.Appearance.FontData.BoldAsString = resources.GetString( "resource.BoldAsString6" );
			this.lblShowToolTip2.Appearance.FontData.SizeInPoints = ((float)(resources.GetObject( "resource.SizeInPoints6" )));
            resources.ApplyResources(this.lblShowToolTip2.Appearance, "appearance7");
			this.lblShowToolTip2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised;
            resources.ApplyResources(this.lblShowToolTip2, "lblShowToolTip2");
			this.lblShowToolTip2.Name = "lblShowToolTip2";
			this.lblShowToolTip2.MouseHover += new System.EventHandler(this.lblShowToolTip2_MouseHover);
			// 
			// lblShowToolTip3
			// 
			this.lblShowToolTip3.Appearance.BackColor = System.Drawing.Color.White;
			this.lblShowToolTip3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(128, 255, 128);
			this.lblShowToolTip3.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			this.lblShowToolTip3.Appearance.FontData.BoldAsString = resources.GetString( "resource.BoldAsString5" );
			this.lblShowToolTip3.Appearance.FontData.SizeInPoints = ((float)(resources.GetObject( "resource.SizeInPoints5" )));
            resources.ApplyResources(this.lblShowToolTip3.Appearance, "appearance6");
			this.lblShowToolTip3.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised;
            resources.ApplyResources(this.lblShowToolTip3, "lblShowToolTip3");
			this.lblShowToolTip3.Name = "lblShowToolTip3";
			this.lblShowToolTip3.MouseHover += new System.EventHandler(this.lblShowToolTip3_MouseHover);
			// 
			// lblShowToolTip4
			// 
			this.lblShowToolTip4.Appearance.BackColor = System.Drawing.Color.White;
			this.lblShowToolTip4.Appearance.BackColor2 = System.Drawing.Color.FromArgb(128, 255, 128);
			this.lblShowToolTip4.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			this.lblShowToolTip4.Appearance.FontData.BoldAsString = resources.GetString( "resource.BoldAsString4" );
			this.lblShowToolTip4.Appearance.FontData.SizeInPoints = ((float)(resources.GetObject( "resource.SizeInPoints4" )));
            resources.ApplyResources(this.lblShowToolTip4.Appearance, "appearance5");
			this.lblShowToolTip4.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised;
            resources.ApplyResources(this.lblShowToolTip4, "lblShowToolTip4");
			this.lblShowToolTip4.Name = "lblShowToolTip4";
			this.lblShowToolTip4.MouseHover += new System.EventHandler(this.lblShowToolTip4_MouseHover);
			// 
			// lblShowToolTip5
			// 
			this.lblShowToolTip5.Appearance.BackColor = System.Drawing.Color.White;
			this.lblShowToolTip5.Appearance.BackColor2 = System.Drawing.Color.FromArgb(128, 255, 128);
			this.lblShowToolTip5.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			this.lblShowToolTip5.Appearance.FontData.BoldAsString = resources.GetString( "resource.BoldAsString3" );
			this.lblShowToolTip5.Appearance.FontData.SizeInPoints = ((float)(resources.GetObject( "resource.SizeInPoints3" )));
            resources.ApplyResources(this.lblShowToolTip5.Appearance, "appearance4");
			this.lblShowToolTip5.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised;
            resources.ApplyResources(this.lblShowToolTip5, "lblShowToolTip5");
			this.lblShowToolTip5.Name = "lblShowToolTip5";
			this.lblShowToolTip5.MouseHover += new System.EventHandler(this.lblShowToolTip5_MouseHover);
			// 
			// lblShowToolTip6
			// 
			this.lblShowToolTip6.Appearance.BackColor = System.Drawing.Color.White;
			this.lblShowToolTip6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(128, 255, 128);
			this.lblShowToolTip6.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			this.lblShowToolTip6.Appearance.FontData.BoldAsString = resources.GetString( "resource.BoldAsString2" );
			this.lblShowToolTip6.Appearance.FontData.SizeInPoints = ((float)(resources.GetObject( "resource.SizeInPoints2" )));
            resources.ApplyResources(this.lblShowToolTip6.Appearance, "appearance3");
			this.lblShowToolTip6.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised;
            resources.ApplyResources(this.lblShowToolTip6, "lblShowToolTip6");
			this.lblShowToolTip6.Name = "lblShowToolTip6";
			this.lblShowToolTip6.MouseHover += new System.EventHandler(this.lblShowToolTip6_MouseHover);
			// 
			// lblShowToolTip8
			// 
			this.lblShowToolTip8.Appearance.BackColor = System.Drawing.Color.White;
			this.lblShowToolTip8.Appearance.BackColor2 = System.Drawing.Color.FromArgb(128, 255, 128);
			this.lblShowToolTip8.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			this.lblShowToolTip8.Appearance.FontData.BoldAsString = resources.GetString( "resource.BoldAsString" );
			this.lblShowToolTip8.Appearance.FontData.SizeInPoints = ((float)(resources.GetObject( "resource.SizeInPoints" )));
            resources.ApplyResources(this.lblShowToolTip8.Appearance, "appearance1");
			this.lblShowToolTip8.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised;
            resources.ApplyResources(this.lblShowToolTip8, "lblShowToolTip8");
			this.lblShowToolTip8.Name = "lblShowToolTip8";
			this.lblShowToolTip8.MouseHover += new System.EventHandler(this.lblShowToolTip8_MouseHover);
			// 
			// lblShowToolTip7
			// 
			this.lblShowToolTip7.Appearance.BackColor = System.Drawing.Color.White;
			this.lblShowToolTip7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(128, 255, 128);
			this.lblShowToolTip7.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            this.lblShowToolTip7.Appearance.FontData.BoldAsString = resources.GetString("resource.BoldAsString1");
			this.lblShowToolTip7.Appearance.FontData.SizeInPoints = ((float)(resources.GetObject( "resource.SizeInPoints1" )));
            resources.ApplyResources(this.lblShowToolTip7.Appearance, "appearance2");
			this.lblShowToolTip7.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised;
            resources.ApplyResources(this.lblShowToolTip7, "lblShowToolTip7");
			this.lblShowToolTip7.Name = "lblShowToolTip7";
			this.lblShowToolTip7.MouseHover += new System.EventHandler(this.lblShowToolTip7_MouseHover);
			// 
			// $this
			// 
            resources.ApplyResources(this, "$this");
			this.Controls.Add( this.lblShowToolTip8 );
			this.Controls.Add( this.lblShowToolTip7 );
			this.Controls.Add( this.lblShowToolTip6 );
			this.Controls.Add( this.lblShowToolTip5 );
			this.Controls.Add( this.lblShowToolTip4 );
			this.Controls.Add( this.lblShowToolTip3 );
			this.Controls.Add( this.lblShowToolTip2 );
			this.Controls.Add( this.lblShowToolTip1 );
			this.Controls.Add( this.lblInstructions );
			this.Name = "frmShowToolTip";
			this.Load += new System.EventHandler(this.frmShowToolTip_Load);
			this.ResumeLayout( false );

		}
		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main()
		{
			Application.Run( new frmShowToolTip() );
		}

		private void frmShowToolTip_Load(object sender, System.EventArgs e)
		{
            // Get the style library and load it.

            GetStyleLibrary demoStyleLibrary = new GetStyleLibrary();
            // Loads the style library returned by GetIsl into StyleManager before any label
            // tooltip is configured.
            StyleManager.Load(demoStyleLibrary.GetIsl());

            // With the shared manager disabled, the labels' tooltips are brought up by the
            // explicit ShowToolTip calls in the MouseHover handlers below.
            ultraToolTipManager1.Enabled = false;
            // Runs after InitializeComponent, so each label.Text already holds the caption applied
            // from resources.
            SetUpToolTips();
		}

        private void lblShowToolTip1_MouseHover(object sender, System.EventArgs e)
        {
            // Each handler is wired only to its own label, so the cast succeeds; for any other
            // sender the as-cast yields null, and no handler checks for it.
            UltraLabel label = sender as UltraLabel;
            // Overload with only the control: no point is passed.
            this.ultraToolTipManager1.ShowToolTip(label);
        }

        private void lblShowToolTip2_MouseHover(object sender, System.EventArgs e)
        {
            UltraLabel label = sender as UltraLabel;
            // Same call with an extra Boolean argument set to true; handlers 3 to 6 pass the same
            // flag together with a point.
            this.ultraToolTipManager1.ShowToolTip(label, true);
        }

        private void lblShowToolTip3_MouseHover(object sender, System.EventArgs e)
        {
            UltraLabel label = sender as UltraLabel;
            // label.Location is relative to the form's client area, so it is converted to screen
            // coordinates; a label at (10, 20) with the client origin at screen (100, 150) gives
            // (110, 170), the label's top-left corner.
            Point pt = this.PointToScreen(label.Location);

            this.ultraToolTipManager1.ShowToolTip(label, true, pt);
        }

        private void lblShowToolTip4_MouseHover(object sender, System.EventArgs e)
        {
            UltraLabel label = sender as UltraLabel;
            // Right and Bottom are X+Width and Y+Height, so screen bounds of (110, 170, 200, 30)
            // give the point (310, 200), just past the label's bottom-right corner.
            Rectangle rect = this.RectangleToScreen(label.Bounds);
            Point pt = new Point( rect.Right, rect.Bottom );

            this.ultraToolTipManager1.ShowToolTip(label, true, pt);
        }

        private void lblShowToolTip5_MouseHover(object sender, System.EventArgs e)
        {
            UltraLabel label = sender as UltraLabel;
            // Point.Empty is (0, 0), the origin of screen coordinates, wherever the form or label
            // sits.
            Point pt = Point.Empty;

            this.ultraToolTipManager1.ShowToolTip(label, true, pt);
        }

        private void lblShowToolTip6_MouseHover(object sender, System.EventArgs e)
        {
            UltraLabel label = sender as UltraLabel;
            // For a 1920 by 1080 primary screen at the origin the point becomes (1920, 1080), one
            // pixel beyond its bottom-right corner.
            Rectangle rect = Screen.PrimaryScreen.Bounds;
            Point pt = new Point( rect.Right, rect.Bottom );

            this.ultraToolTipManager1.ShowToolTip(label, true, pt);
        }

        private void lblShowToolTip7_MouseHover(object sender, System.EventArgs e)
        {
            UltraLabel label = sender as UltraLabel;
            // For this top-level form Bounds is already in screen coordinates, so its Location is
            // the window's top-left corner and needs no conversion.
            Point pt = this.Bounds.Location;

            // Overload taking the control and a point but no Boolean flag, unlike handlers 3 to 6.
            this.ultraToolTipManager1.ShowToolTip(label, pt);
        }

        private void lblShowToolTip8_MouseHover(object sender, System.EventArgs e)
        {
            UltraLabel label = sender as UltraLabel;
            Rectangle rect = this.Bounds;
            // The form's outer bottom-right corner, one pixel past the window edge, in screen
            // coordinates.
            Point pt = new Point(rect.Right, rect.Bottom);

            this.ultraToolTipManager1.ShowToolTip(label, pt);
        }

		#region Tooltip Setup

		/// <summary>
		/// Calls SetUpToolTip for each of the demonstration labels
		/// </summary>
		/// 
		private void SetUpToolTips()
		{
			// Order carries no meaning, since each call writes only that label's own tooltip info.
			SetUpToolTip( this.lblShowToolTip1 );
			SetUpToolTip( this.lblShowToolTip2 );
			SetUpToolTip( this.lblShowToolTip3 );
			SetUpToolTip( this.lblShowToolTip4 );
			SetUpToolTip( this.lblShowToolTip5 );
			SetUpToolTip( this.lblShowToolTip6 );
			SetUpToolTip( this.lblShowToolTip7 );
			SetUpToolTip( this.lblShowToolTip8 );
		}

		/// <summary>
		/// Configures the tooltip of the label: the title is the text of the label,
		/// the text describes how the tooltip of that label is shown
		/// </summary>
		/// 
		private void SetUpToolTip(UltraLabel label)
		{
			StringBuilder sb = new StringBuilder();
			// Edits the tooltip info the manager holds for this label in place; the result is used
			// without a null check.
			UltraToolTipInfo toolTipInfo = this.ultraToolTipManager1.GetUltraToolTip( label );

			// The title repeats the label caption, already set from resources.
			toolTipInfo.ToolTipTitle = label.Text;

			// Set text to appear when the tooltip is displayed.

			sb.Length = 0;

			// The eight checks compare against distinct fields, so at most one branch runs; a
			// label outside these eight ends with empty text. Each branch joins two strings from
			// Strings with the platform newline.
			if ( object.Equals( label, this.lblShowToolTip1 ) )
			{
                sb.Append(Strings.Tooltip1Append1);
                sb.Append(Environment.NewLine);
                sb.Append(Strings.Tooltip1Append2);
			}

			if ( object.Equals( label, this.lblShowToolTip2 ) )
			{
                sb.Append(Strings.Tooltip2Append1);
                sb.Append(Environment.NewLine);
                sb.Append(Strings.Tooltip2Append2);
			}

			if ( object.Equals( label, this.lblShowToolTip3 ) )
			{
                sb.Append(Strings.Tooltip3Append1);
                sb.Append(Environment.NewLine);
                sb.Append(Strings.Tooltip3Append2);
			}

			if ( object.Equals( label, this.lblShowToolTip4 ) )
			{
                sb.Append(Strings.Tooltip4Append1);
                sb.Append(Environment.NewLine);
                sb.Append(Strings.Tooltip4Append2);
			}

			if ( object.Equals( label, this.lblShowToolTip5 ) )
			{
                sb.Append(Strings.Tooltip5Append1);
                sb.Append(Environment.NewLine);
                sb.Append(Strings.Tooltip5Append2);
			}

			if ( object.Equals( label, this.lblShowToolTip6 ) )
			{
                sb.Append(Strings.Tooltip6Append1);
                sb.Append(Environment.NewLine);
                sb.Append(Strings.Tooltip6Append2);
			}

			if ( object.Equals( label, this.lblShowToolTip7 ) )
			{
                sb.Append(Strings.Tooltip7Append1);
                sb.Append(Environment.NewLine);
                sb.Append(Strings.Tooltip7Append2);
			}

			if ( object.Equals( label, this.lblShowToolTip8 ) )
			{
                sb.Append(Strings.Tooltip8Append1);
                sb.Append(Environment.NewLine);
                sb.Append(Strings.Tooltip8Append2);
			}

			// This single assignment stores whichever text the branches above built, or an empty
			// string if none matched.
			toolTipInfo.ToolTipText = sb.ToString();
		}
		#endregion Tooltip Setup
	}
}

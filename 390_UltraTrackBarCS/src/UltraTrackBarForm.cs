/*
 * Draws a filled, gridded rectangle in a picture box and lets trackbars set its width, height,
 * hue, saturation, brightness and grid scale. Load sets each trackbar's range and look, then calls
 * UpdateRectangle and UpdateColors once to fill the labels and the color. After that, every
 * ValueChanged handler routes to one of those two methods. Both refresh the labels and invalidate
 * the picture box, so pictureBox1_Paint redraws from the current trackbar values and
 * rectangleColor. Scale changes first pass through utbScale_ValueObjectChanging, which can rewrite
 * the proposed value before it is accepted.
 */
using System;
using System.Drawing;
using System.Resources;
using System.Windows.Forms;

using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Shared;


namespace UltraTrackBar_CS
{
	public class UltraTrackBarForm : System.Windows.Forms.Form
	{
		private Infragistics.Win.UltraWinEditors.UltraTrackBar utbRectWidth;
		private System.Windows.Forms.PictureBox pictureBox1;
		private Infragistics.Win.UltraWinEditors.UltraTrackBar utbRectHeight;
		private Infragistics.Win.UltraWinEditors.UltraTrackBar utbHue;
		private Infragistics.Win.Misc.UltraLabel lblRectWidth;
		private Infragistics.Win.Misc.UltraLabel lblRectHeight;
		private Infragistics.Win.UltraWinEditors.UltraTrackBar utbSaturation;
		private Infragistics.Win.UltraWinEditors.UltraTrackBar utbBrightness;
		private Infragistics.Win.Misc.UltraLabel lblHue;
		private Infragistics.Win.Misc.UltraLabel lblSaturation;
		private Infragistics.Win.Misc.UltraLabel lblBrightness;

		/// <summary>
		/// Written only by UpdateColors and read by pictureBox1_Paint, so the rectangle keeps its
		/// last color between repaints.
		/// </summary>
		private Color rectangleColor;
		/// <summary>
		/// Custom painters for the three color tracks; UpdateColors pushes the current hue into the
		/// saturation and brightness filters.
		/// </summary>
		private ColorTrackBarDrawFilter colorTrackBarDrawFilterHue;
		private ColorTrackBarDrawFilter colorTrackBarDrawFilterSaturation;
		private ColorTrackBarDrawFilter colorTrackBarDrawFilterBrightness;
		private Infragistics.Win.Misc.UltraLabel ultraLabel1;
		private Infragistics.Win.UltraWinEditors.UltraTrackBar utbScale;
		private Infragistics.Win.Misc.UltraLabel lblScale;
		/// <summary>
		/// Supplies the caption text that UpdateRectangle and UpdateColors put in front of each
		/// label value.
		/// </summary>
		private ResourceManager resourceManager;
		private System.ComponentModel.IContainer components;

		public UltraTrackBarForm()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

            // Created here rather than in Load because Load's UpdateRectangle and UpdateColors
            // both read captions from it.
            resourceManager = new ResourceManager(typeof(UltraTrackBarForm));
		}

		private void Form1_Load(object sender, System.EventArgs e)
		{
			// The color trackbars must be initialized before UpdateColors runs, since it
			// dereferences the filter fields they create.
			InitializeSizingTrackbars();
			InitializeColorTrackBars();
			InitializeScaleTrackbar();
			UpdateRectangle();
			UpdateColors();
		}

		private void pictureBox1_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			PictureBox pb = sender as PictureBox;
			
			int width = GetRectangleWidth();
			int height = GetRectangleHeight();

			// Centers the rectangle; for example, a 200-pixel-wide box with width 150 gives left =
			// 25.
			int left = (pb.Width - width) / 2;
			int top = (pb.Height - height) / 2;

			Rectangle rect = new Rectangle(left, top, width, height);
			
			using (Brush brush = new SolidBrush(rectangleColor))
			{
				e.Graphics.FillRectangle(brush, rect);
			}

			// Grid spacing is 10 pixels at 100%, so 250% gives 25 and 10% gives 1.
			float scale = utbScale.Value / 100.0f;
			int lineOffset = (int)(10 * scale);
			// Keeps the step at least 1 so the grid loops below always advance.
			lineOffset = System.Math.Max(lineOffset, 1);

			// Vertical lines start at the left edge and stop before the last column, so no line is
			// drawn on the right border.
			for (int i = rect.X; i < rect.Right - 1; i += lineOffset)
			{
				e.Graphics.DrawLine(Pens.Black, i, rect.Y, i, rect.Bottom - 1);
			}

			for (int i = rect.Y; i < rect.Bottom - 1; i += lineOffset)
			{
				e.Graphics.DrawLine(Pens.Black, rect.X, i, rect.Right - 1, i);
			}
		}

		private void utbRectWidth_ValueChanged(object sender, System.EventArgs e)
		{
			UpdateRectangle();
		}

		private void utbRectHeight_ValueChanged(object sender, System.EventArgs e)
		{
			UpdateRectangle();
		}

		private void utbHue_ValueChanged(object sender, System.EventArgs e)
		{
			UpdateColors();
		}

		private void utbSaturation_ValueChanged(object sender, System.EventArgs e)
		{
			UpdateColors();
		}

		private void utbBrightness_ValueChanged(object sender, System.EventArgs e)
		{
			UpdateColors();
		}

		private void utbScale_ValueChanged(object sender, System.EventArgs e)
		{
			UpdateRectangle();
		}

		/// <summary>
		/// Rewrites the proposed scale before it is applied: button or arrow-key steps land on a
		/// multiple of 10, and drags near 100 snap to it.
		/// </summary>
		private void utbScale_ValueObjectChanging(object sender, Infragistics.Win.UltraWinEditors.TrackBarValueChangingEventArgs e)
		{
			TrackBarActionSource source = e.Source;

			switch (source)
			{
				// The increment buttons were pressed, or the up or down direction keys
				// were pressed for the track.
				//
				case Infragistics.Win.UltraWinEditors.TrackBarActionSource.DirectionUp:
				case Infragistics.Win.UltraWinEditors.TrackBarActionSource.DirectionDown:
				{
					// Example: a value of 87 stepped up proposes 97, which becomes 107 and then
					// truncates to 100; stepped down it proposes 77, which truncates to 70.
					int intValue = (int)e.NewValue;

					if (intValue % 10 !=0	)
					{
						if (e.Source == Infragistics.Win.UltraWinEditors.TrackBarActionSource.DirectionUp)
							intValue += 10;

						intValue = (intValue / 10 ) * 10;
					
						e.NewValue = intValue;
					}
					break;
				}

				// The bar was dragged by the user.
				//
				case Infragistics.Win.UltraWinEditors.TrackBarActionSource.DraggedByUser:
				{
					int intValue = (int)e.NewValue;

					// The band is uneven around the midpoint: 90 to 140 inclusive all become 100.
					if (intValue >= 90 && intValue <= 140)
						e.NewValue = 100;

					break;
				}
			}
		
		}

		private int GetRectangleWidth()
		{
			return utbRectWidth.Value;
		}

		private int GetRectangleHeight()
		{
			// Height is measured from the far end of the range, so Value 0, as set at load, gives
			// the full picture-box height; with MaxValue 200 and Value 50 it returns 150.
			return utbRectHeight.MaxValue - utbRectHeight.Value;
		}

		private Image GetEmbeddedImage(string resourceName) 
		{
			// The resource name is the namespace prefix plus the file name, so it must match the
			// embedded file's name exactly.
			return Image.FromStream(this.GetType().Assembly.GetManifestResourceStream(string.Format("UltraTrackBar_CS.Graphics.{0}", resourceName)));
		}

		private Image GetDecrementImage()
		{
			return GetEmbeddedImage("Decrement.png");
		}

		private Image GetIncrementImage()
		{
			return GetEmbeddedImage("Increment.png");
		}

		private Image GetThumbImage()
		{
			return GetEmbeddedImage("ColorThumb.png");
		}

		private void InitializeColorTrackBars()
		{
			// Filters are attached before the values are set, so any ValueChanged raised by those
			// assignments finds all three filters when it reaches UpdateColors.
			colorTrackBarDrawFilterHue = new ColorTrackBarDrawFilter(this.utbHue, ColorTrackBarDrawFilter.ColorProperty.Hue);
			colorTrackBarDrawFilterSaturation = new ColorTrackBarDrawFilter(this.utbSaturation, ColorTrackBarDrawFilter.ColorProperty.Saturation);
			colorTrackBarDrawFilterBrightness = new ColorTrackBarDrawFilter(this.utbBrightness, ColorTrackBarDrawFilter.ColorProperty.Brightness);

			this.utbHue.DrawFilter = colorTrackBarDrawFilterHue;
			this.utbSaturation.DrawFilter = colorTrackBarDrawFilterSaturation;
			this.utbBrightness.DrawFilter = colorTrackBarDrawFilterBrightness;

			// Hue spans 0 to 359 degrees, while saturation and brightness span 0 to 255 and are
			// scaled to 0 to 1 in UpdateColors.
			utbHue.MinValue = 0;
			utbHue.MaxValue = 359;
			utbHue.Value = 0;

			utbSaturation.MinValue = 0;
			utbSaturation.MaxValue = 255;
			utbSaturation.Value = 255;
			
			utbBrightness.MinValue = 0;
			utbBrightness.MaxValue = 255;
			utbBrightness.Value = 128;

			InitializeColorTrackBar(utbHue);
			InitializeColorTrackBar(utbSaturation);
			InitializeColorTrackBar(utbBrightness);
		}

		private void InitializeColorTrackBar(Infragistics.Win.UltraWinEditors.UltraTrackBar ultraTrackBar)
		{
			// Each call loads its own copy of the thumb image from the assembly.
			ultraTrackBar.ThumbAppearance.Image = GetThumbImage();
			ultraTrackBar.ThumbAppearance.BackColor = Color.Transparent;

			ultraTrackBar.TrackThickness = 11;
			ultraTrackBar.TickmarkSettingsMinor.Visible = DefaultableBoolean.False;
			ultraTrackBar.TrackClickAction = TrackClickAction.SnapToThumb;
		}

		private void InitializeScaleTrackbar()
		{
			utbScale.ViewStyle = TrackBarViewStyle.Office2007;

			// Set the max and min value for the scale trackbar
			//
			utbScale.MinValue = 10;
			utbScale.MaxValue = 500;

			// The scale trackbar is set to a range of 10 to 500 (corresponding to 10% to 500%) with the
			// midpoint value being 100%.
			//
			utbScale.MidpointSettings.Value = 100;
			utbScale.MidpointSettings.Visible = DefaultableBoolean.True;

			// The small change property is the value that the trackbar will increment when pressing the
			// increment buttons.
			//
			utbScale.SmallChange = 10;

			// The large change property is the value that the trackbar will move when clicking on the
			// track or dragging the thumb below or above the trackbar.
			//
			utbScale.LargeChange = 10;

			// Set the default value to 100%.
			//
			utbScale.Value = 100;
		}

		private void InitializeSizingTrackbars()
		{
			// Both sizing trackbars are configured for a range of zero (0) to
			// a maximum value of the picturebox size.
			//
			utbRectWidth.MinValue = 0;
			// The maxima come from the picture box size at load time, so the rectangle cannot
			// outgrow the box as it was sized then.
			utbRectWidth.MaxValue = pictureBox1.Width;
			utbRectWidth.Value = utbRectWidth.MaxValue;

			utbRectHeight.MinValue = 0;
			utbRectHeight.MaxValue = pictureBox1.Height;
			utbRectHeight.Value = 0;

			// The width rectangle has a horizontal orientation which means that we can use the
			// display style of the buttons to display the correct up and down horizontal arrows.
			//
			// The height rectangle has a vertical orientation which means that we have to change
			// the displayed images to change the directionality from left/right to up/down.
			//
			utbRectHeight.ButtonSettings.DecrementButtonAppearance.Image = GetIncrementImage();
			// Decrement and increment images are swapped on purpose so the arrows point up and
			// down on the vertical bar.
			utbRectHeight.ButtonSettings.IncrementButtonAppearance.Image = GetDecrementImage();

			InitializeSizingTrackbar(utbRectWidth);
			InitializeSizingTrackbar(utbRectHeight);
		}

		private void InitializeSizingTrackbar(Infragistics.Win.UltraWinEditors.UltraTrackBar ultraTrackBar)
		{
			// Show a major tickmark every 50 and a minor tickmark every 10.
			//
			ultraTrackBar.TickmarkSettingsMinor.Frequency = 10;
			ultraTrackBar.TickmarkSettingsMajor.Visible = DefaultableBoolean.True;
			ultraTrackBar.TickmarkSettingsMajor.Frequency = 50;
			ultraTrackBar.ButtonSettings.ShowIncrementButtons = DefaultableBoolean.True;
			ultraTrackBar.ButtonSettings.ShowMinMaxButtons = DefaultableBoolean.True;
		}

		private void UpdateColors()
		{
			int h = utbHue.Value;
			// Saturation 255 gives 1.0, and brightness 128 gives about 0.502.
			float s = utbSaturation.Value / 255.0f;
			float l = utbBrightness.Value / 255.0f;

			// Arguments go in the order hue, lightness, saturation, matching the method's name
			// rather than the trackbar order.
			rectangleColor = XPItemColor.ColorFromHLS(h, l, s);

			// Only these two filters track the hue, so their gradients are redrawn in the
			// currently chosen color.
			colorTrackBarDrawFilterBrightness.BaseHue = h;
			colorTrackBarDrawFilterSaturation.BaseHue = h;

			pictureBox1.Invalidate();

			lblHue.Text = string.Format("{0} = {1}", resourceManager.GetString("Hue"), h);
			lblSaturation.Text = string.Format("{0} = {1}", resourceManager.GetString("Saturation"), s);
			// Saturation and brightness labels show the scaled 0 to 1 fractions, not the raw
			// trackbar values.
			lblBrightness.Text = string.Format("{0} = {1}", resourceManager.GetString("Brightness"), l);
		}

		private void UpdateRectangle()
		{
			// Scale changes also come here because grid spacing in the paint handler depends on
			// utbScale.
			pictureBox1.Invalidate();
			
			lblRectWidth.Text = string.Format("{0} = {1}", resourceManager.GetString("Rectangle Width"), GetRectangleWidth());
			lblRectHeight.Text = string.Format("{0} = {1}", resourceManager.GetString("Rectangle Height"), GetRectangleHeight());
			lblScale.Text = string.Format("{0} = {1}%", resourceManager.GetString("Scale"), utbScale.Value.ToString());
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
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
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(UltraTrackBarForm));
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			this.utbRectWidth = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
			this.pictureBox1 = new System.Windows.Forms.PictureBox();
			this.utbRectHeight = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
			this.utbHue = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
			this.lblRectWidth = new Infragistics.Win.Misc.UltraLabel();
			this.lblRectHeight = new Infragistics.Win.Misc.UltraLabel();
			this.utbSaturation = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
			this.utbBrightness = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
			this.lblHue = new Infragistics.Win.Misc.UltraLabel();
			this.lblSaturation = new Infragistics.Win.Misc.UltraLabel();
			this.lblBrightness = new Infragistics.Win.Misc.UltraLabel();
			this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
			this.utbScale = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
			this.lblScale = new Infragistics.Win.Misc.UltraLabel();
			((System.ComponentModel.ISupportInitialize)(this.utbRectWidth)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.utbRectHeight)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.utbHue)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.utbSaturation)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.utbBrightness)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.utbScale)).BeginInit();
			this.SuspendLayout();
			// 
			// utbRectWidth
			// 
			resources.ApplyResources(this.utbRectWidth, "utbRectWidth");
			this.utbRectWidth.Name = "utbRectWidth";
			this.utbRectWidth.TickmarkSettingsMinor.TrackOffset = 5;
			this.utbRectWidth.ValueChanged += new System.EventHandler(this.utbRectWidth_ValueChanged);
			// 
			// pictureBox1
			// 
			resources.ApplyResources(this.pictureBox1, "pictureBox1");
			this.pictureBox1.Name = "pictureBox1";
			this.pictureBox1.TabStop = false;
			this.pictureBox1.Paint += new System.Windows.Forms.PaintEventHandler(this.pictureBox1_Paint);
			// 
			// utbRectHeight
			// 
			resources.ApplyResources(this.utbRectHeight, "utbRectHeight");
			this.utbRectHeight.Name = "utbRectHeight";
			this.utbRectHeight.Orientation = System.Windows.Forms.Orientation.Vertical;
			this.utbRectHeight.ValueChanged += new System.EventHandler(this.utbRectHeight_ValueChanged);
			// 
			// utbHue
			// 
			resources.ApplyResources(this.utbHue, "utbHue");
			this.utbHue.Name = "utbHue";
			this.utbHue.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.utbHue.ValueChanged += new System.EventHandler(this.utbHue_ValueChanged);
			// 
			// lblRectWidth
			// 
			resources.ApplyResources(appearance6, "appearance6");
			resources.ApplyResources(appearance6.FontData, "appearance6.FontData");
			appearance6.ForceApplyResources = "FontData|";
			this.lblRectWidth.Appearance = appearance6;
			resources.ApplyResources(this.lblRectWidth, "lblRectWidth");
			this.lblRectWidth.Name = "lblRectWidth";
			// 
			// lblRectHeight
			// 
			resources.ApplyResources(appearance1, "appearance1");
			resources.ApplyResources(appearance1.FontData, "appearance1.FontData");
			appearance1.ForceApplyResources = "FontData|";
			this.lblRectHeight.Appearance = appearance1;
			resources.ApplyResources(this.lblRectHeight, "lblRectHeight");
			this.lblRectHeight.Name = "lblRectHeight";
			// 
			// utbSaturation
			// 
			resources.ApplyResources(this.utbSaturation, "utbSaturation");
			this.utbSaturation.Name = "utbSaturation";
			this.utbSaturation.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.utbSaturation.ValueChanged += new System.EventHandler(this.utbSaturation_ValueChanged);
			// 
			// utbBrightness
			// 
			resources.ApplyResources(this.utbBrightness, "utbBrightness");
			this.utbBrightness.Name = "utbBrightness";
			this.utbBrightness.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.utbBrightness.ValueChanged += new System.EventHandler(this.utbBrightness_ValueChanged);
			// 
			// lblHue
			// 
			resources.ApplyResources(appearance5, "appearance5");
			resources.ApplyResources(appearance5.FontData, "appearance5.FontData");
			appearance5.ForceApplyResources = "FontData|";
			this.lblHue.Appearance = appearance5;
			resources.ApplyResources(this.lblHue, "lblHue");
			this.lblHue.Name = "lblHue";
			// 
			// lblSaturation
			// 
			resources.ApplyResources(appearance4, "appearance4");
			resources.ApplyResources(appearance4.FontData, "appearance4.FontData");
			appearance4.ForceApplyResources = "FontData|";
			this.lblSaturation.Appearance = appearance4;
			resources.ApplyResources(this.lblSaturation, "lblSaturation");
			this.lblSaturation.Name = "lblSaturation";
			// 
			// lblBrightness
			// 
			resources.ApplyResources(appearance2, "appearance2");
			resources.ApplyResources(appearance2.FontData, "appearance2.FontData");
			appearance2.ForceApplyResources = "FontData|";
			this.lblBrightness.Appearance = appearance2;
			resources.ApplyResources(this.lblBrightness, "lblBrightness");
			this.lblBrightness.Name = "lblBrightness";
			// 
			// ultraLabel1
			// 
			resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
			this.ultraLabel1.Name = "ultraLabel1";
			// 
			// utbScale
			// 
			resources.ApplyResources(this.utbScale, "utbScale");
			this.utbScale.Name = "utbScale";
			this.utbScale.ValueObjectChanging += new Infragistics.Win.UltraWinEditors.TrackBarValueChangingEventHandler(this.utbScale_ValueObjectChanging);
			this.utbScale.ValueChanged += new System.EventHandler(this.utbScale_ValueChanged);
			// 
			// lblScale
			// 
			resources.ApplyResources(appearance3, "appearance3");
			resources.ApplyResources(appearance3.FontData, "appearance3.FontData");
			appearance3.ForceApplyResources = "FontData|";
			this.lblScale.Appearance = appearance3;
			resources.ApplyResources(this.lblScale, "lblScale");
			this.lblScale.Name = "lblScale";
			// 
			// UltraTrackBarForm
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.lblScale);
			this.Controls.Add(this.utbScale);
			this.Controls.Add(this.ultraLabel1);
			this.Controls.Add(this.lblBrightness);
			this.Controls.Add(this.lblSaturation);
			this.Controls.Add(this.lblHue);
			this.Controls.Add(this.utbBrightness);
			this.Controls.Add(this.utbSaturation);
			this.Controls.Add(this.lblRectHeight);
			this.Controls.Add(this.lblRectWidth);
			this.Controls.Add(this.utbHue);
			this.Controls.Add(this.utbRectHeight);
			this.Controls.Add(this.pictureBox1);
			this.Controls.Add(this.utbRectWidth);
			this.Name = "UltraTrackBarForm";
			this.Load += new System.EventHandler(this.Form1_Load);
			((System.ComponentModel.ISupportInitialize)(this.utbRectWidth)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.utbRectHeight)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.utbHue)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.utbSaturation)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.utbBrightness)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.utbScale)).EndInit();
			this.ResumeLayout(false);
			this.PerformLayout();
		}

		#endregion
	}
}

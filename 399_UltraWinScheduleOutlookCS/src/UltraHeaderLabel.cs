using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;

namespace UltraWinSchedule_Outlook_CS
{
	/// <summary>
	/// The header above the calendar in the Office2003 and VisualStudio2005 styles: the selected
	/// navigation group's image and title on the left, a description (the selected dates) on the right,
	/// coloured after the view style.
	/// </summary>
	public class UltraHeaderLabel : UserControl
	{
		private readonly PictureBox picImage = new PictureBox();
		private readonly Label lblTitle = new Label();
		private readonly Label lblDescription = new Label();

		private ViewStyle viewStyle = ViewStyle.Office2007;
		private UltraCalendarLook calendarLook;
		private Image image;
		private Color imageTransparentColor = Color.Empty;

		public UltraHeaderLabel()
		{
			this.picImage.Name = "picImage";
			this.picImage.Dock = DockStyle.Left;
			this.picImage.Width = 28;
			this.picImage.SizeMode = PictureBoxSizeMode.CenterImage;
			this.lblTitle.Name = "lblTitle";
			this.lblTitle.Dock = DockStyle.Left;
			this.lblTitle.AutoSize = true;
			this.lblTitle.TextAlign = ContentAlignment.MiddleLeft;
			this.lblTitle.Font = new Font(this.Font.FontFamily, 14f, FontStyle.Bold);
			this.lblDescription.Name = "lblDescription";
			this.lblDescription.Dock = DockStyle.Fill;
			this.lblDescription.TextAlign = ContentAlignment.MiddleRight;
			this.lblDescription.Font = new Font(this.Font.FontFamily, 12f, FontStyle.Bold);
			this.Controls.Add(this.lblDescription);
			this.Controls.Add(this.lblTitle);
			this.Controls.Add(this.picImage);
			this.Size = new Size(400, 25);
			this.RefreshAppearances();
		}

		public string Title
		{
			get { return this.lblTitle.Text; }
			set { this.lblTitle.Text = value; }
		}

		public string Description
		{
			get { return this.lblDescription.Text; }
			set { this.lblDescription.Text = value; }
		}

		/// <summary>The image before the title; the ImageTransparentColor is made transparent in a copy of it.</summary>
		public Image Image
		{
			get { return this.image; }
			set
			{
				this.image = value;
				this.UpdateImage();
			}
		}

		public Color ImageTransparentColor
		{
			get { return this.imageTransparentColor; }
			set
			{
				this.imageTransparentColor = value;
				this.UpdateImage();
			}
		}

		/// <summary>The look whose Office2007 colour scheme colours the label in that style.</summary>
		public UltraCalendarLook CalendarLook
		{
			get { return this.calendarLook; }
			set
			{
				this.calendarLook = value;
				this.RefreshAppearances();
			}
		}

		public ViewStyle ViewStyle
		{
			get { return this.viewStyle; }
			set
			{
				this.viewStyle = value;
				this.RefreshAppearances();
			}
		}

		/// <summary>Colours the label after the view style (Office2007 from the look's default colour scheme).</summary>
		public void RefreshAppearances()
		{
			Color backColor;
			Color foreColor = Color.Black;
			switch (this.viewStyle)
			{
				case ViewStyle.Office2003:
					backColor = Office2003Colors.OutlookNavPaneCurrentGroupHeaderGradientLight;
					break;
				case ViewStyle.VisualStudio2005:
					backColor = VisualStudio2005ColorTable.Colors.ToolboxGroupHeaderBackColor;
					break;
				default:
					backColor = this.calendarLook != null ?
						this.calendarLook.Outlook2007ColorSchemes.DefaultScheme.BaseColor :
						Office2007ColorTable.Colors.OutlookNavPaneCurrentGroupHeaderGradientLight;
					foreColor = Color.White;
					break;
			}

			this.BackColor = backColor;
			this.lblTitle.ForeColor = foreColor;
			this.lblDescription.ForeColor = foreColor;
		}

		private void UpdateImage()
		{
			Bitmap bitmap = this.image as Bitmap;
			if (bitmap != null && !this.imageTransparentColor.IsEmpty)
			{
				Bitmap copy = new Bitmap(bitmap);
				copy.MakeTransparent(this.imageTransparentColor);
				this.picImage.Image = copy;
			}
			else
				this.picImage.Image = this.image;
		}
	}
}

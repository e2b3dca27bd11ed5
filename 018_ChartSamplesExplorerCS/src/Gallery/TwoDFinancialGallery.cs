using System;
using System.Drawing;
using System.Windows.Forms;

namespace ChartSamplesExplorerCS.Gallery
{
	public partial class TwoDFinancialGallery : Form
	{
		public TwoDFinancialGallery()
		{
			InitializeComponent();
		}

		private void TwoDFinancialGallery_Load(object sender, EventArgs e)
		{
            this.ultraPictureBox1.Image = Image.FromFile(Config.ImagePath + @"/Gallery/Candle.png");
		}

		#region Picturepanel events

		private void picturepanel_MouseEnter(object sender, EventArgs e)
		{
			this.Cursor = Cursors.Hand;
			if (sender is Infragistics.Win.UltraWinEditors.UltraPictureBox)
			{
				foreach (Control c in ((Panel)((Control)sender).Parent).Controls)
				{
					if (c is Infragistics.Win.UltraWinEditors.UltraPictureBox)
						((Infragistics.Win.UltraWinEditors.UltraPictureBox)c).Appearance.ForeColor = Color.Blue;
					if (c is Label)
					{
						Label label = (Label)c;
						label.ForeColor = Color.Blue;
						SetLabelFont(label, new Font(label.Font.FontFamily, label.Font.Size, FontStyle.Underline));
					}
				}
			}
			if (sender is Label)
			{
				foreach (Control c in ((Panel)((Control)sender).Parent).Controls)
				{
					if (c is Infragistics.Win.UltraWinEditors.UltraPictureBox)
						((Infragistics.Win.UltraWinEditors.UltraPictureBox)c).Appearance.ForeColor = Color.Blue;
					if (c is Label)
					{
						Label label = (Label)c;
						label.ForeColor = Color.Blue;
						SetLabelFont(label, new Font(label.Font.FontFamily, label.Font.Size, FontStyle.Underline));
					}
				}
			}
		}
	
		private void picturepanel_MouseLeave(object sender, EventArgs e)
		{
			this.Cursor = Cursors.Default;
			if (sender is Infragistics.Win.UltraWinEditors.UltraPictureBox)
			{
				foreach (Control c in ((Panel)((Control)sender).Parent).Controls)
				{
					if (c is Infragistics.Win.UltraWinEditors.UltraPictureBox)
						((Infragistics.Win.UltraWinEditors.UltraPictureBox)c).Appearance.ForeColor = Color.Black;
					if (c is Label)
					{
						Label label = (Label)c;
						label.ForeColor = Color.Black;
						SetLabelFont(label, new Font(label.Font.FontFamily, label.Font.Size));
					}
				}
			}
			if (sender is Label)
			{
				foreach (Control c in ((Panel)((Control)sender).Parent).Controls)
				{
					if (c is Infragistics.Win.UltraWinEditors.UltraPictureBox)
						((Infragistics.Win.UltraWinEditors.UltraPictureBox)c).Appearance.ForeColor = Color.Black;
					if (c is Label)
					{
						Label label = (Label)c;
						label.ForeColor = Color.Black;
						SetLabelFont(label, new Font(label.Font.FontFamily, label.Font.Size));
					}
				}
			}
		}

        private static void SetLabelFont(Label label, Font font)
        {
            Font oldFont = label.Font;
            label.Font = font;
            // A label without its own font shows its parent's, which is not this label's to dispose.
            if (!object.ReferenceEquals(oldFont, label.Parent.Font))
                oldFont.Dispose();
        }

        private void picturepanel_Click(object sender, EventArgs e)
        {
            Infragistics.Win.UltraWinEditors.UltraPictureBox picturepanel = null;
            if (sender is Label)
            {
                foreach (Control c in ((Control)sender).Parent.Controls)
                {
                    if (c is Infragistics.Win.UltraWinEditors.UltraPictureBox)
                        picturepanel = (Infragistics.Win.UltraWinEditors.UltraPictureBox)c;

                }
            }
            else if (sender is Infragistics.Win.UltraWinEditors.UltraPictureBox)
                picturepanel = (Infragistics.Win.UltraWinEditors.UltraPictureBox)sender;

            if (picturepanel != null)
            {
                try
                {
                    Config.ActivateSampleNode(picturepanel.Tag.ToString(), this.MdiParent);
                }
                catch (Exception ex)
                {
                    MessageBox.Show(this, ex.Message);
                }
            }
        }

        #endregion Picturepanel events
    }
}

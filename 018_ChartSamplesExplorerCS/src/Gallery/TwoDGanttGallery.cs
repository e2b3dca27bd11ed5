/*
 * Shows a single gallery tile whose picture box and caption label share a panel, and opens the
 * Gantt chart sample when either is clicked. InitializeComponent in the constructor creates the
 * controls and hooks up the handlers, and Load then loads the picture from disk. Enter and leave
 * toggle the pair between a blue, underlined look with a hand cursor and a black, regular look
 * with the default cursor. A click hands the picture box Tag to Config.ActivateSampleNode.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace ChartSamplesExplorerCS.Gallery
{
	public partial class TwoDGanttGallery : Form
	{
		public TwoDGanttGallery()
		{
			// Sets the picture box Tag to "GanttChart", the key that picturepanel_Click sends on,
			// and attaches Load and the three mouse handlers to both tile controls.
			InitializeComponent();
		}

		private void TwoDGanttGallery_Load(object sender, EventArgs e)
		{
            // The path is built by plain concatenation onto Config.ImagePath; a missing or
            // unreadable file makes FromFile throw during Load.
            this.ultraPictureBox1.Image = Image.FromFile(Config.ImagePath + @"/Gallery/Gantt.png");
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
						GalleryControls.SetLabelFont(label, FontStyle.Underline);
					}
				}
			}
			// Caption branch: it does the same work as the picture branch, because the highlight
			// always covers every child of the shared panel, whichever one the pointer is over.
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
						GalleryControls.SetLabelFont(label, FontStyle.Underline);
					}
				}
			}
		}
	
		private void picturepanel_MouseLeave(object sender, EventArgs e)
		{
			// Restores exactly what MouseEnter set, including the cursor on the whole form, so the
			// two handlers must stay in step.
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
						GalleryControls.SetLabelFont(label, FontStyle.Regular);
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
						GalleryControls.SetLabelFont(label, FontStyle.Regular);
					}
				}
			}
		}

        private void picturepanel_Click(object sender, EventArgs e)
        {
            Infragistics.Win.UltraWinEditors.UltraPictureBox picturepanel = null;
            if (sender is Label)
            {
                // Only the parent's Controls are read here, with no Panel cast; the last picture
                // box found wins.
                foreach (Control c in ((Control)sender).Parent.Controls)
                {
                    if (c is Infragistics.Win.UltraWinEditors.UltraPictureBox)
                        picturepanel = (Infragistics.Win.UltraWinEditors.UltraPictureBox)c;

                }
            }
            else if (sender is Infragistics.Win.UltraWinEditors.UltraPictureBox)
                picturepanel = (Infragistics.Win.UltraWinEditors.UltraPictureBox)sender;

            // Senders that are neither a Label nor an UltraPictureBox leave picturepanel null, and
            // the click is ignored.
            if (picturepanel != null)
            {
                try
                {
                    // Any exception, including one from a null Tag, is caught and its message
                    // shown in a box owned by this form.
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

/*
 * Child window that paints two lines of text on every repaint, Line1 at (100, 50) and Line2 at
 * (100, 100), in an 18-pixel blue Times New Roman font.
 */
#region Using Directives

using System.Windows.Forms;
using System.Drawing;
using TouchEnabledDockManager.Properties;

#endregion

namespace TouchEnabledDockManager
{
    public partial class MdiForm : Form
    {
        public string Line1 { get; set; }
        public string Line2 { get; set; }

        public MdiForm()
        {
            InitializeComponent();
        }

        private void OnPaint(object sender,PaintEventArgs e)
        {
            FontFamily ff = new FontFamily("Times New Roman");
            Font f = new Font(ff, 18.0f, FontStyle.Regular, GraphicsUnit.Pixel);
            SolidBrush b = new SolidBrush(Color.FromArgb(255,  0, 0, 255));
            // Line2 is refilled from resources on each paint, so any value a caller assigns never
            // reaches the screen.
            Line2 = Properties.Resources.Mdi_Form_Line_2;
            e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias;
            e.Graphics.DrawString(Line1, f, b, new PointF(100.0f, 50.0f));

            e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias;
            e.Graphics.DrawString(Line2, f, b, new PointF(100.0f, 100.0f));
            // The brush, font and family are created anew on each paint and freed here.
            b.Dispose();
            f.Dispose();
            ff.Dispose();
            
        }
    }
}

/*
 * Starts the track bar sample with visual styles, running UltraTrackBarForm until it closes.
 */
namespace UltraTrackBar_CS
{
    using System;
    using System.Windows.Forms;

    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.Run(new UltraTrackBarForm());
        }
    }
}

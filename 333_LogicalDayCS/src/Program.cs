namespace LogicalDay_CS
{
    using System;
    using System.Windows.Forms;

    // The part holds the sample's options dialog but no main form: the start shows the dialog.
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.Run(new frmOptions());
        }
    }
}

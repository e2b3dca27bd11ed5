namespace Infragistics.Win.UltraWinTree.Samples
{
    using System;
    using System.Windows.Forms;

    static class Program
    {
        /// <summary>
        /// The main entry point for the application: a form whose property grid lists the
        /// properties of an UltraTree.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Form form = new Form();
            form.Text = "UltraTree Property Grid";
            form.ClientSize = new System.Drawing.Size(600, 700);
            UltraTreePropertyGrid propertyGrid = new UltraTreePropertyGrid();
            propertyGrid.Dock = DockStyle.Fill;
            form.Controls.Add(propertyGrid);
            propertyGrid.SelectedObject = new UltraTree();
            Application.Run(form);
        }
    }
}

/*
 * Builds a launcher window with one button per layout dialog and runs it as the main form. Each
 * click creates a new instance of that dialog through reflection and shows it modeless, owned by
 * the launcher.
 */
namespace Layout_Managers
{
    using System;
    using System.Drawing;
    using System.Windows.Forms;

    // The part holds the layout dialogs but no main dialog: the start lists them, one button each.
    static class Program
    {
        internal static Form CreateLauncher()
        {
            Form launcher = new Form { Text = "Layout Managers", ClientSize = new Size(260, 190) };
            FlowLayoutPanel buttons = new FlowLayoutPanel { Dock = DockStyle.Fill, FlowDirection = FlowDirection.TopDown };
            // The array order sets the button order from top to bottom. Each listed type needs a
            // public parameterless constructor, because Activator.CreateInstance calls it.
            foreach (Type dialog in new[] { typeof(FlowLayoutHorizontalDialog), typeof(FlowLayoutVerticalDialog), typeof(GridBagLayoutAnchorDialog), typeof(GridBagLayoutExampleDialog), typeof(GridBagLayoutInsetsDialog) })
            {
                Button button = new Button { Text = dialog.Name, Name = dialog.Name, Width = 240 };
                button.Click += (sender, e) => ((Form)Activator.CreateInstance(dialog)).Show(launcher);
                buttons.Controls.Add(button);
            }
            launcher.Controls.Add(buttons);
            return launcher;
        }

        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.Run(CreateLauncher());
        }
    }
}

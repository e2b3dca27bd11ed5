namespace MyFinances.Presentation
{
    using System;
    using System.Windows.Forms;
    using MyFinances.DataAccess;

    // The part holds the program's views but not the window that hosts them: the start shows the
    // accounts view of the first customer the data access reads.
    static class Program
    {
        internal static Form CreateMainForm()
        {
            AccountsView view = new AccountsView { Dock = DockStyle.Fill };
            Form form = new Form { Text = "MyFinances", ClientSize = view.Size };
            form.Controls.Add(view);
            view.Customer = new CustomerFactory().CreateCustomers()[0];
            return form;
        }

        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.Run(CreateMainForm());
        }
    }
}

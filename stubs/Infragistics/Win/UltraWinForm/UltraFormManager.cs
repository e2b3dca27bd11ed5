// Stand-in for the vendor control library (not its code): the component that styles a form's frame.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinForm
{
    public class UltraFormManager : Component, ISupportInitialize
    {
        public UltraFormManager()
        {
            FormStyleSettings = new FormStyleSettings(this);
        }

        public UltraFormManager(IContainer container) : this()
        {
            if (container != null)
                container.Add(this);
        }

        public Form Form { get; set; }
        public FormStyleSettings FormStyleSettings { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }

        /// <summary>The form's dock areas of this manager draw again (a style setting changed).</summary>
        internal void RedrawDockAreas()
        {
            if (Form == null)
                return;
            foreach (Control control in Form.Controls)
                if (control is UltraFormDockArea && ((UltraFormDockArea)control).FormManager == this)
                    control.Invalidate();
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

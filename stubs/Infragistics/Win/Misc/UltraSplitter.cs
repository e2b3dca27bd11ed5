// Stand-in for the vendor control library (not its code): a splitter with collapse buttons.
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraSplitter : Splitter
    {
        public int RestoreExtent { get; set; }
        /// <summary>Raised when a drag of the splitter ends (after the splitter moved).</summary>
        public event SplitterDragCompletedEventHandler SplitterDragCompleted;

        /// <summary>Raised when Collapsed changes.</summary>
        public event System.EventHandler CollapsedChanged;

        protected override void OnSplitterMoved(SplitterEventArgs sevent)
        {
            base.OnSplitterMoved(sevent);
            if (this.SplitterDragCompleted != null)
                this.SplitterDragCompleted(this, new SplitterDragCompletedEventArgs());
        }
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance ButtonAppearance { get; set; } = new Appearance();
        public Appearance CollapsedButtonAppearance { get; set; } = new Appearance();
        public new UIElementBorderStyle BorderStyle { get; set; }
        public CollapseUIType CollapseUIType { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        /// <summary>Collapsing hides the control the splitter sizes; expanding shows it again.</summary>
        public bool Collapsed
        {
            get { return this.collapsed; }
            set
            {
                bool changed = this.collapsed != value;
                this.collapsed = value;
                Control sized = this.SizedControl();
                if (sized != null)
                    sized.Visible = !value;
                if (changed && this.CollapsedChanged != null)
                    this.CollapsedChanged(this, System.EventArgs.Empty);
            }
        }
        private bool collapsed;
        // The control docked on the splitter's side just before it in the parent, as Splitter sizes it.
        private Control SizedControl()
        {
            if (this.Parent == null)
                return null;
            int index = this.Parent.Controls.GetChildIndex(this);
            for (int i = index + 1; i < this.Parent.Controls.Count; i++)
                if (this.Parent.Controls[i].Dock == this.Dock)
                    return this.Parent.Controls[i];
            return null;
        }
    }
}

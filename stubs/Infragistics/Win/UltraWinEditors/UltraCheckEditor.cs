// Stand-in for the vendor control library (not its code): a check box editor.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class UltraCheckEditor : CheckBox, ISupportInitialize
    {
        public Infragistics.Win.Appearance CheckedAppearance { get; set; } = new Infragistics.Win.Appearance();
        public Infragistics.Win.IUIElementDrawFilter DrawFilter { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public event Infragistics.Win.ToggleEditorBase.BeforeCheckStateChangedHandler BeforeCheckStateChanged;

        /// <summary>A click changes the check state unless a BeforeCheckStateChanged handler cancels it.</summary>
        protected override void OnClick(System.EventArgs e)
        {
            CancelEventArgs before = new CancelEventArgs();
            if (this.BeforeCheckStateChanged != null)
                this.BeforeCheckStateChanged(this, before);
            if (before.Cancel)
                return;
            base.OnClick(e);
        }

        public new Infragistics.Win.Appearance Appearance { get; set; } = new Infragistics.Win.Appearance();

        /// <summary>Set through CheckState, so that CheckStateChanged is raised along with CheckedChanged as on .NET (Mono's CheckBox raises only CheckedChanged here).</summary>
        public new bool Checked
        {
            get { return base.Checked; }
            set { this.CheckState = value ? CheckState.Checked : CheckState.Unchecked; }
        }

        private UltraCheckEditorUIElement uiElement;

        /// <summary>The element covering the control (its rectangle the client area).</summary>
        public UltraCheckEditorUIElement UIElement
        {
            get
            {
                if (this.uiElement == null)
                    this.uiElement = new UltraCheckEditorUIElement(this);
                this.uiElement.Rect = this.ClientRectangle;
                return this.uiElement;
            }
        }

        public GlyphInfoBase GlyphInfo { get; set; }
        public string StyleLibraryName { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public UIElementButtonStyle ButtonStyle { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public System.Drawing.Color BackColorInternal { get; set; }
        public bool UseMnemonics { get; set; } = true;

        /// <summary>The check state as a value: true or false, DBNull when indeterminate; a non-boolean value sets the indeterminate state.</summary>
        public object CheckedValue
        {
            get { return this.CheckState == CheckState.Indeterminate ? (object)System.DBNull.Value : this.Checked; }
            set
            {
                if (value is bool)
                    this.Checked = (bool)value;
                else
                    this.CheckState = CheckState.Indeterminate;
            }
        }

        /// <summary>Raised when the check state changes.</summary>
        public event System.EventHandler CheckedValueChanged;

        protected override void OnCheckStateChanged(System.EventArgs e)
        {
            base.OnCheckStateChanged(e);
            if (this.CheckedValueChanged != null)
                this.CheckedValueChanged(this, e);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

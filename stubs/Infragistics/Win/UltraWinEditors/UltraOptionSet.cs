// Stand-in for the vendor control library (not its code): a set of option (radio) items.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class UltraOptionSet : Control, ISupportInitialize
    {
        private readonly ValueListItemsCollection items = new ValueListItemsCollection();

        public UltraOptionSet()
        {
            this.SetStyle(ControlStyles.SupportsTransparentBackColor, true);
        }

        public ValueListItemsCollection Items
        {
            get { return this.items; }
        }

        private int checkedIndex = -1;

        /// <summary>Raised when another item gets checked.</summary>
        public event System.EventHandler ValueChanged;

        public int ItemSpacingVertical { get; set; }
        public int ItemSpacingHorizontal { get; set; }

        /// <summary>The index of the checked item (-1 for none); a change raises ValueChanged.</summary>
        public int CheckedIndex
        {
            get
            {
                // Until one is checked through the set, an item whose CheckState was set to Checked counts.
                for (int i = 0; this.checkedIndex < 0 && i < this.items.Count; i++)
                    if (this.items[i].CheckState == CheckState.Checked)
                        return i;
                return this.checkedIndex;
            }
            set
            {
                if (value < -1 || value >= this.items.Count || value == this.checkedIndex)
                    return;
                this.checkedIndex = value;
                if (this.ValueChanged != null)
                    this.ValueChanged(this, System.EventArgs.Empty);
            }
        }

        public ValueListItem CheckedItem
        {
            get { return this.CheckedIndex < 0 ? null : this.items[this.CheckedIndex]; }
        }

        /// <summary>The data value of the checked item; setting it checks the item with that value.</summary>
        public object Value
        {
            get { return this.CheckedItem == null ? null : this.CheckedItem.DataValue; }
            set
            {
                for (int i = 0; i < this.items.Count; i++)
                    if (object.Equals(this.items[i].DataValue, value))
                    {
                        this.CheckedIndex = i;
                        return;
                    }
                this.CheckedIndex = -1;
            }
        }

        public AppearanceBase Appearance { get; set; }
        public Color BackColorInternal { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        private UltraOptionSetUIElement uiElement;

        /// <summary>The element covering the control (its rectangle the client area).</summary>
        public UltraOptionSetUIElement UIElement
        {
            get
            {
                if (this.uiElement == null)
                    this.uiElement = new UltraOptionSetUIElement(this);
                this.uiElement.Rect = this.ClientRectangle;
                return this.uiElement;
            }
        }

        public GlyphInfoBase GlyphInfo { get; set; }
        public string StyleLibraryName { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public Point ItemOrigin { get; set; }
        public int TextIndentation { get; set; }

        public DefaultableBoolean UseFlatMode { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

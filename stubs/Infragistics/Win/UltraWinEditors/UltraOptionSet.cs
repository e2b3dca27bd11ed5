// Stand-in for the vendor control library (not its code): a set of option (radio) items.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class UltraOptionSet : Control, ISupportInitialize
    {
        public Infragistics.Win.IUIElementDrawFilter DrawFilter { get; set; }
        public int MinColumnWidth { get; set; }
        private readonly ValueListItemsCollection items = new ValueListItemsCollection();
        private object dataSource;

        /// <summary>The list's elements become the items (each its own data value, shown as its text).</summary>
        public object DataSource
        {
            get { return this.dataSource; }
            set
            {
                this.dataSource = value;
                this.items.Clear();
                if (value is System.Collections.IEnumerable)
                    foreach (object element in (System.Collections.IEnumerable)value)
                        this.items.Add(element, element == null ? string.Empty : element.ToString());
                this.Invalidate();
            }
        }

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
                // While the designer initializes the set its items may come after the index: kept until EndInit.
                if (this.initializing && value >= this.items.Count)
                {
                    this.pendingCheckedIndex = value;
                    return;
                }
                if (value < -1 || value >= this.items.Count || value == this.checkedIndex)
                    return;
                this.checkedIndex = value;
                this.Invalidate();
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

        private bool initializing;
        private int pendingCheckedIndex = -2;

        public void BeginInit()
        {
            this.initializing = true;
        }

        /// <summary>Checks the item whose index was set before the items were added (without raising ValueChanged).</summary>
        public void EndInit()
        {
            this.initializing = false;
            if (this.pendingCheckedIndex >= 0 && this.pendingCheckedIndex < this.items.Count)
                this.checkedIndex = this.pendingCheckedIndex;
            this.pendingCheckedIndex = -2;
            this.Invalidate();
        }

        // Plain drawing: the items top to bottom, each a radio button and its text; a click checks an item.
        private int ItemHeight
        {
            get { return System.Math.Max(this.Font.Height, 13) + 2; }
        }

        /// <summary>The bounds of the item's line (from ItemOrigin, ItemSpacingVertical apart).</summary>
        internal Rectangle GetItemBounds(int index)
        {
            // Items that don't fit top to bottom but have a horizontal spacing stand side by side, each as wide as its glyph and text.
            if (this.ItemSpacingHorizontal > 0 && this.ItemOrigin.Y + this.items.Count * (this.ItemHeight + this.ItemSpacingVertical) > this.ClientSize.Height)
            {
                int left = this.ItemOrigin.X;
                int width = 0;
                for (int i = 0; i <= index; i++)
                {
                    left += width == 0 ? 0 : width + this.ItemSpacingHorizontal;
                    width = 21 + this.TextIndentation + TextRenderer.MeasureText(this.items[i].DisplayText ?? System.Convert.ToString(this.items[i].DataValue), this.Font).Width;
                }
                return new Rectangle(left, this.ItemOrigin.Y, width, this.ItemHeight);
            }
            int top = this.ItemOrigin.Y + index * (this.ItemHeight + this.ItemSpacingVertical);
            return new Rectangle(this.ItemOrigin.X, top, System.Math.Max(0, this.ClientSize.Width - this.ItemOrigin.X), this.ItemHeight);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            for (int i = 0; i < this.items.Count; i++)
            {
                Rectangle line = this.GetItemBounds(i);
                Rectangle glyph = new Rectangle(line.X + 1, line.Y + (line.Height - 13) / 2, 13, 13);
                ControlPaint.DrawRadioButton(e.Graphics, glyph, (i == this.CheckedIndex ? ButtonState.Checked : ButtonState.Normal) | ButtonState.Flat);
                Rectangle text = new Rectangle(glyph.Right + 4 + this.TextIndentation, line.Y, System.Math.Max(0, line.Right - glyph.Right - 4 - this.TextIndentation), line.Height);
                TextRenderer.DrawText(e.Graphics, this.items[i].DisplayText ?? (this.items[i].DataValue != null ? this.items[i].DataValue.ToString() : string.Empty), this.Font, text, this.Enabled ? this.ForeColor : SystemColors.GrayText,
                    TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
            }
        }

        /// <summary>A left press on an item's line checks the item.</summary>
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left)
                return;
            for (int i = 0; i < this.items.Count; i++)
                if (this.GetItemBounds(i).Contains(e.Location))
                {
                    this.CheckedIndex = i;
                    return;
                }
        }
            /// <summary>A value list over the set's items.</summary>
        public ValueList ValueList { get { return this.valueList ?? (this.valueList = new ValueList(this.items) { OptionSet = this }); } }
        private ValueList valueList;
	}
}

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
            this.SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint, true);
            this.items.Changed = this.OnItemsChanged;
        }

        /// <summary>Items added or removed are drawn; a check past the last item is dropped.</summary>
        private void OnItemsChanged()
        {
            if (this.checkedIndex >= this.items.Count)
                this.checkedIndex = -1;
            this.Invalidate();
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

        private AppearanceBase appearance;
        private UIElementBorderStyle borderStyle;

        /// <summary>The set's look (background, border colour, fore colour, font, text alignment, cursor); a change draws it again.</summary>
        public AppearanceBase Appearance
        {
            get { return this.appearance; }
            set
            {
                if (this.appearance != null)
                    this.appearance.Changed -= this.OnAppearanceChanged;
                this.appearance = value;
                if (value != null)
                    value.Changed += this.OnAppearanceChanged;
                this.Invalidate();
            }
        }

        private void OnAppearanceChanged(object sender, System.EventArgs e)
        {
            this.Invalidate();
        }

        public Color BackColorInternal { get; set; }

        /// <summary>The border drawn round the items (Default and None: none).</summary>
        public UIElementBorderStyle BorderStyle
        {
            get { return this.borderStyle; }
            set { this.borderStyle = value; this.Invalidate(); }
        }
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

        private GlyphInfoBase glyphInfo;

        /// <summary>The glyph drawn for the items' radio buttons; a RadioButtonImageGlyphInfo is drawn as its images.</summary>
        public GlyphInfoBase GlyphInfo
        {
            get { return this.glyphInfo; }
            set { this.glyphInfo = value; this.Invalidate(); }
        }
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

        // Plain drawing: the items in columns from ItemOrigin inside the border, each its radio button, image and text in the
        // appearances' colours and fonts; a click or an arrow key checks an item.

        /// <summary>The radio button's size, larger under touch metrics; an image glyph's own size.</summary>
        private int GlyphSize
        {
            get
            {
                RadioButtonImageGlyphInfo images = this.GlyphInfo as RadioButtonImageGlyphInfo;
                return images != null ? System.Math.Max(images.GlyphSize.Width, images.GlyphSize.Height) : Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 13);
            }
        }

        /// <summary>The item's font: the control's, with the Appearance's and then the item appearance's font data applied (null: the control's own).</summary>
        private Font CreateItemFont(ValueListItem item)
        {
            Appearance own = this.Appearance as Appearance;
            Font setFont = own == null ? null : AppearancePainting.CreateFont(this.Font, own.FontData);
            Font itemFont = AppearancePainting.CreateFont(setFont ?? this.Font, item.Appearance.FontData);
            if (itemFont != null && setFont != null)
                setFont.Dispose();
            return itemFont ?? setFont;
        }

        /// <summary>The area inside the border.</summary>
        private Rectangle ItemArea
        {
            get
            {
                Rectangle area = this.ClientRectangle;
                area.Inflate(-AppearancePainting.BorderWidth(this.BorderStyle), -AppearancePainting.BorderWidth(this.BorderStyle));
                return area;
            }
        }

        /// <summary>The bounds of every item. Items that fit top to bottom (ItemSpacingVertical apart) take the width of the area;
        /// otherwise they fill columns top to bottom, each column ItemSpacingHorizontal right of the one before, as wide as its widest item.</summary>
        private Rectangle[] LayOutItems()
        {
            Rectangle area = this.ItemArea;
            Point origin = new Point(area.X + this.ItemOrigin.X, area.Y + this.ItemOrigin.Y);
            Size[] sizes = new Size[this.items.Count];
            int total = 0;
            for (int i = 0; i < sizes.Length; i++)
            {
                ValueListItem item = this.items[i];
                Font itemFont = this.CreateItemFont(item);
                Font font = itemFont ?? this.Font;
                Image image = item.Appearance.Image as Image;
                Size text = TextRenderer.MeasureText(item.TextResolved, font, Size.Empty, TextFormatFlags.SingleLine | TextFormatFlags.NoPrefix | TextFormatFlags.NoPadding);
                sizes[i] = new Size(1 + this.GlyphSize + 4 + this.TextIndentation + (image == null ? 0 : image.Width + 2) + text.Width + 2,
                    System.Math.Max(System.Math.Max(font.Height, this.GlyphSize), image == null ? 0 : image.Height));
                if (itemFont != null)
                    itemFont.Dispose();
                total += sizes[i].Height + (i > 0 ? this.ItemSpacingVertical : 0);
            }
            Rectangle[] bounds = new Rectangle[sizes.Length];
            if (origin.Y + total <= area.Bottom)
            {
                for (int i = 0, top = origin.Y; i < sizes.Length; top += sizes[i].Height + this.ItemSpacingVertical, i++)
                    bounds[i] = new Rectangle(origin.X, top, System.Math.Max(sizes[i].Width, area.Right - origin.X), sizes[i].Height);
                return bounds;
            }
            int x = origin.X, y = origin.Y, columnWidth = 0;
            for (int i = 0; i < sizes.Length; i++)
            {
                if (y > origin.Y && y + sizes[i].Height > area.Bottom)
                {
                    x += System.Math.Max(columnWidth, this.MinColumnWidth) + this.ItemSpacingHorizontal;
                    y = origin.Y;
                    columnWidth = 0;
                }
                bounds[i] = new Rectangle(x, y, sizes[i].Width, sizes[i].Height);
                y += sizes[i].Height + this.ItemSpacingVertical;
                columnWidth = System.Math.Max(columnWidth, sizes[i].Width);
            }
            return bounds;
        }

        /// <summary>The bounds of the item (see LayOutItems).</summary>
        internal Rectangle GetItemBounds(int index)
        {
            return this.LayOutItems()[index];
        }

        /// <summary>The item at the point, or -1.</summary>
        private int ItemAt(Point point)
        {
            Rectangle[] bounds = this.LayOutItems();
            for (int i = 0; i < bounds.Length; i++)
                if (bounds[i].Contains(point))
                    return i;
            return -1;
        }

        /// <summary>The Appearance's background (colours, gradient, alpha, hatch, image) over the control's back colour, and the border.</summary>
        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            AppearancePainting.FillBackground(e.Graphics, this.ClientRectangle, this.Appearance as Appearance);
            AppearancePainting.DrawBorder(e.Graphics, this.ClientRectangle, this.BorderStyle, this.Appearance == null ? Color.Empty : this.Appearance.BorderColor);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Rectangle[] bounds = this.LayOutItems();
            Appearance own = this.Appearance as Appearance;
            RadioButtonImageGlyphInfo images = this.GlyphInfo as RadioButtonImageGlyphInfo;
            for (int i = 0; i < this.items.Count; i++)
            {
                ValueListItem item = this.items[i];
                Rectangle line = bounds[i];
                AppearancePainting.FillBackground(e.Graphics, line, item.Appearance);
                // Right to left, the glyph stands at the line's right, the image and text before it, the alignment mirrored.
                bool rightToLeft = this.RightToLeft == RightToLeft.Yes;
                Rectangle glyph = new Rectangle(rightToLeft ? line.Right - this.GlyphSize - 1 : line.X + 1, line.Y + (line.Height - this.GlyphSize) / 2, this.GlyphSize, this.GlyphSize);
                bool isChecked = i == this.CheckedIndex;
                // An image glyph shows its image for the item's check state and visual state (disabled, normal, mouse over, pressed).
                Image glyphImage = images == null ? null : images.GetImage(!this.Enabled ? 0 : i == this.pressedIndex ? (i == this.hotIndex ? 4 : 3) : i == this.hotIndex ? 2 : 1, isChecked);
                if (images != null)
                {
                    if (glyphImage != null)
                        e.Graphics.DrawImage(glyphImage, new Rectangle(new Point(glyph.X, line.Y + (line.Height - images.GlyphSize.Height) / 2), images.GlyphSize));
                }
                else
                    DrawGlyph(e.Graphics, glyph, this.GlyphInfo, isChecked, this.Enabled, i == this.hotIndex);
                int left = glyph.Right + 4 + this.TextIndentation, right = glyph.X - 4 - this.TextIndentation;
                Image image = item.Appearance.Image as Image;
                if (image != null)
                {
                    e.Graphics.DrawImage(image, rightToLeft ? right - image.Width : left, line.Y + (line.Height - image.Height) / 2, image.Width, image.Height);
                    left += image.Width + 2;
                    right -= image.Width + 2;
                }
                Rectangle text = rightToLeft ? new Rectangle(line.X, line.Y, System.Math.Max(0, right - line.X), line.Height) : new Rectangle(left, line.Y, System.Math.Max(0, line.Right - left), line.Height);
                HAlign align = item.Appearance.TextHAlign != HAlign.Default ? item.Appearance.TextHAlign : own != null ? own.TextHAlign : HAlign.Default;
                if (rightToLeft)
                    align = align == HAlign.Center ? align : align == HAlign.Right ? HAlign.Left : HAlign.Right;
                Color fore = !this.Enabled ? SystemColors.GrayText : !item.Appearance.ForeColor.IsEmpty ? item.Appearance.ForeColor
                    : own != null && !own.ForeColor.IsEmpty ? own.ForeColor : this.ForeColor;
                using (Font itemFont = this.CreateItemFont(item))
                {
                    TextFormatFlags flags = (align == HAlign.Center ? TextFormatFlags.HorizontalCenter : align == HAlign.Right ? TextFormatFlags.Right : TextFormatFlags.Left)
                        | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix | TextFormatFlags.NoPadding;
                    TextRenderer.DrawText(e.Graphics, item.TextResolved, itemFont ?? this.Font, text, fore, flags);
                    if (this.Focused && (isChecked || this.CheckedIndex < 0 && i == 0))
                    {
                        Size size = TextRenderer.MeasureText(item.TextResolved, itemFont ?? this.Font, Size.Empty, flags);
                        int x = align == HAlign.Center ? text.X + (text.Width - size.Width) / 2 : align == HAlign.Right ? text.Right - size.Width : text.X;
                        ControlPaint.DrawFocusRectangle(e.Graphics, new Rectangle(x - 1, line.Y, System.Math.Min(size.Width, text.Width) + 2, line.Height));
                    }
                }
            }
        }

        /// <summary>A radio button in the glyph style: the plain flat one where none is set, the raised standard one, or the Office styles' (a blue ring and dot).</summary>
        internal static void DrawGlyph(Graphics graphics, Rectangle glyph, GlyphInfoBase style, bool isChecked, bool enabled, bool hot)
        {
            string name = style == null ? string.Empty : style.ToString();
            if (!name.StartsWith("Office"))
            {
                ButtonState state = (isChecked ? ButtonState.Checked : ButtonState.Normal) | (name.StartsWith("Standard") ? 0 : ButtonState.Flat) | (enabled ? 0 : ButtonState.Inactive);
                ControlPaint.DrawRadioButton(graphics, glyph, state);
                return;
            }
            Color ring = !enabled ? SystemColors.GrayText : hot ? Color.FromArgb(51, 120, 220) : name.StartsWith("Office2010") ? Color.FromArgb(88, 128, 190) : Color.FromArgb(120, 160, 210);
            System.Drawing.Drawing2D.SmoothingMode smoothing = graphics.SmoothingMode;
            graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
            Rectangle edge = new Rectangle(glyph.X, glyph.Y, glyph.Width - 1, glyph.Height - 1);
            using (System.Drawing.Drawing2D.LinearGradientBrush back = new System.Drawing.Drawing2D.LinearGradientBrush(glyph, Color.White, name.StartsWith("Office2010") ? Color.FromArgb(222, 232, 245) : Color.FromArgb(200, 220, 245), 45f))
                graphics.FillEllipse(back, edge);
            using (Pen pen = new Pen(ring))
                graphics.DrawEllipse(pen, edge);
            if (isChecked)
            {
                Rectangle dot = Rectangle.Inflate(edge, -glyph.Width / 4, -glyph.Height / 4);
                using (SolidBrush brush = new SolidBrush(enabled ? (name.StartsWith("Office2010") ? Color.FromArgb(40, 80, 150) : Color.FromArgb(60, 110, 190)) : SystemColors.GrayText))
                    graphics.FillEllipse(brush, dot);
            }
            graphics.SmoothingMode = smoothing;
        }

        /// <summary>A left press on an item checks the item (and focuses the set).</summary>
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left)
                return;
            if (this.CanFocus)
                this.Focus();
            int index = this.ItemAt(e.Location);
            if (index >= 0)
            {
                this.pressedIndex = index;
                this.CheckedIndex = index;
                this.Invalidate();
            }
        }

        // The item under the mouse and the one pressed, for the visual state of an image glyph.
        private int hotIndex = -1, pressedIndex = -1;
        // The set's own cursor while an appearance's cursor shows.
        private Cursor ownCursor;

        /// <summary>Tracks the item under the mouse; the cursor is the one its appearance (else the set's) asks for.</summary>
        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            int hot = this.ItemAt(e.Location);
            Appearance own = this.Appearance as Appearance;
            Cursor cursor = hot >= 0 && this.items[hot].Appearance.Cursor != null ? this.items[hot].Appearance.Cursor : own != null ? own.Cursor : null;
            if (cursor != null && cursor != this.Cursor)
            {
                if (this.ownCursor == null)
                    this.ownCursor = this.Cursor;
                this.Cursor = cursor;
            }
            else if (cursor == null && this.ownCursor != null)
            {
                this.Cursor = this.ownCursor;
                this.ownCursor = null;
            }
            if (hot != this.hotIndex)
            {
                this.hotIndex = hot;
                this.Invalidate();
            }
        }

        protected override void OnMouseLeave(System.EventArgs e)
        {
            base.OnMouseLeave(e);
            this.hotIndex = -1;
            this.Invalidate();
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            this.pressedIndex = -1;
            this.Invalidate();
        }

        /// <summary>The arrow keys move the check.</summary>
        protected override bool IsInputKey(Keys keyData)
        {
            switch (keyData & Keys.KeyCode)
            {
                case Keys.Up:
                case Keys.Down:
                case Keys.Left:
                case Keys.Right:
                    return true;
            }
            return base.IsInputKey(keyData);
        }

        /// <summary>Up or Left checks the item before the checked one, Down or Right the one after (with none checked: the first or the last).</summary>
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            int step = e.KeyCode == Keys.Up || e.KeyCode == Keys.Left ? -1 : e.KeyCode == Keys.Down || e.KeyCode == Keys.Right ? 1 : 0;
            if (step == 0 || this.items.Count == 0)
                return;
            int index = this.CheckedIndex;
            this.CheckedIndex = index < 0 ? (step > 0 ? 0 : this.items.Count - 1) : System.Math.Max(0, System.Math.Min(this.items.Count - 1, index + step));
            e.Handled = true;
        }

        protected override void OnGotFocus(System.EventArgs e)
        {
            base.OnGotFocus(e);
            this.Invalidate();
        }

        protected override void OnLostFocus(System.EventArgs e)
        {
            base.OnLostFocus(e);
            this.Invalidate();
        }

        protected override void OnEnabledChanged(System.EventArgs e)
        {
            base.OnEnabledChanged(e);
            this.Invalidate();
        }
            /// <summary>A value list over the set's items.</summary>
        public ValueList ValueList { get { return this.valueList ?? (this.valueList = new ValueList(this.items) { OptionSet = this }); } }
        private ValueList valueList;
	}
}

/*
 * Draws a small square check box or round option button glyph as a bitmap and keeps the settings
 * that color it. Colors come from a GlyphAppearances object chosen by check state, looked up for
 * the visual state with a fallback walk toward Normal, and derived from BaseColor when still
 * empty. GetImage draws each check state and visual state pair once and caches the bitmap in one
 * of three arrays indexed by the VisualState value; DisposeImages releases them. Setters and the
 * appearance objects are wired to OnPropChange, which does nothing here and is left for derived
 * classes.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.Samples
{
    /// <summary>
    /// GlyphSettings maintains settings for a glyph (check box square or round option button) and provides an image of such a glyph using one of the checked, unchecked and indeterminate states.
    /// </summary>
    [LocalDescription("Glyph_Settings_Properties"), DefaultProperty("About")]
    public class GlyphSettings
    {
        /// <summary>
        /// Used whenever no size is set, since Size.Empty marks the size as unset.
        /// </summary>
        private static readonly Size DefaultSize = new Size(13, 13);

        /// <summary>
        /// Fixed at construction; CheckMark selects square drawing and the RoyalBlue default, any
        /// other value the round shape and SeaGreen.
        /// </summary>
        private readonly GlyphType _glyphType;
        /// <summary>
        /// Created on first read of the matching property, so they stay null until then.
        /// </summary>
        private GlyphAppearances _checkedAppearances;
        private GlyphAppearances _uncheckedAppearances;
        /// <summary>
        /// Bitmap caches, one per check state, each sized to the number of VisualState values and
        /// indexed by the state's integer value; allocated on first use in GetImage.
        /// </summary>
        private Image[] _checkedImages;
        private Image[] _uncheckedImages;
        private Image[] _indeterminateImages;

        /// <summary>
        /// Empty means unset, and the Size getter then returns DefaultSize.
        /// </summary>
        private Size _size = Size.Empty;
        /// <summary>
        /// Empty means unset, and the BaseColor getter then picks a default by glyph type.
        /// </summary>
        private Color _baseColor = Color.Empty;

        /// <summary>
        /// Initializes a new instance of <see cref="GlyphSettings"/>
        /// </summary>
        /// <param name="glyphType">Glyph type</param>
        public GlyphSettings(GlyphType glyphType)
        {
            _glyphType = glyphType;
        }

        #region Properties

        /// <summary>
        /// Gets displayed text which states that this is the "Glyph Settings" class.
        /// </summary>
        [LocalDescription("Glyph_About"), Category("Misc")]
        public string About
        {
            get { return String.Empty; }
        }

        /// <summary>
        /// Gets the base color for the glyph (for most states)
        /// </summary>
        [LocalDescription("Glyph_BaseColor"), Category("Appearance")]
        public Color BaseColor
        {
            get
            {
                // Setting Color.Empty restores the type-based default chosen below.
                if (this._baseColor.IsEmpty == false)
                    return this._baseColor;
                else if (_glyphType != GlyphType.CheckMark)
                    return Color.SeaGreen;
                else
                    return Color.RoyalBlue;
            }
            set
            {
                // Equal values return early, so OnPropChange fires only on a real change.
                if (value == this._baseColor)
                    return;
                this._baseColor = value;
                OnPropChange(this, EventArgs.Empty);
            }
        }

        /// <summary>
        /// Gets the desired size of a glyph. An empty size yields the default size.
        /// </summary>
        [LocalDescription("Glyph_Size"), Category("Metrics")]
        public Size Size
        {
            get
            {
                // IsEmpty is true only when width and height are both zero; a size with just one
                // zero side is returned as set.
                if (this._size.IsEmpty)
                    return GlyphSettings.DefaultSize;
                return this._size;
            }
            set
            {
                if (value == this._size)
                    return;
                this._size = value;
                OnPropChange(this, EventArgs.Empty);
            }
        }

        /// <summary>
        /// Gets the <see cref="GlyphAppearances"/> for appearance-related settings for a checked glyph
        /// </summary>
        [LocalDescription("Glyph_CheckedAppearances"), Category("Appearance")]
        public GlyphAppearances CheckedAppearances
        {
            get
            {
                // Created lazily for the Checked state, with OnPropChange handed over as its
                // change handler.
                if (this._checkedAppearances == null)
                    this._checkedAppearances = new GlyphAppearances(CheckState.Checked, new EventHandler(OnPropChange));
                return this._checkedAppearances;
            }
        }

        /// <summary>
        /// Gets the <see cref="GlyphAppearances"/> for appearance-related settings for an unchecked glyph
        /// </summary>
        [LocalDescription("Glyph_UncheckedAppearances"), Category("Appearance")]
        public GlyphAppearances UncheckedAppearances
        {
            get
            {
                if (this._uncheckedAppearances == null)
                    this._uncheckedAppearances = new GlyphAppearances(CheckState.Unchecked, new EventHandler(OnPropChange));
                return this._uncheckedAppearances;
            }
        }

        #endregion //Properties

        #region Methods

        #region Protected

        /// <summary>
        /// Gets the appearance-related settings for the requested <paramref name="checkState"/>, which should be
        /// one of CheckState.Checked, CheckState.Unchecked, and CheckState.Indeterminate.
        /// </summary>
        /// <param name="checkState">Determines which group of <see cref="GlyphAppearances"/> to return</param>
        /// <returns><see cref="GlyphAppearances"/></returns>
        protected virtual GlyphAppearances GetAppearances(CheckState checkState)
        {
            // Only Checked maps to CheckedAppearances; Unchecked and Indeterminate both read
            // UncheckedAppearances, and GetImage then sets the indeterminate default fore color to
            // half alpha.
            return checkState == CheckState.Checked ? this.CheckedAppearances : this.UncheckedAppearances;
        }

        /// <summary>
        /// Gets an image of a glyph (either check box square or round option button) for the designated check state and visual state
        /// </summary>
        /// <param name="checkState">One of CheckState.Checked, CheckState.Unchecked, and CheckState.Indeterminate</param>
        /// <param name="visualState">One of VisualState.Normal, VisualState.Disabled, VisualState.Pressed,
        /// VisualState.MouseOver or VisualState.PressedAndOver</param>
        protected Image GetImage(CheckState checkState, VisualState visualState)
        {
            // The enum value doubles as the array slot, from Normal at 0 to PressedAndOver at 4.
            int index = (int)visualState;
            Image[] images = null;
            // The five VisualState members give five slots per check state.
            int imageCount = Enum.GetValues(typeof(VisualState)).Length;
            switch (checkState)
            {
                case CheckState.Checked:
                    if (this._checkedImages == null)
                        this._checkedImages = new Image[imageCount];
                    images = this._checkedImages;
                    break;
                case CheckState.Unchecked:
                    if (this._uncheckedImages == null)
                        this._uncheckedImages = new Image[imageCount];
                    images = this._uncheckedImages;
                    break;
                case CheckState.Indeterminate:
                    if (this._indeterminateImages == null)
                        this._indeterminateImages = new Image[imageCount];
                    images = this._indeterminateImages;
                    break;
            }
            // Drawn only on a cache miss; later calls with the same pair return the stored bitmap
            // until DisposeImages clears its slot.
            if (images[index] == null)
            {
                GlyphAppearances glyphAppearances = this.GetAppearances(checkState);
                glyphAppearances.GetAppearance(visualState);
                Color baseColor = BaseColor;
                // Each color is read for the visual state and, if empty, for its fallback states,
                // ending at Normal.
                Color backColor = GetBackColor(glyphAppearances, visualState);
                Color foreColor = GetForeColor(glyphAppearances, visualState);
                Color borderColor = GetBorderColor(glyphAppearances, visualState);
                // Empty colors are derived in order: fore from BaseColor, at alpha 128 for
                // Indeterminate, then back and border from the resulting fore color. With nothing
                // set, a checked check mark uses RoyalBlue at full alpha, a fill at alpha 16 and a
                // border at alpha 192, since FromArgb(alpha, color) keeps the RGB and replaces the
                // alpha.
                if (foreColor.IsEmpty)
                    foreColor = checkState == CheckState.Indeterminate ? Color.FromArgb(128, baseColor) : baseColor;
                if (backColor.IsEmpty)
                    backColor = Color.FromArgb(16, foreColor);
                if (borderColor.IsEmpty)
                    borderColor = Color.FromArgb(192, foreColor);

                Size size = this.Size;
                Bitmap result = new Bitmap(size.Width, size.Height);
                Rectangle r = new Rectangle(Point.Empty, size);
                // Shrinking by one pixel keeps the outline inside the bitmap, because GDI+ draws a
                // one-pixel outline over the right and bottom edge coordinates; at the default 13
                // by 13 size r becomes 0,0,12,12.
                r.Width -= 1;
                r.Height -= 1;

                bool isCheckMark = this._glyphType == GlyphType.CheckMark;

                using (Graphics graphics = Graphics.FromImage(result))
                {
                    // Antialiasing smooths the ellipse edges and the tick stroke.
                    graphics.SmoothingMode = SmoothingMode.AntiAlias;
                    using (SolidBrush sb = new SolidBrush(backColor))
                    {
                        if (isCheckMark)
                        {
                            graphics.FillRectangle(sb, r);
                        }
                        else
                        {
                            graphics.FillEllipse(sb, r);
                        }
                    }
                    using (Pen p = new Pen(borderColor))
                    {
                        if (isCheckMark)
                        {
                            graphics.DrawRectangle(p, r);
                        }
                        else
                        {
                            graphics.DrawEllipse(p, r);
                        }
                    }
                    // Unchecked glyphs get only the background fill and the border.
                    if (checkState != CheckState.Unchecked)
                    {
                        using (SolidBrush sb = new SolidBrush(foreColor))
                        {
                            // The inset leaves a gap inside the border: the default r of 0,0,12,12
                            // becomes 2,2,8,8 for a square and 3,3,6,6 for a circle.
                            r.Inflate(isCheckMark ? -2 : -3, isCheckMark ? -2 : -3);

                            // Option buttons get the same filled inner dot for Checked and
                            // Indeterminate; only check boxes draw the two states differently.
                            if (isCheckMark)
                            {
                                if (checkState == CheckState.Indeterminate)
                                {
                                    graphics.FillRectangle(sb, r);
                                }
                                else if (checkState == CheckState.Checked)
                                {
                                    // The tick is two strokes two pixels wide; with r at 2,2,8,8
                                    // it runs from (2,6) down to (6,10) and up to (10,2).
                                    using (Pen p = new Pen(sb, (float)2))
                                    {
                                        Point p1 = new Point(r.X, r.Y + (r.Height / 2));
                                        Point p2 = new Point(r.X + (r.Width / 2), r.Bottom);
                                        graphics.DrawLine(p, p1, p2);
                                        p1 = p2;
                                        p2 = new Point(r.Right, r.Y);
                                        graphics.DrawLine(p, p1, p2);
                                    }
                                }
                            }
                            else
                                graphics.FillEllipse(sb, r);
                        }
                    }
                }
                    
                // The cache owns the bitmap, and callers receive the shared instance, which
                // DisposeImages may dispose later.
                images[index] = result;
            }
            return images[index];
        }

        #endregion //Protected

        #region Overrides

        /// <summary>
        /// Returns the value of the <see cref="GlyphSettings.About"/> property.
        /// </summary>
        /// <returns></returns>
        public override string ToString()
        {
            return String.Empty;
        }

        #endregion //Overrides

        #region Private

        /// <summary>
        /// Disposes each non-null cached image and clears its slot.
        /// </summary>
        protected void DisposeImages()
        {
            // Walks every slot of all three caches and skips arrays never allocated; the arrays
            // stay allocated, so GetImage redraws into them on the next request.
            int imageCount = Enum.GetValues(typeof(VisualState)).Length;
            for (int i = 0; i < imageCount; i++)
            {
                if (this._checkedImages != null && this._checkedImages[i] != null)
                {
                    this._checkedImages[i].Dispose();
                    this._checkedImages[i] = null;
                }
                if (this._uncheckedImages != null && this._uncheckedImages[i] != null)
                {
                    this._uncheckedImages[i].Dispose();
                    this._uncheckedImages[i] = null;
                }
                if (this._indeterminateImages != null && this._indeterminateImages[i] != null)
                {
                    this._indeterminateImages[i].Dispose();
                    this._indeterminateImages[i] = null;
                }
            }
        }

        /// <summary>
        /// An empty color at PressedAndOver retries Pressed, then Normal; Normal falls back to
        /// itself, which ends the recursion with Color.Empty for GetImage to replace.
        /// </summary>
        private static Color GetBackColor(GlyphAppearances glyphInfo, VisualState visualState)
        {
            Color c = glyphInfo.GetAppearance(visualState).BackColor;
            if (c.IsEmpty)
            {
                VisualState fallback = GetFallbackState(visualState);
                if (fallback != visualState)
                {
                    glyphInfo.GetAppearance(fallback);
                    return GetBackColor(glyphInfo, fallback);
                }
            }
            else
                return c;
            return Color.Empty;
        }

        /// <summary>
        /// Uses the same fallback walk as GetBackColor, applied to the fore color.
        /// </summary>
        private static Color GetForeColor(GlyphAppearances glyphInfo, VisualState visualState)
        {
            Color c = glyphInfo.GetAppearance(visualState).ForeColor;
            if (c.IsEmpty)
            {
                VisualState fallback = GetFallbackState(visualState);
                if (fallback != visualState)
                {
                    glyphInfo.GetAppearance(fallback);
                    return GetForeColor(glyphInfo, fallback);
                }
            }
            else
                return c;
            return Color.Empty;
        }

        /// <summary>
        /// Uses the same fallback walk, applied to the border color.
        /// </summary>
        private static Color GetBorderColor(GlyphAppearances glyphAppearances, VisualState visualState)
        {
            Color c = glyphAppearances.GetAppearance(visualState).BorderColor;
            if (c.IsEmpty)
            {
                VisualState fallback = GetFallbackState(visualState);
                if (fallback != visualState)
                {
                    glyphAppearances.GetAppearance(fallback);
                    return GetBorderColor(glyphAppearances, fallback);
                }
            }
            else
                return c;
            return Color.Empty;
        }

        /// <summary>
        /// PressedAndOver falls back to Pressed, and every other state to Normal, so each chain has
        /// at most three steps and ends at Normal.
        /// </summary>
        private static VisualState GetFallbackState(VisualState visualState)
        {
            if (visualState == VisualState.PressedAndOver)
                return VisualState.Pressed;
            return VisualState.Normal;
        }

        #endregion //Private

        /// <summary>
        /// Called when a property value changes. Derived classes may override this to react to the change.
        /// <param name="sender"></param>
        /// <param name="e"></param>
        /// </summary>
        protected virtual void OnPropChange(object sender, EventArgs e)
        {
        }

        #region Methods intended for use in xaml samples

        /// <summary>
        /// Returns a <see cref="GlyphInfoBase"/> object which reflects the current state of the owning <see cref="GlyphSettings"/> object; the base implementation returns null
        /// </summary>
        /// <returns><see cref="GlyphInfoBase"/></returns>
        public virtual GlyphInfoBase ToGlyphInfo()
        {
            return null;
        }

        #endregion //Methods intended for use in xaml samples

        #endregion //Methods
    }

}

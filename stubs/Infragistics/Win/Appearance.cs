// Stand-in for the vendor control library (not its code): a set of appearance settings that keeps what is set.
using System.Drawing;

namespace Infragistics.Win
{
    public class Appearance : AppearanceBase
    {
        public Appearance()
        {
            this.fontData.Owner = this;
        }

        public Appearance(string key)
            : this()
        {
            this.Key = key;
        }

        /// <summary>A keyed appearance as the designer writes it; the number is not used by the stand-in.</summary>
        public Appearance(string key, int id)
            : this(key)
        {
        }

        public string Key { get; set; }

        /// <summary>Clears the colours set on this appearance.</summary>
        public void Reset()
        {
            this.BackColor = Color.Empty;
            this.BackColor2 = Color.Empty;
            this.ForeColor = Color.Empty;
            this.BorderColor = Color.Empty;
        }

        /// <summary>The designer's list of sub-objects whose resources it applies; the stand-in only keeps it.</summary>
        public string ForceApplyResources { get; set; }
        public short AlphaLevel { get; set; }
        public Alpha BackColorAlpha { get; set; }
        public Alpha ForegroundAlpha { get; set; }
        public Alpha ThemedElementAlpha { get; set; }
        public Alpha ImageAlpha { get; set; }
        public Alpha ImageBackgroundAlpha { get; set; }
        public BackHatchStyle BackHatchStyle { get; set; }
        public System.Windows.Forms.Cursor Cursor { get; set; }
        public override ImageBackgroundOrigin ImageBackgroundOrigin { get; set; }
        public Color BorderColor3DBase { get; set; }
        public Color BackColorDisabled { get; set; }
        public Color BackColorDisabled2 { get; set; }
        public Color BorderColor2 { get; set; }
        public Color ForeColorDisabled { get; set; }
        public Alpha BorderAlpha { get; set; }
        private object image;
        private Image imageBackground;

        /// <summary>An animated image set here starts playing (see AnimatedImageManager); a change raises Changed.</summary>
        public object Image
        {
            get { return this.image; }
            set { if (this.image == value) return; this.image = value; AnimatedImageManager.Animate(value as Image); this.OnChanged(); }
        }

        /// <summary>An animated image set here starts playing (see AnimatedImageManager); a change raises Changed.</summary>
        public override Image ImageBackground
        {
            get { return this.imageBackground; }
            set { if (this.imageBackground == value) return; this.imageBackground = value; AnimatedImageManager.Animate(value); this.OnChanged(); }
        }
        public Image ImageBackgroundDisabled { get; set; }
        public ImageBackgroundStretchMargins ImageBackgroundStretchMargins { get; set; }
        public VAlign TextVAlign { get; set; }
        public string TextVAlignAsString { get; set; }
        private FontData fontData = new FontData();

        public FontData FontData
        {
            get { return this.fontData; }
        }

        /// <summary>A copy of this appearance's settings, with its own font data.</summary>
        public object Clone()
        {
            Appearance copy = (Appearance)this.MemberwiseClone();
            copy.fontData = this.fontData.Copy();
            copy.fontData.Owner = copy;
            return copy;
        }
        public GradientAlignment BackGradientAlignment { get; set; }
        public override ImageBackgroundStyle ImageBackgroundStyle { get; set; }
        public TextTrimming TextTrimming { get; set; }
        public string TextHAlignAsString { get; set; }
        public HAlign ImageHAlign { get; set; }
        public VAlign ImageVAlign { get; set; }

        /// <summary>Copies into the data what this appearance sets and the data lacks (see AppearanceData.Merge).</summary>
        public void MergeData(ref AppearanceData appData, ref AppearancePropFlags requestedProps)
        {
            AppearanceData.Merge(ref appData, this, ref requestedProps);
        }

        /// <summary>Whether this appearance sets any of the asked colours or image alignments.</summary>
        public bool HavePropertiesBeenSet(AppearancePropFlags props)
        {
            return ((props & AppearancePropFlags.BackColor) != 0 && !this.BackColor.IsEmpty)
                || ((props & AppearancePropFlags.ForeColor) != 0 && !this.ForeColor.IsEmpty)
                || ((props & AppearancePropFlags.ImageHAlign) != 0 && this.ImageHAlign != HAlign.Default)
                || ((props & AppearancePropFlags.ImageVAlign) != 0 && this.ImageVAlign != VAlign.Default);
        }

        public void ResetBackColor()
        {
            this.BackColor = System.Drawing.Color.Empty;
        }
    }
}

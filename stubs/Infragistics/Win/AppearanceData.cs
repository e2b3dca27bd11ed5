// Stand-in for the vendor control library (not its code): the resolved values of an appearance (colours, alignments, image, font).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	/// <summary>Resolved appearance values: an empty colour or Default alignment means not resolved.</summary>
	public struct AppearanceData
	{
		private Color backColor;
		private AppearancePropFlags setProps;

		public Color BackColor
		{
			get { return this.backColor; }
			set
			{
				this.backColor = value;
				this.setProps |= AppearancePropFlags.BackColor;
			}
		}

		public Color BackColor2 { get; set; }
		public Color ForeColor { get; set; }
		public Color BorderColor { get; set; }
		public Alpha BorderAlpha { get; set; }
		public Alpha BackColorAlpha { get; set; }
		public Alpha ForegroundAlpha { get; set; }
		/// <summary>0-255; 0 means not set (opaque).</summary>
		public short AlphaLevel { get; set; }
		public GradientStyle BackGradientStyle { get; set; }
		public BackHatchStyle BackHatchStyle { get; set; }
		public HAlign TextHAlign { get; set; }
		public VAlign TextVAlign { get; set; }
		public HAlign ImageHAlign { get; set; }
		public VAlign ImageVAlign { get; set; }
		/// <summary>An Image, or the index of an image of the control's image list.</summary>
		public object Image { get; set; }
		public Image ImageBackground { get; set; }
		public FontData FontData { get; set; }

		public bool HasFontData
		{
			get { return this.FontData != null && (!string.IsNullOrEmpty(this.FontData.Name) || this.FontData.SizeInPoints > 0 || this.FontData.Bold == DefaultableBoolean.True
				|| this.FontData.Italic == DefaultableBoolean.True || this.FontData.Underline == DefaultableBoolean.True || this.FontData.Strikeout == DefaultableBoolean.True); }
		}

		public bool HasPropertyBeenSet(AppearancePropFlags property)
		{
			return (this.setProps & property) == property;
		}

		public Color GetBackColor(bool enabled)
		{
			return this.BackColor;
		}

		public Color GetBackColor2(bool enabled)
		{
			return this.BackColor2;
		}

		public Color GetForeColor(bool enabled)
		{
			return enabled || this.ForeColor.IsEmpty ? this.ForeColor : SystemColors.GrayText;
		}

		public Image GetImage(ImageList imageList)
		{
			if (this.Image is Image)
				return (Image)this.Image;
			if (this.Image is int && imageList != null && (int)this.Image >= 0 && (int)this.Image < imageList.Images.Count)
				return imageList.Images[(int)this.Image];
			return null;
		}

		public Image GetImageBackground(bool enabled)
		{
			return this.ImageBackground;
		}

		/// <summary>The base font with the font data's name, size and styles applied; null when the data sets none of them.</summary>
		public Font CreateFont(Font baseFont)
		{
			if (!this.HasFontData || baseFont == null)
				return null;
			return AppearancePainting.CreateFont(baseFont, this.FontData) ?? (Font)baseFont.Clone();
		}

		/// <summary>Takes from the appearance each setting the data does not have yet (the back colour only while flags ask for it).</summary>
		internal static void Merge(ref AppearanceData data, Appearance appearance, ref AppearancePropFlags flags)
		{
			if (appearance == null)
				return;
			if ((flags & AppearancePropFlags.BackColor) != 0 && !appearance.BackColor.IsEmpty)
			{
				data.BackColor = appearance.BackColor;
				flags &= ~AppearancePropFlags.BackColor;
			}
			if (data.BackColor2.IsEmpty) data.BackColor2 = appearance.BackColor2;
			if (data.ForeColor.IsEmpty) data.ForeColor = appearance.ForeColor;
			if (data.BorderColor.IsEmpty) data.BorderColor = appearance.BorderColor;
			if (data.BorderAlpha == Alpha.Default) data.BorderAlpha = appearance.BorderAlpha;
			if (data.BackGradientStyle == GradientStyle.Default) data.BackGradientStyle = appearance.BackGradientStyle;
			if (data.TextHAlign == HAlign.Default) data.TextHAlign = appearance.TextHAlign;
			if (data.TextVAlign == VAlign.Default) data.TextVAlign = appearance.TextVAlign;
			if (data.ImageHAlign == HAlign.Default) data.ImageHAlign = appearance.ImageHAlign;
			if (data.ImageVAlign == VAlign.Default) data.ImageVAlign = appearance.ImageVAlign;
			if (data.Image == null) data.Image = appearance.Image;
			if (data.ImageBackground == null) data.ImageBackground = appearance.ImageBackground;
			if (!data.HasFontData && appearance.FontData != null) data.FontData = appearance.FontData;
		}

		/// <summary>Fills what no appearance set: the given back colour (while flags ask for it), black text, a grey border.</summary>
		internal static void ResolveDefaults(ref AppearanceData data, Color backColor, ref AppearancePropFlags flags)
		{
			if ((flags & AppearancePropFlags.BackColor) != 0)
			{
				data.BackColor = backColor;
				flags &= ~AppearancePropFlags.BackColor;
			}
			if (data.ForeColor.IsEmpty) data.ForeColor = SystemColors.WindowText;
			if (data.BorderColor.IsEmpty) data.BorderColor = SystemColors.ControlDark;
		}
	}
}

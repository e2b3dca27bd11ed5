using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTree
{
	// Caches the default header size so we don't recalculate the 
	// header size too often
	//
	internal class HeaderMetrics
	{
        /// <summary>
        /// These base sizes are in unscaled pixels; the properties below convert them to the
        /// control's DPI before use.
        /// </summary>
        private static readonly Size imagePadding = new Size(2, 2);
        private static readonly Size textPadding = new Size(2, 2);
        internal static readonly Size sortIndicatorSize = new Size(8, 7);
        internal static readonly Size sortIndicatorPadding = new Size(3, 3);

		// static so we don't have to instantiate the object.
		//
		private static readonly int minimumColumnWidth = 10;

		// appearance properties resolved when sizing the header image
		private const AppearancePropFlags HEADERIMAGEAPPROPFLAGS = (AppearancePropFlags)448;

		// appearance properties resolved when measuring the header text
		private const AppearancePropFlags COLUMNHEADERAPPROPFLAGS = (AppearancePropFlags)65011720;

		#region Member Variables

		private UltraTreeNodeColumn	column;
		/// <summary>
		/// Holds the last computed default size; metricsVersion starting at -1 forces a computation
		/// on first read unless the control also reports -1.
		/// </summary>
		private Size cachedDefaultHeaderSize = ColumnSettingsUltimateDefaults.ColumnHeaderImageSize;
		private int metricsVersion = -1;

		#endregion Member Variables

		#region Constructor

		internal HeaderMetrics(UltraTreeNodeColumn column)
		{
			this.column = column;
		}
		#endregion //Constructor

		#region Methods

		#region DefaultHeaderSize
		internal Size DefaultHeaderSize
		{
			get
			{
				// With no control the version is -1, which matches the initial value, so the
				// seeded default stays until a control is attached.
				int versionNumber = this.column.Control != null ? this.column.Control.MetricsVersion : -1;

				if (this.metricsVersion != versionNumber)
				{
					this.metricsVersion = versionNumber;
					// A constraining width of zero sizes the header to its unwrapped text plus
					// image, sort indicator, padding and border.
					Size size = this.GetHeaderSize(0);
					this.cachedDefaultHeaderSize = size;
				}

				return this.cachedDefaultHeaderSize;
			} 
		}
		#endregion //DefaultHeaderSize

		#region GetHeaderSize
		/// <summary>
		/// A positive constrainingWidth fixes the returned width and only the height is computed;
		/// zero lets the width grow to fit the text.
		/// </summary>
		internal Size GetHeaderSize(int constrainingWidth)
		{
			Size totalHeaderSize = Size.Empty;

			Size paddingSize = this.TextPadding;

			// the padding is applied on both sides
			paddingSize.Width *= 2;
			paddingSize.Height *= 2;

			// get the image settings from the header appearance
			AppearanceData appData = new AppearanceData();
			AppearancePropFlags flags = HEADERIMAGEAPPROPFLAGS;
			this.column.SettingsResolved.ResolveColumnHeaderAppearance(ref appData, ref flags);

			// determine the space needed by the appearance image.
			Size appImageSize = appData.GetImage(this.column.Control != null ? 
				this.column.Control.ImageList : null) != null ? 
				this.column.SettingsResolved.ColumnHeaderImageSize : Size.Empty;

			// An image only adds height when it is centred horizontally, since it then sits above
			// or below the text instead of beside it.
			bool imageContributesToHeight = !appImageSize.IsEmpty && 
				appData.ImageHAlign == HAlign.Center && 
				(appData.ImageVAlign == VAlign.Top || appData.ImageVAlign == VAlign.Bottom);

			// find out if the image will contribute to the width
			bool imageContributesToWidth = !appImageSize.IsEmpty &&
				(appData.ImageHAlign == HAlign.Left || appData.ImageHAlign == HAlign.Right);

			// get the size used by the sort indicator and the padding around it
			Size sortIndicatorSize = Size.Empty;

			if (this.column.SettingsResolved.AllowSorting)
			{
				Size sortSize = this.SortIndicatorSize;
				Size padding = this.SortIndicatorPadding;

				// Padding goes on both sides, e.g. an 8 x 7 arrow with 3 x 3 padding at 100% DPI
				// takes 14 x 13.
				sortIndicatorSize = new Size(sortSize.Width + padding.Width * 2, sortSize.Height + padding.Height * 2);
			}

			// get the size of the border
			Size borderSize = Size.Empty;
			if (this.column.SettingsResolved.HeaderStyle == HeaderStyle.XPThemed)
			{
				// Themed header styles take their border widths from the button renderer rather
				// than from the configured border style.
				UIElementBorderWidths borderWidths = DrawUtility.CalculateButtonBorderWidths(UIElementButtonStyle.XPThemedHeader, 
					default(UIElementButtonState), Border3DSide.All, null, true);

				borderSize.Width = borderWidths.Left + borderWidths.Right;
				borderSize.Height = borderWidths.Top + borderWidths.Bottom;
			}
			else if (this.column.SettingsResolved.HeaderStyle == HeaderStyle.Windows7)
			{
				// use the associated button style to calculate the border width
				UIElementBorderWidths borderWidths = DrawUtility.CalculateButtonBorderWidths(
					UIElementButtonStyle.Windows7Header, default(UIElementButtonState), Border3DSide.All, null, true);

				borderSize.Width = borderWidths.Left + borderWidths.Right;
				borderSize.Height = borderWidths.Top + borderWidths.Bottom;
			}
			else
			{
				UIElementBorderWidths borderWidths = DrawUtility.CalculateBorderWidths(this.column.SettingsResolved.BorderStyleColumnHeader);

				borderSize.Width = borderWidths.Left + borderWidths.Right;
				borderSize.Height = borderWidths.Top + borderWidths.Bottom; 
			}

			Size headerTextSize = Size.Empty;

			// set the total required width. start with the width required by the image
			totalHeaderSize.Width += imageContributesToWidth ? appImageSize.Width : 0;

			// add the width required by the sorting indicator
			totalHeaderSize.Width += sortIndicatorSize.Width;
			
			// also add in the padding around the text
			totalHeaderSize.Width += paddingSize.Width;

			// and the width of the border
			totalHeaderSize.Width += borderSize.Width;

			// subtract the above amounts from the constraining width to determine 
			// the the width available for text
			int availableWidthForText = constrainingWidth > 0 ? 
				Math.Max(0, constrainingWidth - totalHeaderSize.Width) : 0;

			// determine the height required to display the text within that width
			headerTextSize = this.GetHeaderTextSize(availableWidthForText);

			// add in the padding..
			totalHeaderSize.Height += paddingSize.Height;

			// and the border
			totalHeaderSize.Height += borderSize.Height;

			// if the image contributes to the height of the header
			if (imageContributesToHeight)
			{
				// then add the height to the total height - don't bother with any image padding 
				// since the main image padding is on the outside of the image
				totalHeaderSize.Height += appImageSize.Height;
			}
			else
			{
				// otherwise, if the image is to the left or right, 
				// we need the biggest height
				if (imageContributesToWidth)
				{
					// A side image does not stack with the text, so it only raises the height when
					// it is taller than padding plus border.
					totalHeaderSize.Height = Math.Max(totalHeaderSize.Height, appImageSize.Height);
				}
			}

			// assign the width now based on the constraining width (if specified). otherwise base 
			// it on the width required by the text + the image and sorting indicator
			totalHeaderSize.Width = constrainingWidth > 0 ? constrainingWidth : headerTextSize.Width + totalHeaderSize.Width;

			// the header height is what we just calculated plus the required header text height
			totalHeaderSize.Height = headerTextSize.Height + totalHeaderSize.Height;

			// Touch mode is applied last so it works on the complete size, including the fixed
			// constraining width.
			totalHeaderSize = this.AdjustForTouchMode( totalHeaderSize );

			return totalHeaderSize;
		}
		#endregion //GetHeaderSize

		#region Paddings
		internal Size TextPadding
		{
			get
			{
				// we don't need a lot of padding for styled headers
				if (this.column.SettingsResolved.HeaderStyle == HeaderStyle.XPThemed)
					return new Size(1, 1);

				// XP themed headers use a fixed 1 x 1 padding that is not DPI scaled.
				return DpiUtilities.ConvertToScaledDpi( this.column.Control, textPadding );
			}
		}
		internal Size ImagePadding
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.column.Control, imagePadding );
			}
		}
		internal Size SortIndicatorSize
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.column.Control, sortIndicatorSize );
			}
		}
		internal Size SortIndicatorPadding
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi(this.column.Control, sortIndicatorPadding);
			}
		}
		#endregion //Paddings

		#region AdjustForTouchMode
		private Size AdjustForTouchMode( Size size )
		{
			// ----------------------------------------------------------------
            if ( null != this.column )
            {
                UltraTreeColumnSet colSet = this.column.ColumnSet;

                if ( null != colSet )
                {
                    UltraTree tree = colSet.Control;

                    if ( null != tree )
                        return tree.AdjustForTouchMode( size );
                }
            }
			// ----------------------------------------------------------------
   
			return size;
		}
		#endregion // AdjustForTouchMode

		#region GetHeaderTextSize
		internal Size GetHeaderTextSize( int constrainingWidth ) 
		{
			// Without a control there is nothing to measure against, so the header text counts as
			// zero size.
			if ( null == this.column.Control )
				return Size.Empty;

			string headerText = this.column.SettingsResolved.Text;
			// measurestring will return Size.Empty for empty strings. if the string is empty
			// so that we show the empty header instead, use something that we know will have
			// a width of at least 1 o the headers will be painted
			headerText = headerText.Length > 0 ? headerText : "Wj";
            
			// constrainingWidth here is the space left for text after the image, sort indicator,
			// padding and border are removed; zero means unbounded.
			return this.MeasureString(headerText, constrainingWidth);
		}
		#endregion // GetHeaderTextSize

		#region MinimumColumnWidth
		/// <summary>
		/// Returns the minimum allowable column width
		/// </summary>
		public static int GetMinimumColumnWidth(System.Windows.Forms.Control control)
		{
			// The 10 pixel minimum is scaled to the control's DPI, e.g. 15 at 150%.
			return DpiUtilities.ConvertToScaledDpi( control, minimumColumnWidth );
		}
		#endregion MinimumColumnWidth

		#region MeasureString
		private Size MeasureString(string text, int constrainingWidth)
		{
			AppearanceData appData = new AppearanceData();
			AppearancePropFlags	flags = COLUMNHEADERAPPROPFLAGS;
			this.column.SettingsResolved.ResolveColumnHeaderAppearance(ref appData, ref flags);
			bool wrapText = this.column.SettingsResolved.HeaderWrapText;

			// Measurement runs through the shared column metrics, so header and cells use the same
			// font resolution and graphics handling.
			return this.column.Metrics.MeasureString(text, ref appData, constrainingWidth, wrapText);
		}
		#endregion //MeasureString

		// We need to dirty the cached values from the set and not just make a 
		// method that returns -1, -1. That would cause us to pick up a cached
		// version for the current metrics version.
		//
		internal void DirtyHeaderTextSize()
		{
			// just assign a different size instance so we can determine if the default
			// value has been overriden (by the UI or via properties)
			//
			this.cachedDefaultHeaderSize = new Size(-1, -1);
			this.metricsVersion = -1;
		}
		#endregion //Methods	
	}
}

#region Using directives
using System;

using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Security;
using System.Xml.Serialization;

using System.Runtime.Serialization;
using System.Security.Permissions;
using System.Runtime.CompilerServices;


using Infragistics.Win;
using Infragistics.Shared;
using Infragistics.Shared.Serialization; //Infragistics.Shared.dll

#endregion
namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Block and Text_02 (1 small wrapping heading text line on the top left corner, a large image that takes most of the tile space and 4 lines of normal regular wrapping text and a large block text below the image).
	/// </summary>
	[Serializable]
	public class TileLargeBlockAndText02 : LiveTileLargeTemplateContentBase, IMultiResolutionTileImageSetOwner
	{
		#region Constructor and Dispose method

		/// <summary>
		/// Initializes a new instance of the <see cref="TileLargeBlockAndText02" /> class.
		/// </summary>
		public TileLargeBlockAndText02()
		{ 
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="TileLargeBlockAndText02" /> class.
		/// </summary>
		/// <param name="info">The info.</param>
		/// <param name="context">The context.</param>
		/// <exception cref="System.ArgumentNullException">info is null</exception>
		protected TileLargeBlockAndText02( SerializationInfo info, StreamingContext context )
			: base( info, context )
		{
		}
		#endregion Constructor and Dispose method

		/// <summary>
		/// Returns <b>1</b>, the number of images in the template.
		/// </summary>
		protected internal override int ImageFieldCount
		{
			// One large background image.
			get { return 1; }
		}

		/// <summary>
		/// Returns <b>7</b>, the number of text fields in the template.
		/// </summary>
		protected override int TextFieldCount
		{
			// 1 block, 2 headings and 4 body lines, which gives 7.
			get { return 7; }
		}

		/// <summary>
		/// Override to create the image fields
		/// </summary>
		protected override LiveTileTemplateImage CreateImageField( int index )
		{
			// Only index 0 creates an image.
			switch ( index )
			{
				case 0:							
                    // The defaults fill the tile and use an alpha of 230 out of 255 instead of
                    // full opacity, so text drawn over it stays readable.
                    return new LiveTileTemplateImage(this, Infragistics.Win.UltraWinLiveTileView.Internal.TileImageSize.Large)
				    { 
                        DefaultScaling = ImageScaling.Fill, 
                        DefaultAlpha = 230
				    };
            }
			
			return null;
		}

		/// <summary>
		/// Override to create the text fields
		/// </summary>
		protected override LiveTileTemplateText CreateTextField( int index )
		{
			// Here the block comes first at index 0, unlike TileLargeBlockAndText01 where it is
			// index 7.
			switch ( index )
			{
				case 0:
					// The block field's identifier is "TextBlock".
					return new LiveTileTemplateText( "TextBlock", TileTemplateTextSize.Block, false, 1 );
					
				case 1:
				case 2:			
					// The name uses the raw index, so indexes 1 and 2 give "TextHeading1" and
					// "TextHeading2".
					return new LiveTileTemplateText( String.Format( "TextHeading{0}", index ), TileTemplateTextSize.Heading, false, 1 );
				
				case 3:
				case 4:
				case 5:
				case 6:
					// Subtracting 2 keeps the body numbers starting at 1: index 3 gives
					// "TextBody1" and index 6 gives "TextBody4".
					return new LiveTileTemplateText( String.Format( "TextBody{0}", index - 2 ), TileTemplateTextSize.Normal, false, 1 );
				
				default:
					// An index of 7 or more returns null.
					return null;
			}
		}

		/// <summary>
		/// Corresponds to the &lt;<b>image</b>&gt; element with id "<b>Image</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's image.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateImage Image
		{
			get { return this.GetImageField(0); }
		}

		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBlock</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBlock
		{
			// Index 0 is the block field.
			get { return this.GetTextField(0); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextHeading1</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextHeading1
		{
			get { return this.GetTextField(1); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextHeading2</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextHeading2
		{
			get { return this.GetTextField(2); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBody1</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBody1
		{
			// Index 3 is TextBody1 because of the offset of 2 in CreateTextField.
			get { return this.GetTextField(3); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBody2</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBody2
		{
			get { return this.GetTextField(4); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBody3</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBody3
		{
			get { return this.GetTextField(5); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBody4</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBody4
		{
			// Index 6 is TextBody4, the last text field.
			get { return this.GetTextField(6); }
		}

		internal override Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge Template
		{
			// Template kind reported for this content.
			get { return Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge.TileLargeBlockAndText02; }
		}

		#region ShouldSerialize/Reset
		/// <summary>
		/// Indicates whether Image should be serialized.
		/// </summary>
		/// <returns>True if Image should be serialized.</returns>
		protected bool ShouldSerializeImage()
		{
			int index = 0;
			return this.ShouldSerializeImageField(index);
		}

		/// <summary>
		/// Indicates whether TextBlock should be serialized.
		/// </summary>
		/// <returns>True if TextBlock should be serialized.</returns>
		protected bool ShouldSerializeTextBlock()
		{
			// Text index 0, counted separately from the image index 0 above.
			int index = 0;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextHeading1 should be serialized.
		/// </summary>
		/// <returns>True if TextHeading1 should be serialized.</returns>
		protected bool ShouldSerializeTextHeading1()
		{
			int index = 1;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextHeading2 should be serialized.
		/// </summary>
		/// <returns>True if TextHeading2 should be serialized.</returns>
		protected bool ShouldSerializeTextHeading2()
		{
			int index = 2;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBody1 should be serialized.
		/// </summary>
		/// <returns>True if TextBody1 should be serialized.</returns>
		protected bool ShouldSerializeTextBody1()
		{
			// Index 3 matches TextBody1's accessor.
			int index = 3;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBody2 should be serialized.
		/// </summary>
		/// <returns>True if TextBody2 should be serialized.</returns>
		protected bool ShouldSerializeTextBody2()
		{
			int index = 4;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBody3 should be serialized.
		/// </summary>
		/// <returns>True if TextBody3 should be serialized.</returns>
		protected bool ShouldSerializeTextBody3()
		{
			int index = 5;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBody4 should be serialized.
		/// </summary>
		/// <returns>True if TextBody4 should be serialized.</returns>
		protected bool ShouldSerializeTextBody4()
		{
			// Index 6 matches TextBody4's accessor.
			int index = 6;
			return this.ShouldSerializeTextField(index);
		}
		/// <summary>
		/// Reset the Image to it's default value.
		/// </summary>
		protected void ResetImage()
		{
			int index = 0;
			this.ResetImageField(index);
		}
		/// <summary>
		/// Reset the TextBlock to it's default value.
		/// </summary>
		protected void ResetTextBlock()
		{
			// Resets text field 0, the block, not the image.
			int index = 0;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextHeading1 to it's default value.
		/// </summary>
		protected void ResetTextHeading1()
		{
			int index = 1;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextHeading2 to it's default value.
		/// </summary>
		protected void ResetTextHeading2()
		{
			int index = 2;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBody1 to it's default value.
		/// </summary>
		protected void ResetTextBody1()
		{
			// Index 3, following the body offset.
			int index = 3;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBody2 to it's default value.
		/// </summary>
		protected void ResetTextBody2()
		{
			int index = 4;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBody3 to it's default value.
		/// </summary>
		protected void ResetTextBody3()
		{
			int index = 5;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBody4 to it's default value.
		/// </summary>
		protected void ResetTextBody4()
		{
			int index = 6;
			this.ResetTextField(index);
		}
		#endregion ShouldSerialize/Reset

		#region IMultiResolutionTileImageSetOwner Members

		UltraLiveTileView IMultiResolutionTileImageSetOwner.Control
		{
			get { return this.Control; }
		}

		MultiResolutionTileImageSet IMultiResolutionTileImageSetOwner.GetImageSet( string name )
		{
			// The name is ignored; the single image is returned.
			return this.Image;
		}

		void IMultiResolutionTileImageSetOwner.SetImageSet( string name, MultiResolutionTileImageSet value )
		{
			// Fills the existing image field from the given set, with this object as the owner.
			this.Image.InitializeFrom( value, this );
		}

		#endregion //IMultiResolutionTileImageSetOwner Members
	}
}

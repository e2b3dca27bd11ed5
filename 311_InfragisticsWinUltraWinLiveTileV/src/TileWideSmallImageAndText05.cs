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
	/// Small Image and Text_05 (1 small portrait image, 1 line of heading text and up to 4 lines of regular wrapping text).
	/// </summary>
	[Serializable]
	public class TileWideSmallImageAndText05 : LiveTileWideTemplateContentBase, IMultiResolutionTileImageSetOwner
	{
		#region Constructor and Dispose method

		/// <summary>
		/// Initializes a new instance of the <see cref="TileWideSmallImageAndText05" /> class.
		/// </summary>
		public TileWideSmallImageAndText05()
		{ 
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="TileWideSmallImageAndText05" /> class.
		/// </summary>
		/// <param name="info">The info.</param>
		/// <param name="context">The context.</param>
		/// <exception cref="System.ArgumentNullException">info is null</exception>
		protected TileWideSmallImageAndText05( SerializationInfo info, StreamingContext context )
			: base( info, context )
		{
		}
		#endregion Constructor and Dispose method

		/// <summary>
		/// Returns <b>1</b>, the number of images in the template.
		/// </summary>
		protected internal override int ImageFieldCount
		{
			// One image, at index 0.
			get { return 1; }
		}

		/// <summary>
		/// Returns <b>2</b>, the number of text fields in the template.
		/// </summary>
		protected override int TextFieldCount
		{
			// Heading at index 0 and body at index 1, the same layout as the 04 template.
			get { return 2; }
		}

		/// <summary>
		/// Override to create the text fields
		/// </summary>
		protected override LiveTileTemplateText CreateTextField( int index )
		{
			// Same text layout as the 04 template; only the image size differs.
			switch ( index )
			{
                case 0:
					return new LiveTileTemplateText( "TextHeading", TileTemplateTextSize.Heading, false, 1 );
					
				case 1:
					// Wrapping body limited to 4 lines.
					return new LiveTileTemplateText( "TextBodyWrap", TileTemplateTextSize.Normal, false, 4 );
				
				default:
					return null;
			}
		}

		/// <summary>
		/// Creates an <see cref="LiveTileTemplateImage"/> for do the specified <em>index</em>
		/// </summary>
		protected override LiveTileTemplateImage CreateImageField( int index )
		{
			switch ( index )
			{
				case 0:
					// Uses the small portrait size instead of 80x80; this is what sets it apart
					// from the 04 template.
					return new LiveTileTemplateImage( this, Infragistics.Win.UltraWinLiveTileView.Internal.TileImageSize.SmallPortrait );
			}
			
			return null;
		}

		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextHeading</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextHeading
		{
			// Index 0, the heading.
			get { return this.GetTextField(0); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBodyWrap</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBodyWrap
		{
			// Index 1, the wrapping body.
			get { return this.GetTextField(1); }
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

		internal override Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateWide Template
		{
			// Template kind reported for this content.
			get { return Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateWide.TileWideSmallImageAndText05; }
		}

		#region ShouldSerialize/Reset

		/// <summary>
		/// Indicates whether TextHeading should be serialized.
		/// </summary>
		/// <returns>True if TextHeading should be serialized.</returns>
		protected bool ShouldSerializeTextHeading()
		{
			int index = 0;
			return this.ShouldSerializeTextField(index);
		}

		/// <summary>
		/// Indicates whether TextBodyWrap should be serialized.
		/// </summary>
		/// <returns>True if TextBodyWrap should be serialized.</returns>
		protected bool ShouldSerializeTextBodyWrap()
		{
			// Index 1 is the wrapping body.
			int index = 1;
			return this.ShouldSerializeTextField(index);
		}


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
		/// Reset the TextHeading to it's default value.
		/// </summary>
		protected void ResetTextHeading()
		{
			int index = 0;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBodyWrap to it's default value.
		/// </summary>
		protected void ResetTextBodyWrap()
		{
			// Same index as the matching ShouldSerialize method.
			int index = 1;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the Image to it's default value.
		/// </summary>
		protected void ResetImage()
		{
			int index = 0;
			this.ResetImageField(index);
		}
		#endregion ShouldSerialize/Reset

		#region IMultiResolutionTileImageSetOwner Members

		UltraLiveTileView IMultiResolutionTileImageSetOwner.Control
		{
			get { return this.Control; }
		}

		/// <summary>
		/// The name is ignored because there is one image.
		/// </summary>
		MultiResolutionTileImageSet IMultiResolutionTileImageSetOwner.GetImageSet( string name )
		{
			return this.Image;
		}

		void IMultiResolutionTileImageSetOwner.SetImageSet( string name, MultiResolutionTileImageSet value )
		{
			// Copies the set into the existing field, keeping this object as the owner.
			this.Image.InitializeFrom( value, this );
		}

		#endregion //IMultiResolutionTileImageSetOwner Members
	}
}

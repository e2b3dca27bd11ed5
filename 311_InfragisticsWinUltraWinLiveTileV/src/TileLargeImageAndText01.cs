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
	/// Image and Text_01 (1 large image and 2 lines of normal regular wrapping text). Also
    /// allows setting the image alone.
	/// </summary>
	[Serializable]
	public class TileLargeImageAndText01 : LiveTileLargeTemplateContentBase, IMultiResolutionTileImageSetOwner
	{
		#region Constructor and Dispose method

		/// <summary>
		/// Initializes a new instance of the <see cref="TileLargeImageAndText01" /> class.
		/// </summary>
		public TileLargeImageAndText01()
		{ 
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="TileLargeImageAndText01" /> class.
		/// </summary>
		/// <param name="info">The info.</param>
		/// <param name="context">The context.</param>
		/// <exception cref="System.ArgumentNullException">info is null</exception>
		protected TileLargeImageAndText01( SerializationInfo info, StreamingContext context )
			: base( info, context )
		{
		}
		#endregion Constructor and Dispose method

		/// <summary>
		/// Returns <b>1</b>, the number of images in the template.
		/// </summary>
		protected internal override int ImageFieldCount
		{
			// One large image.
			get { return 1; }
		}

		/// <summary>
		/// Returns <b>1</b>, the number of text fields in the template.
		/// </summary>
		protected override int TextFieldCount
		{
			// A single caption field.
			get { return 1; }
		}

		/// <summary>
		/// Override to create the text fields
		/// </summary>
		protected override LiveTileTemplateText CreateTextField( int index )
		{
			switch ( index )
			{
				case 0:
					// One caption field that holds up to 2 lines, where TileLargeImageAndText02
					// uses two 1-line captions.
					return new LiveTileTemplateText( "TextCaptionWrap", TileTemplateTextSize.Normal, false, 2 );
			}
			
			// Reached for any index other than 0.
			return null;
		}

		/// <summary>
		/// Override to create the image fields
		/// </summary>
		protected override LiveTileTemplateImage CreateImageField( int index )
		{
			switch ( index )
			{
				case 0:
					// Default alpha and scaling are left unset.
					return new LiveTileTemplateImage( this, Infragistics.Win.UltraWinLiveTileView.Internal.TileImageSize.Large );
			}
			
			return null;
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
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextCaptionWrap</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextCaptionWrap
		{
			// Index 0 is the only text field.
			get { return this.GetTextField(0); }
		}

		internal override Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge Template
		{
			// Template kind reported for this content.
			get { return Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge.TileLargeImageAndText01; }
		}
		#region ShouldSerialize/Reset

		/// <summary>
		/// Indicates whether TextCaptionWrap should be serialized.
		/// </summary>
		/// <returns>True if TextCaptionWrap should be serialized.</returns>
		protected bool ShouldSerializeTextCaptionWrap()
		{
			int index = 0;
			// Text index 0, counted separately from image index 0.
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
		/// Reset the TextCaptionWrap to it's default value.
		/// </summary>
		protected void ResetTextCaptionWrap()
		{
			int index = 0;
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

		MultiResolutionTileImageSet IMultiResolutionTileImageSetOwner.GetImageSet( string name )
		{
			// The name is ignored; the single image is returned.
			return this.Image;
		}

		void IMultiResolutionTileImageSetOwner.SetImageSet( string name, MultiResolutionTileImageSet value )
		{
			// Fills the existing image field, keeping this object as the owner.
			this.Image.InitializeFrom( value, this );
		}

		#endregion //IMultiResolutionTileImageSetOwner Members
	}
}

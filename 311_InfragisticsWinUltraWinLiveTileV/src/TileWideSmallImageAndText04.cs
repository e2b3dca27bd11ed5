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
	/// Small Image and Text_04 (1 small image, 1 line of heading text and up to 4 lines of regular wrapping text).
	/// </summary>
	[Serializable]
	public class TileWideSmallImageAndText04 : LiveTileWideTemplateContentBase, IMultiResolutionTileImageSetOwner
	{
		#region Constructor and Dispose method

		/// <summary>
		/// Initializes a new instance of the <see cref="TileWideSmallImageAndText04" /> class.
		/// </summary>
		public TileWideSmallImageAndText04()
		{ 
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="TileWideSmallImageAndText04" /> class.
		/// </summary>
		/// <param name="info">The info.</param>
		/// <param name="context">The context.</param>
		/// <exception cref="System.ArgumentNullException">info is null</exception>
		protected TileWideSmallImageAndText04( SerializationInfo info, StreamingContext context )
			: base( info, context )
		{
		}
		#endregion Constructor and Dispose method

		/// <summary>
		/// Returns <b>1</b>, the number of images in the template.
		/// </summary>
		protected internal override int ImageFieldCount
		{
			// Only index 0 is built by CreateImageField.
			get { return 1; }
		}

		/// <summary>
		/// Returns <b>2</b>, the number of text fields in the template.
		/// </summary>
		protected override int TextFieldCount
		{
			// Heading at index 0, wrapping body at index 1; the property, serialize and reset
			// helpers below rely on this order.
			get { return 2; }
		}

		/// <summary>
		/// Override to create the text fields
		/// </summary>
		protected override LiveTileTemplateText CreateTextField( int index )
		{
			// Indexes 0 and 1 are valid; others return null through the default case.
			switch ( index )
			{
                case 0:
					// The heading is limited to 1 line.
					return new LiveTileTemplateText( "TextHeading", TileTemplateTextSize.Heading, false, 1 );
					
				case 1:
					// The body text is limited to 4 lines.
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
					// Same 80x80 small image as the other small-image wide templates.
					return new LiveTileTemplateImage( this, Infragistics.Win.UltraWinLiveTileView.Internal.TileImageSize.Small80x80 );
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
			// Index 0 is the heading, as created in CreateTextField.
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
			// Index 1 is the wrapping body, as created in CreateTextField.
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

		/// <summary>
		/// Template kind reported for this content; it must differ from the other wide classes.
		/// </summary>
		internal override Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateWide Template
		{
			get { return Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateWide.TileWideSmallImageAndText04; }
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
			// Index 1 matches TextBodyWrap; changing the creation order would make this act on the
			// heading.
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
			// Must use the same index as ShouldSerializeTextBodyWrap so reset and serialization
			// act on the same field.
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
		/// The name is ignored; the single image is always returned.
		/// </summary>
		MultiResolutionTileImageSet IMultiResolutionTileImageSetOwner.GetImageSet( string name )
		{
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

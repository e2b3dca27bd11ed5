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
	/// Small Image and Text_03 (1 small image and 1 lines of regular text wrapping).
	/// </summary>
	[Serializable]
	public class TileWideSmallImageAndText03 : LiveTileWideTemplateContentBase, IMultiResolutionTileImageSetOwner
	{
		#region Constructor and Dispose method

		/// <summary>
		/// Initializes a new instance of the <see cref="TileWideSmallImageAndText03" /> class.
		/// </summary>
		public TileWideSmallImageAndText03()
		{ 
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="TileWideSmallImageAndText03" /> class.
		/// </summary>
		/// <param name="info">The info.</param>
		/// <param name="context">The context.</param>
		/// <exception cref="System.ArgumentNullException">info is null</exception>
		protected TileWideSmallImageAndText03( SerializationInfo info, StreamingContext context )
			: base( info, context )
		{
		}
		#endregion Constructor and Dispose method

		/// <summary>
		/// Returns <b>1</b>, the number of images in the template.
		/// </summary>
		protected internal override int ImageFieldCount
		{
			// The single image field is created at index 0, so every image accessor and serializer
			// here uses index 0.
			get { return 1; }
		}

		/// <summary>
		/// Returns <b>1</b>, the number of text fields in the template.
		/// </summary>
		protected override int TextFieldCount
		{
            // Must match the cases handled in CreateTextField; an index past them gets null from
            // that method.
            get { return 1; }
		}

		/// <summary>
		/// Override to create the text fields
		/// </summary>
		protected override LiveTileTemplateText CreateTextField( int index )
		{
			// The index runs from 0 to TextFieldCount - 1; any other value falls through to the
			// null return.
			switch ( index )
			{
				case 0:
					// Body text in normal size, non-wrapping flag false and a limit of 5 lines.
					return new LiveTileTemplateText( "TextBodyWrap", TileTemplateTextSize.Normal, false, 5 );
			}
			
			// Reached only for an index outside the declared field count.
			return null;
		}

		/// <summary>
		/// Creates an <see cref="LiveTileTemplateImage"/> for do the specified <em>index</em>
		/// </summary>
		protected override LiveTileTemplateImage CreateImageField( int index )
		{
			switch ( index )
			{
				case 0:
					// The image is owned by this content object and uses the 80x80 small size.
					return new LiveTileTemplateImage( this, Infragistics.Win.UltraWinLiveTileView.Internal.TileImageSize.Small80x80 );
			}
			
			return null;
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
			// Index 0 is the only text field, so this and the serialize and reset helpers below
			// all use 0.
			get { return this.GetTextField(0); }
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
		/// Identifies the template kind this content stands for; each wide template class returns
		/// its own value.
		/// </summary>
		internal override Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateWide Template
		{
			get { return Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateWide.TileWideSmallImageAndText03; }
		}

		#region ShouldSerialize/Reset

        /// <summary>
        /// Indicates whether TextBodyWrap should be serialized.
        /// </summary>
        /// <returns>True if TextBodyWrap should be serialized.</returns>
        protected bool ShouldSerializeTextBodyWrap()
		{
			int index = 0;
			// Lets the designer skip writing the text field while it holds its default.
			return this.ShouldSerializeTextField(index);
		}


        /// <summary>
        /// Indicates whether Image should be serialized.
        /// </summary>
        /// <returns>True if Image should be serialized.</returns>
        protected bool ShouldSerializeImage()
		{
			int index = 0;
			// Lets the designer skip writing the image while it holds its default.
			return this.ShouldSerializeImageField(index);
		}
		/// <summary>
		/// Reset the TextBodyWrap to it's default value.
		/// </summary>
		protected void ResetTextBodyWrap()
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

		/// <summary>
		/// The image set reaches the control through this owner rather than holding it itself.
		/// </summary>
		UltraLiveTileView IMultiResolutionTileImageSetOwner.Control
		{
			get { return this.Control; }
		}

		/// <summary>
		/// The name is ignored because this template has one image; any name returns the same
		/// field.
		/// </summary>
		MultiResolutionTileImageSet IMultiResolutionTileImageSetOwner.GetImageSet( string name )
		{
			return this.Image;
		}

		void IMultiResolutionTileImageSetOwner.SetImageSet( string name, MultiResolutionTileImageSet value )
		{
			// Copies the given set into the existing image field, keeping this object as the
			// owner, rather than replacing the field.
			this.Image.InitializeFrom( value, this );
		}

		#endregion //IMultiResolutionTileImageSetOwner Members
	}
}

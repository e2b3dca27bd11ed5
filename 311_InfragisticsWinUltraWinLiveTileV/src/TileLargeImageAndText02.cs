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
	/// Image and Text_02 (1 large image and 2 lines of normal regular wrapping text).
	/// </summary>
	[Serializable]
	public class TileLargeImageAndText02 : LiveTileLargeTemplateContentBase, IMultiResolutionTileImageSetOwner
	{
		#region Constructor and Dispose method

		/// <summary>
		/// Initializes a new instance of the <see cref="TileLargeImageAndText02" /> class.
		/// </summary>
		public TileLargeImageAndText02()
		{ 
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="TileLargeImageAndText02" /> class.
		/// </summary>
		/// <param name="info">The info.</param>
		/// <param name="context">The context.</param>
		/// <exception cref="System.ArgumentNullException">info is null</exception>
		protected TileLargeImageAndText02( SerializationInfo info, StreamingContext context )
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
		/// Returns <b>2</b>, the number of text fields in the template.
		/// </summary>
		protected override int TextFieldCount
		{
			// Two 1-line captions.
			get { return 2; }
		}

		/// <summary>
		/// Override to create the text fields
		/// </summary>
		protected override LiveTileTemplateText CreateTextField( int index )
		{
			// Indexes 0 and 1 are valid; others return null.
			switch ( index )
			{
				case 0:
				case 1:
					// Adding 1 makes the identifiers start at 1: index 0 gives "TextCaption1" and
					// index 1 gives "TextCaption2".
					return new LiveTileTemplateText( String.Format( "TextCaption{0}", index + 1 ), TileTemplateTextSize.Normal, false, 1 );
				
				default:
					return null;
			}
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
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextCaption1</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextCaption1
		{
			// Index 0 gives TextCaption1 because of the +1 in CreateTextField.
			get { return this.GetTextField(0); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextCaption2</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextCaption2
		{
			// Index 1 gives TextCaption2.
			get { return this.GetTextField(1); }
		}

		internal override Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge Template
		{
			// Template kind reported for this content.
			get { return Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge.TileLargeImageAndText02; }
		}

		#region ShouldSerialize/Reset

		/// <summary>
		/// Indicates whether TextCaption1 should be serialized.
		/// </summary>
		/// <returns>True if TextCaption1 should be serialized.</returns>
		protected bool ShouldSerializeTextCaption1()
		{
			int index = 0;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextCaption2 should be serialized.
		/// </summary>
		/// <returns>True if TextCaption2 should be serialized.</returns>
		protected bool ShouldSerializeTextCaption2()
		{
			// Index 1 matches TextCaption2's accessor.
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
		/// Reset the TextCaption1 to it's default value.
		/// </summary>
		protected void ResetTextCaption1()
		{
			int index = 0;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextCaption2 to it's default value.
		/// </summary>
		protected void ResetTextCaption2()
		{
			// Same index as ShouldSerializeTextCaption2.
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

		MultiResolutionTileImageSet IMultiResolutionTileImageSetOwner.GetImageSet( string name )
		{
			// The name is ignored; the single image is returned.
			return this.Image;
		}

		void IMultiResolutionTileImageSetOwner.SetImageSet( string name, MultiResolutionTileImageSet value )
		{
			// Copies into the existing field, keeping this object as the owner.
			this.Image.InitializeFrom( value, this );
		}

		#endregion //IMultiResolutionTileImageSetOwner Members
	}
}

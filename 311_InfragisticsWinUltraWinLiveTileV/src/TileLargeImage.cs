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
	/// Large Image (1 large image that takes the whole tile).
	/// </summary>
	[Serializable]
	public class TileLargeImage : LiveTileLargeTemplateContentBase, IMultiResolutionTileImageSetOwner
	{
		#region Constructor and Dispose method

		/// <summary>
		/// Initializes a new instance of the <see cref="TileLargeImage" /> class.
		/// </summary>
		public TileLargeImage()
		{ 
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="TileLargeImage" /> class.
		/// </summary>
		/// <param name="info">The info.</param>
		/// <param name="context">The context.</param>
		/// <exception cref="System.ArgumentNullException">info is null</exception>
		protected TileLargeImage( SerializationInfo info, StreamingContext context )
			: base( info, context )
		{
		}
		#endregion Constructor and Dispose method

		/// <summary>
		/// Returns <b>1</b>, the number of images in the template.
		/// </summary>
		protected internal override int ImageFieldCount
		{
			// The image covers the whole tile.
			get { return 1; }
		}

		/// <summary>
		/// Returns <b>0</b>, the number of text fields in the template.
		/// </summary>
		protected override int TextFieldCount
		{
			// No text fields, so the base class creates no text fields for this template.
			get { return 0; }
		}

		/// <summary>
		/// Override to create the image fields
		/// </summary>
		protected override LiveTileTemplateImage CreateImageField( int index )
		{
			switch ( index )
			{
				case 0:
					// The large image uses the constructor's defaults, unlike the overlay
					// templates that set alpha and scaling.
					return new LiveTileTemplateImage( this, Infragistics.Win.UltraWinLiveTileView.Internal.TileImageSize.Large );
			}
			
			// Reached for any index other than 0.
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

		internal override Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge Template
		{
			// Template kind reported for this content.
			get { return Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge.TileLargeImage; }
		}

		#region ShouldSerialize/Reset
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
			// The name is ignored; there is only one image.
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
